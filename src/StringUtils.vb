''' <summary>
''' Expands environment variables repeatedly until the text stops changing, so a variable whose
''' value names another variable is fully resolved, then trims every leading and trailing double
''' quote.
''' </summary>
Public Class StringUtils
    Public Shared Function StripQuotes(s As String) As String
        s = s.TrimStart(""""c)
        s = s.TrimEnd(""""c)
        Return s
    End Function

    Public Shared Function GetCommandString(s As String) As String
        Dim expand As String = ""
        Try
            Do
                expand = Environment.ExpandEnvironmentVariables(s)
                If (s.Equals(expand)) Then
                    Exit Do
                Else
                    s = expand
                End If
            Loop
        Catch exp As Exception

        End Try

        Return StripQuotes(expand)
    End Function
End Class
