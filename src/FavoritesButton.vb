''' <summary>
''' One favourites slot whose data is a FavoritesButton row found by this control's Name. Every edit
''' is written to that table and saved at once.
''' </summary>
Public Class FavoritesButton

    '''<summary>Gets/Sets the LabelKey Text</summary>
    <System.ComponentModel.Description("Gets/Sets the LabelKey Text")> Private _labelKeyText As String

    '''<summary>Gets/Sets the Button Text</summary>
    <System.ComponentModel.Description("Gets/Sets the Button Text")> Private _buttonText As String

#Region "Constants"

    ''' <summary>
    ''' Defaults for new buttons and for the optional SetProperties parameters.
    ''' </summary>
    Private Const m_ButtonText As String = ""
    Private Const m_IconFile As String = ""
    Private Const m_IconIndex As Integer = 0
    Private Const m_ProcessFilename As String = ""
    Private Const m_ProcessArguments As String = ""
    Private Const m_ProcessWorkingDirectory As String = ""
    Private Const m_ProcessWindowStyle As ProcessWindowStyle = ProcessWindowStyle.Normal
    Private Const m_WindowStyleEx As WS_STYLEEX = WS_STYLEEX.Normal
    Private Const m_WindowMoveDelay As Integer = 1000
    Private Const m_RunAsAdmin As Boolean = False

#End Region

#Region "Properties"

    <System.ComponentModel.Description("Gets/Sets the Button Image")> _
    Public Property ButtonImage() As Image
        Get
            Return btnKey.Image
        End Get
        Set(value As Image)
            ' Every image is redrawn into a new 24 x 24 bitmap. The getter therefore returns the
            ' scaled copy, and non-square images are stretched (48 x 32 becomes 24 x 24).
            Dim nSize As Integer = 24

            'Scale the image down if needed

            If value IsNot Nothing Then

                Dim nBitmap As New Drawing.Bitmap(nSize, nSize)

                Using g As Drawing.Graphics = Drawing.Graphics.FromImage(nBitmap)
                    g.DrawImage(value, 0, 0, nSize, nSize)
                    btnKey.Image = nBitmap
                End Using
            Else
                btnKey.Image = value
            End If

        End Set
    End Property

    Public Property LabelKeyText As String
        Get
            Return _labelKeyText
        End Get
        Set(value As String)
            _labelKeyText = value

            Me.lblKey.Text = value
        End Set
    End Property

    Public Property ButtonText As String
        Get
            Return btnKey.Text
        End Get
        Set(value As String)
            _buttonText = value

            btnKey.Text = value
        End Set
    End Property

    ''' <summary>
    ''' Emptiness is judged only by the image, not by whether a row exists for Me.Name.
    ''' </summary>
    Private ReadOnly Property IsEmpty As Boolean
        Get
            If Me.ButtonImage Is Nothing Then Return True

            Return False
        End Get
    End Property

#End Region

#Region "Events"
    
    'User clicks the button, launch the file
    Private Sub btnKey_Click(sender As Object, e As EventArgs) Handles btnKey.Click
        LaunchFile()
    End Sub

    'User dragged something on the button
    Private Sub btnKey_DragDrop(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles btnKey.DragDrop

        'Dropped a File from Windows
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then

            Dim nFileList As String() = CType(e.Data.GetData(DataFormats.FileDrop), String())
            ' Only the first of several dropped files is used.
            Dim nFile As String = nFileList(0)

            'Replace button with new file
            SetData(nFile)

            'Dropped button from another FavoritesButton
        ElseIf e.Data.GetDataPresent(Me.GetType()) Then

            'Get data from FavoritesButton
            Dim nButton As FavoritesButton = CType(e.Data.GetData(Me.GetType()), FavoritesButton)
            ' Dropping a button onto itself is ignored.
            If ReferenceEquals(nButton, Me) Then Return

            ' The effect chosen in DragEnter decides here between a swap and an overwrite.
            If e.Effect = DragDropEffects.Move Then

                'Swap two FavoritesButtons
                SwapPropertiesWith(nButton)

            ElseIf e.Effect = DragDropEffects.Copy Then

                'Insert button from another FavoritesButton
                SetData(nButton.GetData)

            End If


            'Dropped a key from a tab
        ElseIf e.Data.GetDataPresent(GetType(btnMA)) Then

            'Get data from the key
            Dim nButton As btnMA = CType(e.Data.GetData(GetType(btnMA)), btnMA)

            ' A key from a tab is accepted only as a copy.
            If e.Effect = DragDropEffects.Copy Then
                SetData(nButton.GetData)
            End If

        End If
    End Sub

    Private Sub btnKey_DragEnter(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles btnKey.DragEnter

        'Restore our window focus when a drag happens
        If Form.ActiveForm Is Nothing Then
            ' Assumes the parent form is frmMain; the cast throws for any other form.
            CType(ParentForm, frmMain).MovetoForeground()
        End If

        If e.Data.GetDataPresent(DataFormats.FileDrop) Then

            'Verify that dropped file is a shortcut with a pointer
            Dim nFileList As String() = CType(e.Data.GetData(DataFormats.FileDrop), String())
            Dim nFile As String = nFileList(0)

            ' Rejects shortcuts whose TargetPath is blank after environment expansion, since
            ' SetProperties would have no target to store.
            If String.Compare(System.IO.Path.GetExtension(nFile), ".lnk", True) = 0 Then

                Dim nShortcut As IWshRuntimeLibrary.IWshShortcut
                Dim nShell As IWshRuntimeLibrary.IWshShell_Class

                ' Creates the shell object from its ProgID and casts it to IWshShell_Class to
                ' read the shortcut.
                nShell = CreateObject("WScript.Shell")
                nShortcut = CType(nShell.CreateShortcut(nFile), IWshRuntimeLibrary.IWshShortcut)

                Dim result As String = Environment.ExpandEnvironmentVariables(nShortcut.TargetPath)
                If String.IsNullOrWhiteSpace(result) Then
                    e.Effect = DragDropEffects.None
                    Exit Sub
                End If

            End If

            'Allow new file to be copied or moved
            e.Effect = DragDropEffects.Copy Or DragDropEffects.Move Or DragDropEffects.Link

        ElseIf e.Data.GetDataPresent(Me.GetType()) Then

            'Enable forced Copy/Move
            If (e.KeyState And 4) = 4 And (e.AllowedEffect And DragDropEffects.Move) = DragDropEffects.Move Then
                e.Effect = DragDropEffects.Move

            ElseIf (e.KeyState And 8) = 8 And (e.AllowedEffect And DragDropEffects.Copy) = DragDropEffects.Copy Then
                e.Effect = DragDropEffects.Copy

                'Else if allowed to do "Move", default to "Move"
            ElseIf (e.AllowedEffect And DragDropEffects.Move) = DragDropEffects.Move Then
                e.Effect = DragDropEffects.Move

                'Else don't allow a Move
            Else
                e.Effect = DragDropEffects.None

            End If

        ElseIf e.Data.GetDataPresent(GetType(btnMA)) Then

            'Enable forced Copy/Move
            If (e.AllowedEffect And DragDropEffects.Copy) = DragDropEffects.Copy Then
                'Force a copy
                e.Effect = DragDropEffects.Copy
            End If

        Else
            'Release is not allowed to copy this object
            e.Effect = DragDropEffects.None

        End If
    End Sub

    ''' <summary>
    ''' e.X and e.Y are relative to btnKey while Bounds is in parent coordinates. This works only
    ''' because btnKey is docked Fill at 0,0. The drag starts once the pointer leaves the button
    ''' with the left button held.
    ''' </summary>
    Private Sub btnKey_MouseMove(sender As Object, e As MouseEventArgs) Handles btnKey.MouseMove

        'Left button is down
        If (e.Button And Windows.Forms.MouseButtons.Left) = Windows.Forms.MouseButtons.Left Then

            'Mouse is outside button area
            If Not btnKey.Bounds.Contains(e.X, e.Y) Then
                'Start a drag of type copy or move
                btnKey.DoDragDrop(Me, DragDropEffects.Move Or DragDropEffects.Copy)
            End If
        End If
    End Sub

    Private Sub btnKey_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles btnKey.KeyDown

        If e.KeyCode = Keys.Enter And e.Modifiers = Keys.Alt Then
            'Edit on ALT-ENTER
            cmsKeyEdit_Click()
        ElseIf e.KeyCode = Keys.Delete Then
            'Delete on Delete key
            DeleteData()
        End If
    End Sub

    ''' <summary>
    ''' Takes focus on hover; the tooltip and the Delete and Alt+Enter keys are tied to btnKey's
    ''' focus.
    ''' </summary>
    Private Sub btnKey_MouseEnter(sender As Object, e As EventArgs) Handles btnKey.MouseEnter
        If Not Me.Focused Then
            Me.Focus()
        End If
    End Sub

    'Button Got Focus
    Private Sub btnKey_GotFocus(sender As Object, e As EventArgs) Handles btnKey.GotFocus

        'Set the tooltip to the name of the function
        ' Windows shows nothing for an empty tooltip; Mono shows an empty one, which takes the
        ' pointer and makes the key take focus again and again.
        If ttButton.GetToolTip(btnKey) <> "" Then ttButton.Show(ttButton.GetToolTip(btnKey), btnKey)
    End Sub

    'Button Lost Focus
    Private Sub btnKey_LostFocus(sender As Object, e As EventArgs) Handles btnKey.LostFocus
        'Hide the tooltip
        ttButton.Hide(btnKey)
    End Sub

    'Open File Location Menu Items
    Private Sub cmsKeyOpenfilelocation_Click(sender As Object, e As EventArgs) Handles cmsKeyOpenfilelocation.Click

        Dim button = FindRow()

        If button Is Nothing Then Exit Sub
        If String.IsNullOrWhiteSpace(button.fileName) Then Exit Sub

        'Get path to the file.
        Dim nPath As String = StringUtils.GetCommandString(button.fileName)

        'Open the folder.
        Try
            nPath = IO.Path.GetDirectoryName(nPath)
            Process.Start(nPath)

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    'Show just what menu items are enabled since we are using a generic Context Menu for every item
    Private Sub cmsKey_Opening(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles cmsKey.Opening

        'if the key is empty
        If IsEmpty Then

            cmsKeyDelete.Enabled = False
            cmsKeyOpenfilelocation.Enabled = False

            cmsKeyCut.Enabled = False
            cmsKeyCopy.Enabled = False

        Else
            cmsKeySeparator.Enabled = True

            cmsKeyDelete.Enabled = True
            ' Disabled until the target's directory is confirmed to exist below.
            cmsKeyOpenfilelocation.Enabled = False

            cmsKeyCut.Enabled = True
            cmsKeyCopy.Enabled = True

            'Check file location to see if its valid.

            Dim button = FindRow()

            If button IsNot Nothing Then

                If Not String.IsNullOrWhiteSpace(button.fileName) Then

                    'Get path to the file.
                    Dim nPath As String = StringUtils.GetCommandString(button.fileName)

                    Try
                        'Check the folder.
                        nPath = IO.Path.GetDirectoryName(nPath)

                        If FileUtils.DirectoryExists(nPath) Then cmsKeyOpenfilelocation.Enabled = True

                    Catch ex As Exception
                        'do nothing
                    End Try

                End If
            End If
        End If

        ' Paste is offered for either a copied button or files copied in Explorer.
        If Clipboard.ContainsData("MAButtonData") Or Clipboard.ContainsFileDropList Then
            cmsKeyPaste.Enabled = True
        Else
            cmsKeyPaste.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' This overload has no event arguments so that the Alt+Enter handler can call it.
    ''' </summary>
    Private Sub cmsKeyEdit_Click()

        Dim button = FindRow()

        'Get information using the dialog box
        Using dlgButtonInfo As New dlgButtonEdit

            'Pre-Fill the dialog values

            If button Is Nothing Then
                dlgButtonInfo.txtName.Text = ""
                dlgButtonInfo.txtTarget.Text = ""
                dlgButtonInfo.txtArguments.Text = ""
                dlgButtonInfo.txtStartin.Text = ""

                dlgButtonInfo.IconFile = ""
                dlgButtonInfo.IconIndex = 0

                ' The combo index is taken from the ProcessWindowStyle value (Normal=0, Hidden=1,
                ' Minimized=2, Maximized=3), so the combo items must stay in that order.
                dlgButtonInfo.cboWindowstyle.SelectedIndex = m_ProcessWindowStyle
                dlgButtonInfo.WindowStyleEx = m_WindowStyleEx
                dlgButtonInfo.txtWindowmovedelay.Text = m_WindowMoveDelay
                dlgButtonInfo.chkRunasadmin.Checked = m_RunAsAdmin
            Else
                dlgButtonInfo.txtName.Text = button.buttonText
                dlgButtonInfo.txtTarget.Text = button.fileName
                dlgButtonInfo.txtArguments.Text = button.arguments
                dlgButtonInfo.txtStartin.Text = button.workingDirectory

                dlgButtonInfo.IconFile = button.iconFile
                dlgButtonInfo.IconIndex = button.iconIndex

                dlgButtonInfo.cboWindowstyle.SelectedIndex = button.windowStyle
                dlgButtonInfo.WindowStyleEx = button.windowStyleEx
                dlgButtonInfo.txtWindowmovedelay.Text = button.windowMoveDelay
                dlgButtonInfo.chkRunasadmin.Checked = button.runAsAdmin
            End If

            'Set the data for the properties
            Dim result As DialogResult = dlgButtonInfo.ShowDialog(Me)

            'Did the user press OK?
            If result = Windows.Forms.DialogResult.OK Then
                SetProperties(dlgButtonInfo.txtName.Text, _
                              dlgButtonInfo.txtTarget.Text, _
                              dlgButtonInfo.txtArguments.Text, _
                              dlgButtonInfo.txtStartin.Text, _
                              dlgButtonInfo.IconFile, _
                              dlgButtonInfo.IconIndex, _
                              dlgButtonInfo.cboWindowstyle.SelectedIndex, _
                              dlgButtonInfo.WindowStyleEx, _
                              dlgButtonInfo.txtWindowmovedelay.Text, _
                              dlgButtonInfo.chkRunasadmin.Checked)
            End If
        End Using
    End Sub

    Private Sub cmsKeyEdit_Click(sender As Object, e As EventArgs) Handles cmsKeyEdit.Click
        cmsKeyEdit_Click()
    End Sub

    Private Sub cmsKeyDelete_Click(sender As Object, e As EventArgs) Handles cmsKeyDelete.Click
        DeleteData()
    End Sub

    Private Sub cmsKeyCut_Click(sender As Object, e As EventArgs) Handles cmsKeyCut.Click

        'if IsEmpty return
        If IsEmpty Then Exit Sub

        ' Copies first, because GetData reads the row that is deleted two lines below.
        cmsKeyCopy_Click(sender, e)

        ClearProperties()

        FindRow().Delete()

        DataChanged()
    End Sub

    Private Sub cmsKeyCopy_Click(sender As Object, e As EventArgs) Handles cmsKeyCopy.Click
        'if IsEmpty return
        If IsEmpty Then Exit Sub

        Dim nButton = FindRow()
        If nButton Is Nothing Then Exit Sub

        ' MAButtonData must be serializable for the clipboard. Failures are swallowed, so Copy can
        ' leave the clipboard unchanged.
        Dim nClipboardProperty As MAButtonData = GetData()

        'Data has to be serialized
        Try
            'Set Clipboard Data 
            Clipboard.SetData("MAButtonData", nClipboardProperty)
        Catch ex As Exception
            'do nothing
        End Try

    End Sub

    Private Sub cmsKeyPaste_Click(sender As Object, e As EventArgs) Handles cmsKeyPaste.Click

        'Clipboard is from another MAButton
        If Clipboard.ContainsData("MAButtonData") Then

            'Set text from clipbopard
            Dim nClipboardData As MAButtonData = CType(Clipboard.GetData("MAButtonData"), MAButtonData)

            'Set properties from Clipboard
            SetData(nClipboardData)

            'User selected a FileDrop from Copy context menu
        ElseIf Clipboard.ContainsFileDropList() AndAlso Clipboard.GetFileDropList() IsNot Nothing Then

            Dim nFileList As String() = Clipboard.GetFileDropList().Cast(Of String).ToArray()

            ' Only the first copied file is used.
            SetData(nFileList(0))

        End If

    End Sub

#End Region

    'Procedures
#Region "Sets Data"

    '''<summary>Loads the button properties from the DB or clears them if the key is not in the DB</summary>
    Public Sub LoadProperties()

        Dim button = FindRow()
        Dim filename As String = ""
        Dim icon As String = ""

        'Set the properties if this key is not yet in the DB
        If button Is Nothing Then

            ClearProperties()

            ttButton.SetToolTip(btnKey, "")

            'Pull from the DB
        Else
            ' The full text is set first so that it stays shown if the trimming below throws.
            ButtonText = button.buttonText

            Try
                'Trim the buttonText length
                If Not String.IsNullOrWhiteSpace(button.buttonText) Then

                    Dim l As Integer = button.buttonText.Length
                    Dim e As String = ""

                    ' Trims to the configured maximum and appends "...". For example, with a
                    ' maximum of 10, "Notepad Plus Plus" (17 chars) shows "Notepad Pl...". A
                    ' maximum of 0 leaves an empty caption with no dots.
                    If l > My.Settings.txtMaximumbuttontextdisplayed Then

                        'Adjust length
                        l = My.Settings.txtMaximumbuttontextdisplayed

                        'Only add the elipis if length is not zero
                        If l Then e = "..."
                    End If

                    ButtonText = button.buttonText.Substring(0, l) & e
                End If
            Catch ex As Exception

            End Try

            'Set or clear the tooltip
            If String.Equals(ButtonText, button.buttonText) Then
                ttButton.SetToolTip(btnKey, "")
            Else
                ttButton.SetToolTip(btnKey, button.buttonText)
            End If

            If Not button.IsfileNameNull Then filename = StringUtils.GetCommandString(button.fileName)
            If Not button.IsiconFileNull Then icon = Environment.ExpandEnvironmentVariables(button.iconFile)


            'the user specifies the icon file to use and its IDX number
            'otherwise, extract the ICON from the executable
            If Not String.IsNullOrWhiteSpace(icon) Then
                ButtonImage = ButtonImageDB.GetDB.GetImageByFilename(icon, button.iconIndex)
            Else
                ButtonImage = ButtonImageDB.GetDB.GetImageByFilename(filename)
            End If
        End If
    End Sub

    '''<summary>Copy properties to another Button and retreive properties from the other button</summary>
    Private Sub SwapPropertiesWith(btn As FavoritesButton)

        Dim srcData As MAButtonData = btn.GetData()
        Dim dstData As MAButtonData = GetData()

        ' Both records are read before either is written, because each write replaces the row
        ' keyed by Name. When the other button is empty its data is Nothing, so the SetData call
        ' deletes this button without asking. A move onto an empty slot therefore empties the
        ' source.
        SetData(srcData, False)
        btn.SetData(dstData, False)
    End Sub

    '''<summary>Clears the local button properties</summary>
    Public Sub ClearProperties()

        'Clear the local buttonText
        If My.Settings.mnuViewAccessibilityFeature Then
            ' With the accessibility option on, an empty button shows its key label instead of
            ' blank text.
            AccessibilityFeature_SetButtonText()
        Else
            ButtonText = ""
        End If

        'Clear the button image
        ButtonImage = Nothing
    End Sub

    '''<summary>Sets the properites given a filename string</summary>
    Private Sub SetProperties(filename As String)

        'Shortcont
        If String.Compare(System.IO.Path.GetExtension(filename), ".lnk", True) = 0 Then

            Dim nShortcut As IWshRuntimeLibrary.IWshShortcut
            Dim nShell As IWshRuntimeLibrary.IWshShell_Class

            nShell = CreateObject("WScript.Shell")
            nShortcut = CType(nShell.CreateShortcut(filename), IWshRuntimeLibrary.IWshShortcut)

            ' IconLocation has the form "file,index". For example, "C:\x\app.exe,3" gives the file
            ' and index 3. Without a comma, nIL(1) throws and the index falls back to 0.
            Dim nIL() As String = Split(nShortcut.IconLocation, ",")

            Dim nIconFile As String = ""
            Dim nIconIndex As Integer = 0
            If nIL.Length < 1 Then
                nIconFile = ""
                nIconIndex = 0
            Else
                nIconFile = nIL(0)
                Try
                    nIconIndex = Integer.Parse(nIL(1))
                Catch ex As Exception
                    nIconIndex = 0
                End Try
            End If

            Dim nWS As ProcessWindowStyle = ProcessWindowStyle.Normal
            ' Maps the shortcut's show command onto ProcessWindowStyle. Both 2 and 7 become
            ' Minimized, and any unlisted value becomes Normal.
            Select Case nShortcut.WindowStyle
                Case 0
                    nWS = ProcessWindowStyle.Hidden
                Case 1
                    nWS = ProcessWindowStyle.Normal
                Case 2
                    nWS = ProcessWindowStyle.Minimized
                Case 7
                    nWS = ProcessWindowStyle.Minimized
                Case 3
                    nWS = ProcessWindowStyle.Maximized
                Case Else
                    nWS = ProcessWindowStyle.Normal
            End Select

            'A Folder - Override TargetPath with explorer.exe
            If IO.Directory.Exists(Environment.ExpandEnvironmentVariables(nShortcut.TargetPath)) Then
                SetProperties(System.IO.Path.GetFileNameWithoutExtension(filename), _
                              MAShell32.explorerPath, _
                              nShortcut.TargetPath, _
                              nShortcut.WorkingDirectory, _
                              nIconFile, nIconIndex, _
                              nWS, _
                              m_WindowStyleEx, m_WindowMoveDelay, m_RunAsAdmin)

                'A Shortcut
            Else
                SetProperties(System.IO.Path.GetFileNameWithoutExtension(filename), _
                              nShortcut.TargetPath, _
                              nShortcut.Arguments, _
                              nShortcut.WorkingDirectory, _
                              nIconFile, nIconIndex, _
                              nWS, _
                              m_WindowStyleEx, m_WindowMoveDelay, m_RunAsAdmin)
            End If

            'A Folder
        ElseIf IO.Directory.Exists(filename) Then
            SetProperties(System.IO.Path.GetFileNameWithoutExtension(filename), _
                          MAShell32.explorerPath, _
                          filename, _
                          "", _
                          "", 0, _
                          ProcessWindowStyle.Normal, _
                          WS_STYLEEX.Normal, _
                          m_WindowMoveDelay, _
                          False)
            'An Executable or other file type
        Else
            ' The working directory is the folder that contains the file.
            SetProperties(System.IO.Path.GetFileNameWithoutExtension(filename), _
                          filename, "", _
                          System.IO.Path.GetDirectoryName(filename), _
                          "", 0, _
                          ProcessWindowStyle.Normal, _
                          WS_STYLEEX.Normal, _
                          m_WindowMoveDelay, _
                          False)
        End If
    End Sub

    '''<summary>If the properties are valid, sets the DB and the properites</summary>
    Private Sub SetProperties(btnText As String, _
                              fileName As String, _
                              arguments As String, _
                              workingDirectory As String, _
                              Optional iconFile As String = m_IconFile, _
                              Optional iconIndex As Integer = m_IconIndex, _
                              Optional windowStyle As ProcessWindowStyle = m_ProcessWindowStyle, _
                              Optional windowStyleEx As WS_STYLEEX = m_WindowStyleEx, _
                              Optional windowMoveDelay As Integer = m_WindowMoveDelay, _
                              Optional runAsAdmin As Boolean = m_RunAsAdmin)

        ' Rows are keyed by the control's Name, so Name must be unique among buttons and stay the
        ' same between runs. Either path ends by reloading the display and saving.
        Dim button = FindRow()

        'If this is a New Key, add it to the DB
        If button Is Nothing Then button = AddRow()

        'Set the record
        button.buttonText = btnText
        button.fileName = fileName
        button.arguments = arguments
        button.workingDirectory = workingDirectory
        button.iconFile = iconFile
        button.iconIndex = iconIndex
        button.windowStyle = windowStyle
        button.windowStyleEx = windowStyleEx
        button.windowMoveDelay = windowMoveDelay
        button.runAsAdmin = runAsAdmin

        'Visible change in button to match the program list
        LoadProperties()

        DataChanged()
    End Sub

    '''<summary>Deletes a button</summary>
    '''<param name="askToDelete">Whether to ask the user if he wants to delete the button (optional: def = true)</param>
    Private Sub DeleteData(Optional askToDelete As Boolean = True)

        'Do not delete an empty key
        If IsEmpty Then Exit Sub

        'Verify to proceed the delete
        If askToDelete Then
            Dim result As MsgBoxResult = MsgBox(String.Format("删除 '( {0} ) {1}' 按钮?", LabelKeyText, ButtonText), MsgBoxStyle.YesNo Or MsgBoxStyle.Critical Or MsgBoxStyle.Question, "删除键")

            If result = MsgBoxResult.No Then Exit Sub
        End If

        ClearProperties()

        Try
            ' A missing row is ignored; the display has already been cleared.
            FindRow().Delete()
        Catch ex As Exception
            'do nothing
        End Try

        DataChanged()
    End Sub

    '''<summary>Gets the Button data</summary>
    Public Function GetData() As MAButtonData

        Dim button = FindRow()

        ' Returns Nothing for an empty slot. SetData treats Nothing as a delete.
        If button Is Nothing Then Return Nothing

        Return New MAButtonData(button.buttonText, _
                                button.fileName, _
                                button.arguments, _
                                button.workingDirectory, _
                                button.iconFile, _
                                button.iconIndex, _
                                button.windowStyle, _
                                button.windowStyleEx, _
                                button.windowMoveDelay, _
                                button.runAsAdmin)
    End Function

    '''<summary>Replaces a Button with a new file</summary>
    '''<param name="filename">The filename of the new replacement file</param>
    Private Sub SetData(filename As String)

        'Ask only if the key is not empty
        If Not IsEmpty Then

            'Verify to replace the key
            Dim result As MsgBoxResult = MsgBox(String.Format("替换按钮 '( {0} ) {1}' 为 '{2}'?", LabelKeyText, ButtonText, filename), MsgBoxStyle.YesNo Or MsgBoxStyle.Critical Or MsgBoxStyle.Question, "替换键")

            If result = MsgBoxResult.No Then Exit Sub
        End If

        SetProperties(filename)

    End Sub

    'Replaces a Button with a new button
    Friend Sub SetData(button As MAButtonData, Optional askToReplace As Boolean = True)

        'User has to choose delete
        If IsNothing(button) Then

            If askToReplace Then
                DeleteData(True)
            Else
                DeleteData(False)
            End If

            Exit Sub

        End If

        'Ask only if the key is not empty
        If Not IsEmpty Then
            If askToReplace Then
                'Verify to replace the key
                Dim result As MsgBoxResult = MsgBox(String.Format("替换按钮 '( {0} ) {1}' 为 '{2}'?", LabelKeyText, ButtonText, button.buttonText), MsgBoxStyle.YesNo Or MsgBoxStyle.Critical Or MsgBoxStyle.Question, "替换键")

                If result = MsgBoxResult.No Then Exit Sub
            End If
        End If

        SetProperties(button.buttonText, _
                      button.fileName, _
                      button.arguments, _
                      button.workingDirectory, _
                      button.iconFile, _
                      button.iconIndex, _
                      button.windowStyle, _
                      button.windowStyleEx, _
                      button.windowMoveDelay, _
                      button.runAsAdmin)
    End Sub

#End Region

#Region "Accessibility Features"

    '''<summary>Sets the button text to the LabelKey text</summary>
    Private Sub AccessibilityFeature_SetButtonText()
        ButtonText = LabelKeyText
    End Sub

    '''<summary>Called when the Accessibility Feature Changes</summary>
    Public Sub AccessibilityFeatureChanged()
        Dim button = FindRow()

        ' Only empty slots are relabelled; stored buttons keep their own text.
        If button Is Nothing Then
            'Use the LabelKey property instead of the NAME property.  It makes reading much easier for the visually impaired
            If My.Settings.mnuViewAccessibilityFeature Then
                AccessibilityFeature_SetButtonText()
            Else
                'Clear the local buttonText
                ButtonText = ""
            End If
        End If
    End Sub

#End Region

#Region "DB"

    '''<summary>Saves the data back to an XML file</summary>
    Private Sub DataChanged()
        ' Saves the whole data set, not only this row. A failure is reported and the in-memory
        ' change is kept.
        Try
            'Save data to XML
            SaveData()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, Nothing)

        End Try
    End Sub

    '''<summary>The row that holds this key, or Nothing</summary>
    Protected Overridable Function FindRow() As Object
        Return FavoritesConfig.DS.FavoritesButton.FindBybuttonID(Me.Name)
    End Function

    '''<summary>Adds an empty row for this key and returns it</summary>
    Protected Overridable Function AddRow() As Object
        Dim row As FavoritesConfig.FavoritesButtonRow = FavoritesConfig.DS.FavoritesButton.NewFavoritesButtonRow()
        row.buttonID = Me.Name
        FavoritesConfig.DS.FavoritesButton.AddFavoritesButtonRow(row)
        Return row
    End Function

    '''<summary>Writes the data set that holds the row</summary>
    Protected Overridable Sub SaveData()
        FavoritesConfig.DS.Save()
    End Sub

#End Region


    'Check for UAC
    Private Function HasUAC() As Boolean
        ' Treats Windows version 6 and above as having UAC.
        If System.Environment.OSVersion.Version.Major >= 6 Then
            Return True
        End If
        Return False
    End Function

    Private Function SubstituteTokens(str As String) As String

        'The Text replacement
        If str.Contains("<text>") Then
            Dim nText As String = ""

            Try
                If Clipboard.ContainsText Then nText = Clipboard.GetText()
            Catch ex As Exception
                'do nothing
            End Try

            str = str.Replace("<text>", nText)
        End If

        'The Filename replacement
        If str.Contains("<file>") Then

            Dim nFile As String = ""

            Try
                If Clipboard.ContainsData(DataFormats.FileDrop) Then
                    'Add quotes around the file name path
                    nFile = """" & Clipboard.GetFileDropList()(0) & """"
                End If
            Catch ex As Exception
                'do nothing
            End Try

            str = str.Replace("<file>", nFile)
        End If

        Return str
    End Function

    Public Sub LaunchFile()

        Dim Run As Boolean = True
        Dim button = FindRow()
        If button Is Nothing Then Exit Sub

        Dim MainForm As frmMain = CType(ParentForm, frmMain)

        'Start the program pointed to.  
        'The program pointed to can be a shortcut, executable or other file type
        Dim nProcess As New System.Diagnostics.Process()

        nProcess.StartInfo.LoadUserProfile = False
        nProcess.StartInfo.UseShellExecute = True

        nProcess.StartInfo.FileName = StringUtils.GetCommandString(button.fileName)
        nProcess.StartInfo.WorkingDirectory = StringUtils.GetCommandString(button.workingDirectory)
        nProcess.StartInfo.Arguments = System.Environment.ExpandEnvironmentVariables(button.arguments)

        'Check for replacement tokens
        nProcess.StartInfo.FileName = SubstituteTokens(nProcess.StartInfo.FileName)
        nProcess.StartInfo.Arguments = SubstituteTokens(nProcess.StartInfo.Arguments)

        Dim bHasUAC As Boolean = False

        'Running a MAL will manage the autohide settings itself
        Try
            ' Only non-.mal targets trigger auto-hide here.
            If String.Compare(IO.Path.GetExtension(nProcess.StartInfo.FileName), ".mal", True) <> 0 Then
                'If its not a MAL, autohide the window always
                If MainForm.mnuViewAutohide.Checked Then
                    MainForm.HideForm()
                End If
            End If
        Catch ex As Exception
            'do nothing
        End Try


        'Attempt to Launch the Program
        Try
            'Disable AlwaysOnTop if UAC is present because MADAL will not reside on the top due to UAC
            bHasUAC = HasUAC()

            nProcess.StartInfo.WindowStyle = button.windowStyle

            'Only Alwaysontop if MADAL is not auto-hidden
            If bHasUAC AndAlso (Not MainForm.mnuViewAutohide.Checked And MainForm.mnuViewAlwaysontop.Checked) Then MainForm.TopMost = False

            ' The "runas" verb only takes effect because UseShellExecute is True above.
            If button.runAsAdmin Then nProcess.StartInfo.Verb = "runas"

            If Environment.Is64BitOperatingSystem Then

                ' On a 64-bit OS a sysnative path is rewritten to its system32 form, and
                ' redirection is lifted so that the 64-bit folder is reached.
                If FileUtils.Path.ContainsSysnative(nProcess.StartInfo.FileName) Then

                    'Transform filename from sysnative to system32
                    nProcess.StartInfo.FileName = FileUtils.Path.TransformSysnative(nProcess.StartInfo.FileName)

                    Dim pv As Int64
                    Dim success As Boolean = False

                    ' File system redirection is turned off only around Start. It is reverted only
                    ' when disabling succeeded, and pv carries the state that RevertFsRedirection
                    ' needs.
                    success = MAShell32.DisableFsRedirection(pv)

                    nProcess.Start()

                    If success Then
                        MAShell32.RevertFsRedirection(pv)
                    End If

                Else

                    nProcess.Start()

                End If

            Else

                nProcess.Start()

            End If


            'User Clicked Cancel Button
        Catch ex As System.ComponentModel.Win32Exception

            Run = False

            'Do not show an error message because the user clicked the UAC CANCEL Button

            'ERROR_CANCELLED
            If ex.NativeErrorCode <> 1223 Then
                If MainForm.mnuViewAutohide.Checked Then MainForm.ShowForm()

                MsgBox(ex.Message, MsgBoxStyle.Critical, Nothing)
            End If

        Catch ex As Exception
            Run = False

            If MainForm.mnuViewAutohide.Checked Then MainForm.ShowForm()

            MsgBox(ex.Message, MsgBoxStyle.Critical, Nothing)

        End Try

        If Run Then

            Dim procHandle As IntPtr = 0

            ' Windows are placed only when the style is Normal and a screen part other than Normal
            ' was chosen. Hidden, minimized and maximized launches are never moved.
            If button.windowStyle = ProcessWindowStyle.Normal AndAlso button.windowStyleEx <> WS_STYLEEX.Normal Then

                'Try Get Main Window using Process
                Try
                    ' Waits up to 5000 ms for the new process to go idle. It throws when no
                    ' process object was started or the process has no message loop, and the catch
                    ' lets the fallback below run instead. This call blocks the UI thread.
                    If nProcess.WaitForInputIdle(5000) Then
                        procHandle = nProcess.MainWindowHandle
                    End If

                Catch ex As Exception
                    'do nothing
                End Try

                'Try Get Main Window using GetForgroundWindow
                Try
                    If procHandle = 0 Then

                        ' Fallback: waits windowMoveDelay ms (1000 by default) and then takes
                        ' whatever window is in the foreground. That window is not guaranteed to
                        ' belong to the launched program.
                        Threading.Thread.Sleep(button.windowMoveDelay)

                        procHandle = MAUser32.GetForegroundWindow

                    End If
                Catch ex As Exception
                    'do nothing
                End Try

                'Check if the foreground window is not MADAL and move it
                Try
                    If Not procHandle = 0 Then
                        ' Never moves the launcher's own form, which can still be in the
                        ' foreground if the new program was slow to show.
                        If Not FindForm.Handle = procHandle Then
                            Dim wndRect As Rectangle = GetWindowStyleExRect(button.windowStyleEx)
                            MAUser32.MoveWindow(procHandle, wndRect.X, wndRect.Y, wndRect.Width, wndRect.Height, True)
                        End If
                    End If
                Catch ex As Exception
                    'do nothing
                End Try

            End If

        End If

        nProcess.Dispose()

        'Enable AlwaysOnTop if not Autohiding and UAC is present because it was disabled previously
        If bHasUAC AndAlso (Not MainForm.mnuViewAutohide.Checked And MainForm.mnuViewAlwaysontop.Checked) Then MainForm.TopMost = True

    End Sub

    ''' <summary>
    ''' Splits the primary screen's working area into halves or quarters. For example, with a 1920 x
    ''' 1040 working area, Right gives X=960, W=960, H=1040, and BottomRight gives X=960, Y=520,
    ''' W=960, H=520. The "/" yields a Double that is rounded on assignment to Integer, so an odd
    ''' width of 1365 becomes 682 (682.5 rounds to even). Offsets start at screen 0,0, not at the
    ''' working area's own X and Y.
    ''' </summary>
    Private Function GetWindowStyleExRect(windowStyleEx As WS_STYLEEX) As Rectangle

        Dim wndRect As New Rectangle()

        'Default rect is full screen and matches WS_STYLEEX.Normal
        wndRect.X = 0
        wndRect.Y = 0
        wndRect.Width = Screen.PrimaryScreen.WorkingArea.Width
        wndRect.Height = Screen.PrimaryScreen.WorkingArea.Height

        'Now customize it according to WS_STYLEEX
        Select Case windowStyleEx
            Case WS_STYLEEX.Left
                wndRect.Width = wndRect.Width / 2
            Case WS_STYLEEX.Right
                wndRect.X = wndRect.Width / 2
                wndRect.Width = wndRect.Width / 2
            Case WS_STYLEEX.Top
                wndRect.Height = wndRect.Height / 2
            Case WS_STYLEEX.Bottom
                wndRect.Y = wndRect.Height / 2
                wndRect.Height = wndRect.Height / 2
            Case WS_STYLEEX.TopLeft
                wndRect.Width = wndRect.Width / 2
                wndRect.Height = wndRect.Height / 2
            Case WS_STYLEEX.TopRight
                wndRect.X = wndRect.Width / 2
                wndRect.Width = wndRect.Width / 2
                wndRect.Height = wndRect.Height / 2
            Case WS_STYLEEX.BottomLeft
                wndRect.Y = wndRect.Height / 2
                wndRect.Height = wndRect.Height / 2
                wndRect.Width = wndRect.Width / 2
            Case WS_STYLEEX.BottomRight
                wndRect.X = wndRect.Width / 2
                wndRect.Width = wndRect.Width / 2
                wndRect.Y = wndRect.Height / 2
                wndRect.Height = wndRect.Height / 2
        End Select

        Return wndRect

    End Function

    '''<summary>Refreshes the Icon Button Image</summary>
    Public Sub RefreshIcon()

        Dim button = FindRow()

        Dim filename As String = ""
        Dim icon As String = ""

        If button IsNot Nothing Then

            If Not button.IsfileNameNull Then filename = StringUtils.GetCommandString(button.fileName)
            If Not button.IsiconFileNull Then icon = Environment.ExpandEnvironmentVariables(button.iconFile)

            'If the file specified by the user no longer exists, set the icon to the default icon
            If Not FileUtils.FileExists(filename) Then

                ' A missing target file gives the default image even when a separate icon file is
                ' set.
                ButtonImage = ButtonImageDB.GetDB.GetDefaultImage

                'when specifying an icon file, just add that to the cache brcause its here already
            ElseIf String.IsNullOrWhiteSpace(icon) Then

                ' The image is cached before it is fetched, so the lookup below is served from the
                ' cache.
                ButtonImageDB.GetDB.AddImage(filename)

                'Update image with no idx
                ButtonImage = ButtonImageDB.GetDB.GetImageByFilename(filename)

                'the user specifies the icon file to use and its IDX number
            Else
                ButtonImageDB.GetDB.AddImage(icon, button.iconIndex)

                'Update image with idx
                ButtonImage = ButtonImageDB.GetDB.GetImageByFilename(icon, button.iconIndex)

            End If

        End If
    End Sub

End Class
