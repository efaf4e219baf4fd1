''' <summary>
''' Builds, from one MTabControl, an index that maps each tab page's Name to the btnMA buttons on
''' that page, and answers lookups by tab name and then by scan code. The constructor wraps the
''' pages in order, and each TabButton gathers its buttons only when it is created, so controls
''' added later are not seen. Every lookup returns the first match, or Nothing.
''' </summary>
Friend Class TabButtonCollection

#Region "Class properties"
    Private Property TabButtonList As List(Of TabButton)
#End Region 'end Class properties ________________________

    Sub New(ByRef tabcontrol As MTabControl)
        Dim tabpage As TabPage
        TabButtonList = New List(Of TabButton)
        For Each tabpage In tabcontrol.TabPages
            TabButtonList.Add(New TabButton(tabpage))
        Next
    End Sub 'end New _______________________________________

    Public Function FindButtonListByTab(ByVal tabname As String) As List(Of btnMA)
        For Each tab As TabButton In TabButtonList
            ' String.Compare is case-sensitive here. If two pages share a Name, the later one can
            ' never be returned.
            If 0 = String.Compare(tab.TabName, tabname) Then
                Return tab.ButtonList
            End If
        Next
        ' No page has this name, so callers must check for Nothing before using the list.
        Return Nothing
    End Function 'end FindButtonListByTab ___________________

    Public Function FindTabButtonByTab(ByVal tabname As String) As TabButton
        For Each mytab In TabButtonList
            If 0 = String.Compare(mytab.TabName, tabname) Then
                Return mytab
            End If
        Next
        Return Nothing
    End Function 'end FindTabButtonByTab ____________________

    Public Class TabButton

#Region "Class properties"
        Property TabName As String
        Property ButtonList As List(Of btnMA)
#End Region 'end Class properties ______________________

        Sub New(ByRef tabpage As TabPage)
            ButtonList = New List(Of btnMA)
            TabName = tabpage.Name
            ' Only buttons exactly four levels deep are collected, in the order tblMA, then
            ' TableLayoutPanel, then a TableLayoutPanel row, then btnMA. Buttons nested any other
            ' way are skipped.
            For Each tbl As Control In tabpage.Controls
                If TypeOf tbl Is tblMA Then
                    For Each toptable As Control In tbl.Controls
                        If TypeOf toptable Is TableLayoutPanel Then
                            For Each keyrow As Control In toptable.Controls
                                If TypeOf keyrow Is TableLayoutPanel Then
                                    For Each mabutton As Control In keyrow.Controls
                                        If TypeOf mabutton Is btnMA Then
                                            ButtonList.Add(mabutton)
                                        End If
                                    Next
                                End If
                            Next
                        End If
                    Next
                End If
            Next
        End Sub 'end New ___________________________________

        Public Function FindButtonByScanCode(ByVal sc As Integer) As btnMA
            Dim foundbutton As btnMA
            For Each foundbutton In ButtonList
                ' A button whose Tag is Nothing converts to 0, so it matches sc = 0. A Tag that
                ' cannot convert to Integer throws.
                If CInt(foundbutton.Tag) = sc Then Return foundbutton
            Next
            Return Nothing
        End Function 'end FindButtonByScanCode _________________

    End Class 'end TabButton

End Class 'end TabButtonCollection
