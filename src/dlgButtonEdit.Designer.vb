<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgButtonEdit
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.tlpFields = New System.Windows.Forms.TableLayoutPanel()
        Me.txtName = New System.Windows.Forms.TextBox()
        Me.txtTarget = New System.Windows.Forms.TextBox()
        Me.btnBrowse = New System.Windows.Forms.Button()
        Me.txtArguments = New System.Windows.Forms.TextBox()
        Me.txtStartin = New System.Windows.Forms.TextBox()
        Me.picIcon = New System.Windows.Forms.PictureBox()
        Me.btnChangeIcon = New System.Windows.Forms.Button()
        Me.cboWindowstyle = New System.Windows.Forms.ComboBox()
        Me.cboWindowStyleEx = New System.Windows.Forms.ComboBox()
        Me.txtWindowmovedelay = New System.Windows.Forms.TextBox()
        Me.chkRunasadmin = New System.Windows.Forms.CheckBox()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.tlpFields.SuspendLayout()
        Me.SuspendLayout()
        '
        'tlpFields
        '
        Me.tlpFields.ColumnCount = 3
        Me.tlpFields.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.tlpFields.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpFields.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.AutoSize))
        Me.tlpFields.AutoSize = True
        Me.tlpFields.Dock = System.Windows.Forms.DockStyle.Top
        Me.tlpFields.Name = "tlpFields"
        Me.tlpFields.Padding = New System.Windows.Forms.Padding(6)
        Me.tlpFields.RowCount = 10
        Dim labels As String() = {"名称:", "目标:", "参数:", "起始位置:", "图标:", "窗口样式:", "窗口位置:", "窗口移动延迟 (毫秒):", "", ""}
        Dim fields As System.Windows.Forms.Control() = {Me.txtName, Me.txtTarget, Me.txtArguments, Me.txtStartin, Me.picIcon, Me.cboWindowstyle, Me.cboWindowStyleEx, Me.txtWindowmovedelay, Me.chkRunasadmin, Me.OK_Button}
        For i As Integer = 0 To 9
            Me.tlpFields.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.AutoSize))
            Me.tlpFields.Controls.Add(New System.Windows.Forms.Label() With {.Text = labels(i), .AutoSize = True, .Anchor = System.Windows.Forms.AnchorStyles.Left}, 0, i)
            If i < 9 Then fields(i).Dock = System.Windows.Forms.DockStyle.Fill
            Me.tlpFields.Controls.Add(fields(i), 1, i)
        Next
        Me.tlpFields.Controls.Add(Me.btnBrowse, 2, 1)
        Me.tlpFields.Controls.Add(Me.btnChangeIcon, 2, 4)
        Me.tlpFields.Controls.Add(Me.Cancel_Button, 2, 9)
        '
        'btnBrowse
        '
        Me.btnBrowse.Name = "btnBrowse"
        Me.btnBrowse.Text = "浏览..."
        '
        'picIcon
        '
        Me.picIcon.Name = "picIcon"
        Me.picIcon.Size = New System.Drawing.Size(32, 32)
        Me.picIcon.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        '
        'btnChangeIcon
        '
        Me.btnChangeIcon.AutoSize = True
        Me.btnChangeIcon.Name = "btnChangeIcon"
        Me.btnChangeIcon.Text = "更改图标..."
        '
        'cboWindowstyle: the items follow ProcessWindowStyle's order, as the index is the value
        '
        Me.cboWindowstyle.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboWindowstyle.Items.AddRange(New Object() {"常规窗口", "隐藏", "最小化", "最大化"})
        Me.cboWindowstyle.Name = "cboWindowstyle"
        '
        'cboWindowStyleEx: the items follow WS_STYLEEX's order
        '
        Me.cboWindowStyleEx.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboWindowStyleEx.Items.AddRange(New Object() {"不移动", "左半屏", "右半屏", "上半屏", "下半屏", "左上", "左下", "右上", "右下"})
        Me.cboWindowStyleEx.Name = "cboWindowStyleEx"
        '
        'chkRunasadmin
        '
        Me.chkRunasadmin.AutoSize = True
        Me.chkRunasadmin.Name = "chkRunasadmin"
        Me.chkRunasadmin.Text = "以管理员身份运行"
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.MinimumSize = New System.Drawing.Size(75, 23)
        Me.OK_Button.Text = "确定"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Text = "取消"
        '
        'dlgButtonEdit
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(480, 300)
        Me.Controls.Add(Me.tlpFields)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlgButtonEdit"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "编辑按钮"
        Me.tlpFields.ResumeLayout(False)
        Me.tlpFields.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tlpFields As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents txtTarget As System.Windows.Forms.TextBox
    Friend WithEvents btnBrowse As System.Windows.Forms.Button
    Friend WithEvents txtArguments As System.Windows.Forms.TextBox
    Friend WithEvents txtStartin As System.Windows.Forms.TextBox
    Friend WithEvents picIcon As System.Windows.Forms.PictureBox
    Friend WithEvents btnChangeIcon As System.Windows.Forms.Button
    Friend WithEvents cboWindowstyle As System.Windows.Forms.ComboBox
    Friend WithEvents cboWindowStyleEx As System.Windows.Forms.ComboBox
    Friend WithEvents txtWindowmovedelay As System.Windows.Forms.TextBox
    Friend WithEvents chkRunasadmin As System.Windows.Forms.CheckBox
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button

End Class
