''' <summary>
''' Edits one key. The caller fills the fields and reads them back after OK.
''' </summary>
Public Class dlgButtonEdit

    ''' <summary>
    ''' The path of the icon file chosen for the key; it stays empty while the key uses its target's
    ''' own icon.
    ''' </summary>
    Private _IconFile As String = ""
    Private _IconIndex As Integer = 0

    Public Property IconFile As String
        Get
            Return _IconFile
        End Get
        Set(value As String)
            _IconFile = value
            UpdateIconPicture()
        End Set
    End Property

    Public Property IconIndex As Integer
        Get
            Return _IconIndex
        End Get
        Set(value As Integer)
            _IconIndex = value
            UpdateIconPicture()
        End Set
    End Property

    ''' <summary>
    ''' The value is the combo box's item index, so the WS_STYLEEX values must follow the order of
    ''' the combo's items, counting from 0.
    ''' </summary>
    Public Property WindowStyleEx As WS_STYLEEX
        Get
            Return cboWindowStyleEx.SelectedIndex
        End Get
        Set(value As WS_STYLEEX)
            cboWindowStyleEx.SelectedIndex = value
        End Set
    End Property

    ''' <summary>
    ''' The icon file's icon at IconIndex, or the target's own icon when no icon file is set.
    ''' </summary>
    Private Sub UpdateIconPicture()
        ' With no icon file, the picture is the icon of the file that StringUtils.GetCommandString
        ' gives for the target text.
        If String.IsNullOrWhiteSpace(_IconFile) Then
            picIcon.Image = ButtonImageDB.GetDB.GetImageByFilename(StringUtils.GetCommandString(txtTarget.Text))
        Else
            ' The icon file is expanded for environment variables first, so the cache key is the
            ' expanded path, a bar and the index.
            picIcon.Image = ButtonImageDB.GetDB.GetImageByFilename(Environment.ExpandEnvironmentVariables(_IconFile), _IconIndex)
        End If
    End Sub

    Private Sub OK_Button_Click(sender As System.Object, e As System.EventArgs) Handles OK_Button.Click
        ' The caller converts the delay to Integer, so only a number is let through.
        Dim delay As UInt16
        ' UInt16.TryParse already refuses signs, letters and empty text, and numbers from 32768 to
        ' 65535 parse but fail the second test, so only 0 to 32767 gets through.
        If Not UInt16.TryParse(txtWindowmovedelay.Text, delay) OrElse delay > 32767 Then
            MsgBox("窗口移动延迟必须是0-32767 的数字 (毫秒)", vbExclamation)
            Exit Sub
        End If

        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(sender As System.Object, e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub btnBrowse_Click(sender As Object, e As EventArgs) Handles btnBrowse.Click
        Using dlg As New OpenFileDialog
            dlg.FileName = StringUtils.GetCommandString(txtTarget.Text)
            If dlg.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK Then
                txtTarget.Text = dlg.FileName
                ' A new target changes the picture only while no icon file is set.
                UpdateIconPicture()
            End If
        End Using
    End Sub

    Private Sub btnChangeIcon_Click(sender As Object, e As EventArgs) Handles btnChangeIcon.Click
        ' PickIconDlg writes the chosen file into this buffer, so it gets MAX_PATH of capacity; it
        ' starts from the icon file or, without one, the target text.
        Dim file As New System.Text.StringBuilder(If(String.IsNullOrWhiteSpace(_IconFile), txtTarget.Text, _IconFile), MAShell32.MAX_PATH)
        Dim index As Integer = _IconIndex

        If MAShell32.PickIconDlg(Me.Handle, file, MAShell32.MAX_PATH, index) <> 0 Then
            ' The field is set directly, so the IconIndex setter on the next line redraws the
            ' picture just once, with both values new.
            _IconFile = file.ToString
            IconIndex = index
        End If
    End Sub

    Private Sub dlgButtonEdit_Shown(sender As Object, e As System.EventArgs) Handles Me.Shown
        If Me.Owner IsNot Nothing Then
            ' The dialog takes the owner's always-on-top state, so it does not open behind a
            ' topmost main window.
            Me.TopMost = Me.Owner.TopMost
        End If
    End Sub

End Class
