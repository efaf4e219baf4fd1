<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgHotkey
    Inherits System.Windows.Forms.Form

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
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

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Label1 As System.Windows.Forms.Label
        Dim Label3 As System.Windows.Forms.Label
        Dim TabPage1 As System.Windows.Forms.TabPage
        Me.GroupBoxHotkey = New System.Windows.Forms.GroupBox()
        Me.chkCtrl = New System.Windows.Forms.CheckBox()
        Me.txtKey = New System.Windows.Forms.TextBox()
        Me.chkAlt = New System.Windows.Forms.CheckBox()
        Me.cboActivateTab = New System.Windows.Forms.ComboBox()
        Me.chkWin = New System.Windows.Forms.CheckBox()
        Me.chkShift = New System.Windows.Forms.CheckBox()
        Me.lblKeyStatus = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Label1 = New System.Windows.Forms.Label()
        Label3 = New System.Windows.Forms.Label()
        TabPage1 = New System.Windows.Forms.TabPage()
        TabPage1.SuspendLayout()
        Me.GroupBoxHotkey.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Label1.AutoSize = True
        Label1.Location = New System.Drawing.Point(18, 45)
        Label1.Name = "Label1"
        Label1.Size = New System.Drawing.Size(28, 13)
        Label1.TabIndex = 4
        Label1.Text = "按键:"
        '
        'Label3
        '
        Label3.AutoSize = True
        Label3.Location = New System.Drawing.Point(18, 94)
        Label3.Name = "Label3"
        Label3.Size = New System.Drawing.Size(67, 13)
        Label3.TabIndex = 7
        Label3.Text = "激活选项卡:"
        '
        'TabPage1
        '
        TabPage1.Controls.Add(Me.GroupBoxHotkey)
        TabPage1.Location = New System.Drawing.Point(4, 22)
        TabPage1.Name = "TabPage1"
        TabPage1.Padding = New System.Windows.Forms.Padding(3)
        TabPage1.Size = New System.Drawing.Size(243, 145)
        TabPage1.TabIndex = 0
        TabPage1.Text = "热键"
        TabPage1.UseVisualStyleBackColor = True
        '
        'GroupBoxHotkey
        '
        Me.GroupBoxHotkey.Controls.Add(Me.chkCtrl)
        Me.GroupBoxHotkey.Controls.Add(Me.txtKey)
        Me.GroupBoxHotkey.Controls.Add(Me.chkAlt)
        Me.GroupBoxHotkey.Controls.Add(Me.cboActivateTab)
        Me.GroupBoxHotkey.Controls.Add(Me.chkWin)
        Me.GroupBoxHotkey.Controls.Add(Label1)
        Me.GroupBoxHotkey.Controls.Add(Me.chkShift)
        Me.GroupBoxHotkey.Controls.Add(Label3)
        Me.GroupBoxHotkey.Controls.Add(Me.lblKeyStatus)
        Me.GroupBoxHotkey.Location = New System.Drawing.Point(6, 6)
        Me.GroupBoxHotkey.Name = "GroupBoxHotkey"
        Me.GroupBoxHotkey.Size = New System.Drawing.Size(229, 128)
        Me.GroupBoxHotkey.TabIndex = 1
        Me.GroupBoxHotkey.TabStop = False
        '
        'chkCtrl
        '
        Me.chkCtrl.AutoSize = True
        Me.chkCtrl.Checked = True
        Me.chkCtrl.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkCtrl.Location = New System.Drawing.Point(119, 19)
        Me.chkCtrl.Name = "chkCtrl"
        Me.chkCtrl.Size = New System.Drawing.Size(41, 17)
        Me.chkCtrl.TabIndex = 2
        Me.chkCtrl.Text = "Ctrl"
        Me.chkCtrl.UseVisualStyleBackColor = True
        '
        'txtKey
        '
        Me.txtKey.Location = New System.Drawing.Point(52, 42)
        Me.txtKey.Name = "txtKey"
        Me.txtKey.Size = New System.Drawing.Size(158, 20)
        Me.txtKey.TabIndex = 5
        Me.txtKey.Text = "Oemtilde"
        '
        'chkAlt
        '
        Me.chkAlt.AutoSize = True
        Me.chkAlt.Location = New System.Drawing.Point(75, 19)
        Me.chkAlt.Name = "chkAlt"
        Me.chkAlt.Size = New System.Drawing.Size(38, 17)
        Me.chkAlt.TabIndex = 1
        Me.chkAlt.Text = "Alt"
        Me.chkAlt.UseVisualStyleBackColor = True
        '
        'cboActivateTab
        '
        Me.cboActivateTab.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboActivateTab.FormattingEnabled = True
        Me.cboActivateTab.Items.AddRange(New Object() {"Last used", "1", "2", "3", "4", "5", "6", "7", "8", "9", "0"})
        Me.cboActivateTab.Location = New System.Drawing.Point(98, 94)
        Me.cboActivateTab.Name = "cboActivateTab"
        Me.cboActivateTab.Size = New System.Drawing.Size(112, 21)
        Me.cboActivateTab.TabIndex = 8
        '
        'chkWin
        '
        Me.chkWin.AutoSize = True
        Me.chkWin.Location = New System.Drawing.Point(166, 19)
        Me.chkWin.Name = "chkWin"
        Me.chkWin.Size = New System.Drawing.Size(45, 17)
        Me.chkWin.TabIndex = 3
        Me.chkWin.Text = "Win"
        Me.chkWin.UseVisualStyleBackColor = True
        '
        'chkShift
        '
        Me.chkShift.AutoSize = True
        Me.chkShift.Checked = True
        Me.chkShift.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkShift.Location = New System.Drawing.Point(22, 19)
        Me.chkShift.Name = "chkShift"
        Me.chkShift.Size = New System.Drawing.Size(47, 17)
        Me.chkShift.TabIndex = 0
        Me.chkShift.Text = "Shift"
        Me.chkShift.UseVisualStyleBackColor = True
        '
        'lblKeyStatus
        '
        Me.lblKeyStatus.AutoSize = True
        Me.lblKeyStatus.Location = New System.Drawing.Point(49, 68)
        Me.lblKeyStatus.Name = "lblKeyStatus"
        Me.lblKeyStatus.Size = New System.Drawing.Size(0, 13)
        Me.lblKeyStatus.TabIndex = 6
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(117, 195)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(146, 29)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.Location = New System.Drawing.Point(3, 3)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(67, 23)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "确定"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(76, 3)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(67, 23)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "取消"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(TabPage1)
        Me.TabControl1.Location = New System.Drawing.Point(12, 12)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(251, 171)
        Me.TabControl1.TabIndex = 0
        '
        'dlgHotkey
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(273, 236)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlgHotkey"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "热键"
        TabPage1.ResumeLayout(False)
        Me.GroupBoxHotkey.ResumeLayout(False)
        Me.GroupBoxHotkey.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents chkCtrl As System.Windows.Forms.CheckBox
    Friend WithEvents chkShift As System.Windows.Forms.CheckBox
    Friend WithEvents chkAlt As System.Windows.Forms.CheckBox
    Friend WithEvents chkWin As System.Windows.Forms.CheckBox
    Friend WithEvents txtKey As System.Windows.Forms.TextBox
    Friend WithEvents cboActivateTab As System.Windows.Forms.ComboBox
    Friend WithEvents lblKeyStatus As System.Windows.Forms.Label
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents GroupBoxHotkey As System.Windows.Forms.GroupBox

End Class
