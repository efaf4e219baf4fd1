''' <summary>
''' Holds the settings for one button: its caption, the program with its arguments and working
''' directory, the icon file and index, window style values, a move delay and whether it runs as
''' administrator. The class is marked Serializable so whole instances can be written out, and its
''' two shared functions return comparers that order lists of buttons case-insensitively, by caption
''' or by target file name.
''' </summary>
<Serializable()> _
Public Class MAButtonData
    Public Property buttonText As String
    Public Property fileName As String
    Public Property arguments As String
    Public Property workingDirectory As String
    Public Property iconFile As String
    Public Property iconIndex As Integer
    Public Property windowStyle As ProcessWindowStyle
    Public Property windowStyleEx As WS_STYLEEX
    Public Property windowMoveDelay As Integer
    Public Property runAsAdmin As Boolean

    Public Sub New(m_buttonText As String, m_fileName As String, m_arguments As String, m_workingDirectory As String,
                   m_iconFile As String, m_iconIndex As Integer,
                   m_windowStyle As ProcessWindowStyle, m_windowStyleEx As WS_STYLEEX,
                   m_windowMoveDelay As Integer,
                   m_runAsAdmin As Boolean)
        buttonText = m_buttonText
        fileName = m_fileName
        arguments = m_arguments
        workingDirectory = m_workingDirectory
        iconFile = m_iconFile
        iconIndex = m_iconIndex
        windowStyle = m_windowStyle
        windowStyleEx = m_windowStyleEx
        windowMoveDelay = m_windowMoveDelay
        runAsAdmin = m_runAsAdmin
    End Sub

    ' Sort the list by the properties
    Public Shared Function SortByName() As IComparer(Of MAButtonData)
        ' Each call returns a new comparer object, usable with List(Of MAButtonData).Sort.
        Return New SortByNameHelper
    End Function
    Public Shared Function SortByTarget() As IComparer(Of MAButtonData)
        Return New SortByTargetHelper
    End Function
    Private Class SortByNameHelper
        Implements IComparer(Of MAButtonData)
        Public Function Compare(ByVal x As MAButtonData, ByVal y As MAButtonData) As Integer _
         Implements IComparer(Of MAButtonData).Compare
            ' Nothing entries sort after all real ones: Compare(Nothing, b) is 1 and Compare(a,
            ' Nothing) is -1, so a sorted list ends with its empty slots.
            If IsNothing(x) Then
                If IsNothing(y) Then
                    Return 0
                Else
                    Return 1
                End If
            Else
                If IsNothing(y) Then
                    Return -1
                Else
                    Dim retval As Integer
                    ' CaseInsensitiveComparer uses the current culture, so "alpha" and "Alpha"
                    ' compare equal, and List.Sort does not keep the original order of such equal
                    ' captions.
                    Dim comparer As New System.Collections.CaseInsensitiveComparer
                    retval = comparer.Compare(x.buttonText, y.buttonText)
                    Return retval
                End If
            End If
        End Function
    End Class
    Private Class SortByTargetHelper
        Implements IComparer(Of MAButtonData)
        Public Function Compare(ByVal x As MAButtonData, ByVal y As MAButtonData) As Integer _
         Implements IComparer(Of MAButtonData).Compare
            If IsNothing(x) Then
                If IsNothing(y) Then
                    Return 0
                Else
                    Return 1
                End If
            Else
                If IsNothing(y) Then
                    Return -1
                Else
                    Dim retval As Integer
                    Dim comparer As New System.Collections.CaseInsensitiveComparer
                    ' Same ordering rules as SortByNameHelper, applied to the target file path
                    ' instead of the caption.
                    retval = comparer.Compare(x.fileName, y.fileName)
                    Return retval
                End If
            End If
        End Function
    End Class
End Class
