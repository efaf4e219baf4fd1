' Keeps one shared favorites data set and moves it to and from an XML file. DS() creates that
' instance on first use, and setting ConfigFile records the path and, if the file exists, reads
' its XML into the shared instance, so DS() must run first. Save writes the shared instance back
' to that path.
#Region "Imports"
Option Strict On
Option Explicit On

Imports System.IO

#End Region

Partial Public Class FavoritesConfig

    Private Shared favDS As FavoritesConfig

    Public Shared Function DS() As FavoritesConfig
        If favDS Is Nothing Then
            favDS = New FavoritesConfig()
        End If
        Return favDS
    End Function

    Private _ConfigFile As String

    Public Property ConfigFile() As String
        Get
            Return Me._ConfigFile
        End Get
        Set(ByVal Value As String)
            Me._ConfigFile = Value
            If File.Exists(Value) = True Then
                Dim fS As FileStream = Nothing
                Dim bS As BufferedStream = Nothing

                Try
                    fS = New FileStream(Value, FileMode.Open, FileAccess.Read)
                    bS = New BufferedStream(fS, 32768)

                    Dim dT As DataTable

                    ' Load mode pauses notifications, index upkeep and constraint checks while
                    ' rows are read, and EndLoadData turns them back on.
                    For Each dT In favDS.Tables
                        dT.BeginLoadData()
                    Next

                    favDS.ReadXml(bS)

                    For Each dT In favDS.Tables
                        dT.EndLoadData()
                    Next

                Catch ex As Exception
                    ' On failure the shared data set is disposed and the error is rethrown with
                    ' the path appended to its message.
                    favDS.Dispose()
                    Throw New Exception(ex.Message & "(" & Value & ")", ex.InnerException)
                Finally
                    If bS Is Nothing = False Then
                        bS.Close()
                    End If
                End Try

            End If
        End Set
    End Property

#Region "Save"
    '''<summary>
    '''Saves/Updates an existing file
    '''</summary>
    Public Sub Save()
        Try
            favDS.WriteXml(ConfigFile)
            ' Changes are accepted only after the write succeeds, so rows stay marked as changed
            ' if writing fails.
            favDS.AcceptChanges()
        Catch ex As Exception
            Throw New ApplicationException("保存文件时出错 " & ConfigFile & ".")
        End Try
    End Sub
#End Region


End Class
