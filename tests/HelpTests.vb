Imports System.Net

''' <summary>Help: the check for a new version against a local server, and the licence.</summary>
Public Class HelpTests
    Inherits Ui

    Private Const Address As String = "http://127.0.0.1:48231/"
    ''' <summary>
    ''' The listener starts only when a test calls Serve, so a test that never calls it finds
    ''' nothing at the address, which is the case WithoutAServerTheCheckReportsUpToDate relies on.
    ''' </summary>
    Private ReadOnly server As New HttpListener()

    Public Sub New()
        ' The base constructor's Settings.Reload runs before these lines, so the two version-file
        ' settings stay pointed at the local listener for the test; Dispose reloads them
        ' afterwards.
        Settings("GAVersionFile") = Address & "ga_version.txt"
        Settings("BetaVersionFile") = Address & "beta_version.txt"
    End Sub
    Private ReadOnly requested As New List(Of String)

    ''' <summary>Serves body as every version file on the address the settings name.</summary>
    Private Sub Serve(body As String)
        server.Prefixes.Add(Address)
        server.Start()
        ' The callback is declared first and assigned afterwards so the lambda can pass itself to
        ' BeginGetContext again, which answers every later request with the same body.
        Dim answer As AsyncCallback = Nothing
        answer = Sub(result)
                     Try
                         ' EndGetContext throws once Dispose has stopped the listener, and the
                         ' empty Catch ends the loop quietly.
                         Dim context As HttpListenerContext = server.EndGetContext(result)
                         ' Each requested path is recorded so tests can check which version file
                         ' was fetched and how many times.
                         requested.Add(context.Request.Url.AbsolutePath)
                         Dim bytes As Byte() = Text.Encoding.UTF8.GetBytes(body)
                         context.Response.OutputStream.Write(bytes, 0, bytes.Length)
                         context.Response.Close()
                         server.BeginGetContext(answer, Nothing)
                     Catch
                     End Try
                 End Sub
        server.BeginGetContext(answer, Nothing)
    End Sub

    Private Function CheckFromMenu() As String
        Start()
        ' The check shows a modal message box that blocks PerformClick, so the answer must be set
        ' up before the click; No declines the download.
        Dim message As Func(Of String) = AnswerMessage(DialogResult.No)
        Main.mnuHelpCheckfornewversion.PerformClick()
        Return message()
    End Function

    <Fact>
    Public Sub ANewerVersionIsOfferedForDownload()
        Serve("99.0.0.0" & vbCrLf)

        Assert.Contains("99.0.0.0", CheckFromMenu())
        ' The running build number picks the file: 0 means the GA file, any other value the beta
        ' file; Single also fails if more than one request came in.
        Assert.Equal(If(MadAppLauncher.My.Application.Info.Version.Build = 0, "/ga_version.txt", "/beta_version.txt"), requested.Single())
    End Sub

    ''' <summary>
    ''' A lower version, an empty body and text that is not a version all lead to the up-to-date
    ''' message.
    ''' </summary>
    <Theory>
    <InlineData("0.9")>
    <InlineData("")>
    <InlineData("not a version")>
    Public Sub NothingNewerIsReportedAsUpToDate(body As String)
        Serve(body)

        Assert.Equal("您使用的已是最新版本。", CheckFromMenu())
    End Sub

    <Fact>
    Public Sub WithoutAServerTheCheckReportsUpToDate()
        Assert.Equal("您使用的已是最新版本。", CheckFromMenu())
    End Sub

    <Fact>
    Public Sub TheStartCheckRunsOnceWhenItsOptionIsOn()
        Serve("99.0.0.0")
        ' With this option on, Start runs the check by itself, so no menu click is needed and
        ' exactly one request is expected.
        Settings.mnuHelpCheckfornewversion = True
        Dim message As Func(Of String) = AnswerMessage(DialogResult.Yes)

        Start()

        Assert.Contains("99.0.0.0", message())
        Assert.Single(requested)
    End Sub

    <Fact>
    Public Sub LicenceDialogShowsTheResourceText()
        Start()
        Dim text As String = Nothing
        OnNextDialog(Sub(f)
                         text = CType(f, dlgLicense).TextBox1.Text
                         CType(f, dlgLicense).OK_Button.PerformClick()
                     End Sub)

        Main.mnuHelpLicense.PerformClick()

        Assert.Contains("MadAppLauncher", text)
        Assert.Equal(MadAppLauncher.My.Resources.license, text)
    End Sub

    Public Overrides Sub Dispose()
        If server.IsListening Then server.Stop()
        server.Close()
        MyBase.Dispose()
    End Sub

End Class
