''' <summary>
''' Holds a serializable snapshot of one tab page: its title and the data of thirty buttons, keyed
''' by control name. The constructor searches the whole tab for each name in ButtonList and stores
''' that button's GetData result, so every listed name must exist there. Sort orders the stored
''' values with an MAButtonData comparer and then reassigns them to the names in ButtonList order,
''' so the first sorted item lands under btnMAQ. If sorting or reassignment throws, the previous
''' dictionary stays in place, and the same instance is returned either way.
''' </summary>
<Serializable>
Public Class MATabData
    Public Property ButtonDataList As New Dictionary(Of String, MAButtonData)
    Public Property TabName As String = ""

    Public Enum SortType
        ByName
        ByTarget
    End Enum

    Public Sub New(ByVal tab As TabPage)
        TabName = tab.Text
        Dim FindName As String

        For Each FindName In ButtonList
            ButtonDataList.Add(FindName, CType(tab.Controls.Find(FindName, True).ElementAt(0), btnMA).GetData)
        Next
    End Sub


    Public Shared ReadOnly Property ButtonList() As Array
        Get
            Return New String() {"btnMAQ", "btnMAW", "btnMAE", "btnMAR", "btnMAT", "btnMAY", "btnMAU", "btnMAI", "btnMAO", "btnMAP",
                                 "btnMAA", "btnMAS", "btnMAD", "btnMAF", "btnMAG", "btnMAH", "btnMAJ", "btnMAK", "btnMAL", "btnMASemicolon",
                                 "btnMAZ", "btnMAX", "btnMAC", "btnMAV", "btnMAB", "btnMAN", "btnMAM", "btnMACOMMA", "btnMAPERIOD", "btnMASLASH"}
        End Get
    End Property

    Public Function Sort(ByVal sortType As SortType) As MATabData
        Dim DataList = ButtonDataList.Values.ToList

        Try
            Select Case sortType
                Case MATabData.SortType.ByName
                    DataList.Sort(MAButtonData.SortByName)
                Case MATabData.SortType.ByTarget
                    DataList.Sort(MAButtonData.SortByTarget)
            End Select

            Dim newButtonDataList As New Dictionary(Of String, MAButtonData)

            Dim nIndex As Integer = 0
            For Each FindName As String In ButtonList()
                newButtonDataList.Add(FindName, DataList(nIndex))
                nIndex += 1
            Next
            ButtonDataList = newButtonDataList
        Catch ex As Exception

        End Try

        Return Me
    End Function

End Class
