Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Starts the main window as the program does, answers its modal dialogs, and reaches the private
''' handlers that Windows Forms calls on a user's action.
''' </summary>
Public MustInherit Class Ui
    Implements IDisposable

    Friend ReadOnly Settings As MadAppLauncher.My.MySettings = MadAppLauncher.My.MySettings.Default
    Protected ReadOnly Dir As String = Path.Combine(Path.GetTempPath(), "malt-" & Guid.NewGuid().ToString("N"))
    Protected Main As frmMain

    Protected Sub New()
        Settings.Reload()
        Settings.mnuHelpCheckfornewversion = False
        Settings.UpgradeSettings = True
        Directory.CreateDirectory(Dir)
        MAConfig.DS.ConfigFile = ""
        FavoritesConfig.DS.FavoritesButton.Clear()
        IO.File.Delete(Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData), "MadAppLauncher", "favorites.config"))
    End Sub

    ''' <summary>Opens the main window and lets its start finish.</summary>
    Protected Function Start() As frmMain
        Main = New frmMain()
        Main.Show()
        Pump()
        Return Main
    End Function

    Protected Shared Sub Pump(Optional ms As Integer = 100)
        Dim until As Date = Date.Now.AddMilliseconds(ms)
        Do
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop While Date.Now < until
    End Sub

    ''' <summary>Runs answer on the next modal window (a dialog or a message box) once it is up.</summary>
    Protected Shared Sub OnNextDialog(answer As Action(Of Form))
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick, Sub()
                                   Dim dialog As Form = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(f) f.Modal AndAlso f.Visible)
                                   If dialog Is Nothing Then Exit Sub
                                   timer.Dispose()
                                   answer(dialog)
                               End Sub
        timer.Start()
    End Sub

    ''' <summary>The next message box is answered with result; its text is returned by the Func.</summary>
    Protected Shared Function AnswerMessage(result As DialogResult) As Func(Of String)
        Dim text As String = Nothing
        OnNextDialog(Sub(f)
                         text = CStr(f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f))
                         f.DialogResult = result
                     End Sub)
        Return Function() text
    End Function

    Protected Function Key(tab As Integer, name As String) As btnMA
        Return CType(Main.tbcMain.TabPages(tab).Controls.Find(name, True)(0), btnMA)
    End Function

    Protected Shared Function Call_(target As Object, method As String, ParamArray args() As Object) As Object
        Dim t As Type = target.GetType()
        Do
            Dim m As MethodInfo = t.GetMethods(BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance Or BindingFlags.DeclaredOnly).
                FirstOrDefault(Function(x) x.Name = method AndAlso x.GetParameters().Length = args.Length)
            If m IsNot Nothing Then Return m.Invoke(target, args)
            t = t.BaseType
        Loop
    End Function

    ''' <summary>Writes a .mal file with rows of (tab, key, text, target, arguments, start folder).</summary>
    Protected Function WriteMal(name As String, ParamArray keys()() As String) As String
        Dim file As String = Path.Combine(Dir, name)
        Dim config As New MAConfig()
        For Each k In keys
            If config.MATab.FindBytabID(k(0)) Is Nothing Then config.MATab.AddMATabRow(k(0), "tab " & k(0))
            config.MAButton.AddMAButtonRow(config.MATab.FindBytabID(k(0)), k(1), k(2), k(3), k(4), k(5), "", 0, 0, 0, 1000, False)
        Next
        config.WriteXml(file)
        Return file
    End Function

    ''' <summary>An executable script that appends its arguments and folder to a log.</summary>
    Protected Function Script(name As String) As String
        Dim file As String = Path.Combine(Dir, name)
        IO.File.WriteAllText(file, "#!/bin/sh" & vbLf & "echo ""$* @ $(pwd)"" >> """ & file & ".log""" & vbLf)
        Process.Start("chmod", "+x " & file).WaitForExit()
        Return file
    End Function

    Protected Shared Function WaitForFile(file As String) As String
        For i As Integer = 1 To 100
            If IO.File.Exists(file) AndAlso New FileInfo(file).Length > 0 Then Return IO.File.ReadAllText(file).Trim()
            Pump(50)
        Next
        Return Nothing
    End Function

    Public Overridable Sub Dispose() Implements IDisposable.Dispose
        If Main IsNot Nothing AndAlso Not Main.IsDisposed Then Main.mnuFileExit.PerformClick()
        Main?.Dispose()
        Pump(50)
        MAConfig.DS.ConfigFile = ""
        Settings.Reload()
        Try
            Directory.Delete(Dir, True)
        Catch
        End Try
    End Sub

End Class
