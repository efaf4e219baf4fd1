''' <summary>
''' One shared cache of key images, keyed by file, or by file and icon index.
''' </summary>
Public Class ButtonImageDB

    Private Shared imageDB As ButtonImageDB
    Private ReadOnly images As New Dictionary(Of String, Bitmap)

    Public Shared Function GetDB() As ButtonImageDB
        If imageDB Is Nothing Then
            imageDB = New ButtonImageDB()
        End If
        Return imageDB
    End Function

    Public Function GetDefaultImage() As Bitmap
        Return MAShell32.AppDefaultIcon
    End Function

    ''' <summary>The file's own icon, read once and then served from the cache.</summary>
    Public Function GetImageByFilename(filename As String) As Bitmap
        If Not images.ContainsKey(filename) Then AddImage(filename)
        Return images(filename)
    End Function

    ''' <summary>The icon at index in the file, read once and then served from the cache.</summary>
    Public Function GetImageByFilename(filename As String, index As Integer) As Bitmap
        If Not images.ContainsKey(filename & "|" & index) Then AddImage(filename, index)
        Return images(filename & "|" & index)
    End Function

    ''' <summary>Reads the file's own icon again into the cache.</summary>
    Public Sub AddImage(filename As String)
        images(filename) = MAShell32.ExtractDefaultIcon(filename)
    End Sub

    ''' <summary>Reads the icon at index in the file again into the cache.</summary>
    Public Sub AddImage(filename As String, index As Integer)
        images(filename & "|" & index) = MAShell32.ExtractIcon(filename, index)
    End Sub

End Class
