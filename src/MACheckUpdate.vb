' Compares a version listed in a web-hosted file with the running assembly version and offers to
' open the application website when the listed one is newer. The public CheckUpdate chooses the
' file, the private overload fetches and compares, storing the parsed version in newVersion for
' AskToDownload to display, so the fetch must come before the prompt.
Imports System.Net
Imports System.IO
Public Class MACheckUpdate

    Dim newVersion As Version = New Version("0.0.0.0")

    Public Function CheckUpdate() As Boolean
        Dim newerVersionFound As Boolean = False
        If My.Application.Info.Version.Build = 0 Then
            newerVersionFound = CheckUpdate(My.Settings.GAVersionFile)
        Else
            newerVersionFound = CheckUpdate(My.Settings.BetaVersionFile)
        End If

        If newerVersionFound Then
            AskToDownload(newVersion)
            Return True
        Else
            Return False
        End If
    End Function

    Private Function CheckUpdate(versionURL As String) As Boolean
        Dim response As WebResponse = Nothing
        Dim reader As StreamReader = Nothing
        Try
            Dim request As WebRequest = WebRequest.Create(versionURL)
            request.Timeout = 15000
            response = request.GetResponse()
            reader = New StreamReader(response.GetResponseStream())

            ' Only the first line is read; a missing or malformed line, a 15-second timeout or any
            ' network error lands in the Catch and counts as no update.
            newVersion = Version.Parse(reader.ReadLine())
            Dim oldVersion As Version = My.Application.Info.Version
            response.Close()
            reader.Close()

            If oldVersion.CompareTo(newVersion) < 0 Then
                Return True
            End If
        Catch ex As Exception
        Finally
            If response IsNot Nothing Then response.Close()
            If reader IsNot Nothing Then reader.Close()
        End Try

        Return False
    End Function

    Private Sub AskToDownload(version As Version)
        If (MsgBox("发现新版本(version " + version.ToString() + ") 可供下载。" + vbCrLf + vbCrLf + "您想访问该网站下载吗？", MsgBoxStyle.Information Or MsgBoxStyle.YesNo) = MsgBoxResult.Yes) Then

            Try
                System.Diagnostics.Process.Start(My.Settings.appWebsite)
            Catch
                ' Do nothing
            End Try
        End If
    End Sub
End Class
