<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgOptions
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Label1 As System.Windows.Forms.Label
        Dim Label2 As System.Windows.Forms.Label
        Me.rbtTabSelectionBrowsingOnMouseOver = New System.Windows.Forms.RadioButton
        Me.rbtTabSelectionBrowsingOnMouseShake = New System.Windows.Forms.RadioButton
        Me.chkAutoselecttab = New System.Windows.Forms.CheckBox
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.OK_Button = New System.Windows.Forms.Button
        Me.Cancel_Button = New System.Windows.Forms.Button
        Me.tbcEditbuttonproperties = New System.Windows.Forms.TabControl
        Me.tbpAppearance = New System.Windows.Forms.TabPage
        Me.chkUpdates = New System.Windows.Forms.CheckBox
        Me.chkShowInTaskbar = New System.Windows.Forms.CheckBox
        Me.txtDnDtabactivationdelay = New System.Windows.Forms.TextBox
        Me.txtMaximumbuttontextdisplayed = New System.Windows.Forms.TextBox
        Me.chkShowWindowOnStartup = New System.Windows.Forms.CheckBox
        Me.chkAutosavefile = New System.Windows.Forms.CheckBox
        Me.chkGeneralDoublekeypress = New System.Windows.Forms.CheckBox
        Me.chkMinimizeOnClose = New System.Windows.Forms.CheckBox
        Label1 = New System.Windows.Forms.Label
        Label2 = New System.Windows.Forms.Label
        Me.TableLayoutPanel1.SuspendLayout()
        Me.tbcEditbuttonproperties.SuspendLayout()
        Me.tbpAppearance.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Label1.AutoSize = True
        Label1.Location = New System.Drawing.Point(19, 211)
        Label1.Name = "Label1"
        Label1.Size = New System.Drawing.Size(151, 13)
        Label1.TabIndex = 6
        Label1.Text = "显示的最大按钮文本数"
        '
        'Label2
        '
        Label2.AutoSize = True
        Label2.Location = New System.Drawing.Point(19, 238)
        Label2.Name = "Label2"
        Label2.Size = New System.Drawing.Size(194, 13)
        Label2.TabIndex = 8
        Label2.Text = "拖放选项卡激活延迟 (毫秒)"
        '
        'rbtTabSelectionBrowsingOnMouseOver
        '
        Me.rbtTabSelectionBrowsingOnMouseOver.AutoSize = True
        Me.rbtTabSelectionBrowsingOnMouseOver.Location = New System.Drawing.Point(47, 159)
        Me.rbtTabSelectionBrowsingOnMouseOver.Name = "rbtTabSelectionBrowsingOnMouseOver"
        Me.rbtTabSelectionBrowsingOnMouseOver.Size = New System.Drawing.Size(97, 17)
        Me.rbtTabSelectionBrowsingOnMouseOver.TabIndex = 4
        Me.rbtTabSelectionBrowsingOnMouseOver.TabStop = True
        Me.rbtTabSelectionBrowsingOnMouseOver.Text = "当鼠标移动"
        Me.rbtTabSelectionBrowsingOnMouseOver.UseVisualStyleBackColor = True
        '
        'rbtTabSelectionBrowsingOnMouseShake
        '
        Me.rbtTabSelectionBrowsingOnMouseShake.AutoSize = True
        Me.rbtTabSelectionBrowsingOnMouseShake.Location = New System.Drawing.Point(47, 182)
        Me.rbtTabSelectionBrowsingOnMouseShake.Name = "rbtTabSelectionBrowsingOnMouseShake"
        Me.rbtTabSelectionBrowsingOnMouseShake.Size = New System.Drawing.Size(105, 17)
        Me.rbtTabSelectionBrowsingOnMouseShake.TabIndex = 5
        Me.rbtTabSelectionBrowsingOnMouseShake.TabStop = True
        Me.rbtTabSelectionBrowsingOnMouseShake.Text = "当鼠标抖动"
        Me.rbtTabSelectionBrowsingOnMouseShake.UseVisualStyleBackColor = True
        '
        'chkAutoselecttab
        '
        Me.chkAutoselecttab.AutoSize = True
        Me.chkAutoselecttab.Location = New System.Drawing.Point(22, 136)
        Me.chkAutoselecttab.Name = "chkAutoselecttab"
        Me.chkAutoselecttab.Size = New System.Drawing.Size(97, 17)
        Me.chkAutoselecttab.TabIndex = 3
        Me.chkAutoselecttab.Text = "自动选择选项卡"
        Me.chkAutoselecttab.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(162, 348)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(146, 29)
        Me.TableLayoutPanel1.TabIndex = 1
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
        'tbcEditbuttonproperties
        '
        Me.tbcEditbuttonproperties.Controls.Add(Me.tbpAppearance)
        Me.tbcEditbuttonproperties.Location = New System.Drawing.Point(12, 12)
        Me.tbcEditbuttonproperties.Name = "tbcEditbuttonproperties"
        Me.tbcEditbuttonproperties.SelectedIndex = 0
        Me.tbcEditbuttonproperties.Size = New System.Drawing.Size(296, 323)
        Me.tbcEditbuttonproperties.TabIndex = 0
        '
        'tbpAppearance
        '
        Me.tbpAppearance.Controls.Add(Me.chkMinimizeOnClose)
        Me.tbpAppearance.Controls.Add(Me.chkUpdates)
        Me.tbpAppearance.Controls.Add(Me.chkShowInTaskbar)
        Me.tbpAppearance.Controls.Add(Me.txtDnDtabactivationdelay)
        Me.tbpAppearance.Controls.Add(Label2)
        Me.tbpAppearance.Controls.Add(Me.rbtTabSelectionBrowsingOnMouseShake)
        Me.tbpAppearance.Controls.Add(Me.rbtTabSelectionBrowsingOnMouseOver)
        Me.tbpAppearance.Controls.Add(Label1)
        Me.tbpAppearance.Controls.Add(Me.txtMaximumbuttontextdisplayed)
        Me.tbpAppearance.Controls.Add(Me.chkAutoselecttab)
        Me.tbpAppearance.Controls.Add(Me.chkShowWindowOnStartup)
        Me.tbpAppearance.Controls.Add(Me.chkAutosavefile)
        Me.tbpAppearance.Controls.Add(Me.chkGeneralDoublekeypress)
        Me.tbpAppearance.Location = New System.Drawing.Point(4, 22)
        Me.tbpAppearance.Name = "tbpAppearance"
        Me.tbpAppearance.Padding = New System.Windows.Forms.Padding(3)
        Me.tbpAppearance.Size = New System.Drawing.Size(288, 297)
        Me.tbpAppearance.TabIndex = 1
        Me.tbpAppearance.Text = "一般"
        Me.tbpAppearance.UseVisualStyleBackColor = True
        '
        'chkUpdates
        '
        Me.chkUpdates.AutoSize = True
        Me.chkUpdates.Location = New System.Drawing.Point(22, 264)
        Me.chkUpdates.Name = "chkUpdates"
        Me.chkUpdates.Size = New System.Drawing.Size(163, 17)
        Me.chkUpdates.TabIndex = 11
        Me.chkUpdates.Text = "检查启动时的更新"
        Me.chkUpdates.UseVisualStyleBackColor = True
        '
        'chkShowInTaskbar
        '
        Me.chkShowInTaskbar.AutoSize = True
        Me.chkShowInTaskbar.Location = New System.Drawing.Point(22, 89)
        Me.chkShowInTaskbar.Name = "chkShowInTaskbar"
        Me.chkShowInTaskbar.Size = New System.Drawing.Size(179, 17)
        Me.chkShowInTaskbar.TabIndex = 10
        Me.chkShowInTaskbar.Text = "最小化时在任务栏中显示"
        Me.chkShowInTaskbar.UseVisualStyleBackColor = True
        '
        'txtDnDtabactivationdelay
        '
        Me.txtDnDtabactivationdelay.Location = New System.Drawing.Point(222, 235)
        Me.txtDnDtabactivationdelay.Name = "txtDnDtabactivationdelay"
        Me.txtDnDtabactivationdelay.Size = New System.Drawing.Size(47, 20)
        Me.txtDnDtabactivationdelay.TabIndex = 9
        '
        'txtMaximumbuttontextdisplayed
        '
        Me.txtMaximumbuttontextdisplayed.Location = New System.Drawing.Point(176, 208)
        Me.txtMaximumbuttontextdisplayed.Name = "txtMaximumbuttontextdisplayed"
        Me.txtMaximumbuttontextdisplayed.Size = New System.Drawing.Size(45, 20)
        Me.txtMaximumbuttontextdisplayed.TabIndex = 7
        '
        'chkShowWindowOnStartup
        '
        Me.chkShowWindowOnStartup.AutoSize = True
        Me.chkShowWindowOnStartup.Location = New System.Drawing.Point(22, 65)
        Me.chkShowWindowOnStartup.Name = "chkShowWindowOnStartup"
        Me.chkShowWindowOnStartup.Size = New System.Drawing.Size(142, 17)
        Me.chkShowWindowOnStartup.TabIndex = 2
        Me.chkShowWindowOnStartup.Text = "启动时显示窗口"
        Me.chkShowWindowOnStartup.UseVisualStyleBackColor = True
        '
        'chkAutosavefile
        '
        Me.chkAutosavefile.AutoSize = True
        Me.chkAutosavefile.Location = New System.Drawing.Point(22, 42)
        Me.chkAutosavefile.Name = "chkAutosavefile"
        Me.chkAutosavefile.Size = New System.Drawing.Size(122, 17)
        Me.chkAutosavefile.TabIndex = 1
        Me.chkAutosavefile.Text = "自动保存文件 (*.mal)"
        Me.chkAutosavefile.UseVisualStyleBackColor = True
        '
        'chkGeneralDoublekeypress
        '
        Me.chkGeneralDoublekeypress.AutoSize = True
        Me.chkGeneralDoublekeypress.Location = New System.Drawing.Point(22, 19)
        Me.chkGeneralDoublekeypress.Name = "chkGeneralDoublekeypress"
        Me.chkGeneralDoublekeypress.Size = New System.Drawing.Size(197, 17)
        Me.chkGeneralDoublekeypress.TabIndex = 0
        Me.chkGeneralDoublekeypress.Text = "按键两次才启动程序"
        Me.chkGeneralDoublekeypress.UseVisualStyleBackColor = True
        '
        'chkMinimizeOnClose
        '
        Me.chkMinimizeOnClose.AutoSize = True
        Me.chkMinimizeOnClose.Location = New System.Drawing.Point(22, 113)
        Me.chkMinimizeOnClose.Name = "chkMinimizeOnClose"
        Me.chkMinimizeOnClose.Size = New System.Drawing.Size(110, 17)
        Me.chkMinimizeOnClose.TabIndex = 12
        Me.chkMinimizeOnClose.Text = "关闭时最小化"
        Me.chkMinimizeOnClose.UseVisualStyleBackColor = True
        '
        'dlgOptions
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(320, 389)
        Me.Controls.Add(Me.tbcEditbuttonproperties)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlgOptions"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "选项"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.tbcEditbuttonproperties.ResumeLayout(False)
        Me.tbpAppearance.ResumeLayout(False)
        Me.tbpAppearance.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents tbcEditbuttonproperties As System.Windows.Forms.TabControl
    Friend WithEvents tbpAppearance As System.Windows.Forms.TabPage
    Friend WithEvents chkGeneralDoublekeypress As System.Windows.Forms.CheckBox
    Friend WithEvents chkAutosavefile As System.Windows.Forms.CheckBox
    Friend WithEvents chkShowWindowOnStartup As System.Windows.Forms.CheckBox
    Friend WithEvents txtMaximumbuttontextdisplayed As System.Windows.Forms.TextBox
    Friend WithEvents rbtTabSelectionBrowsingOnMouseOver As System.Windows.Forms.RadioButton
    Friend WithEvents rbtTabSelectionBrowsingOnMouseShake As System.Windows.Forms.RadioButton
    Friend WithEvents chkAutoselecttab As System.Windows.Forms.CheckBox
    Friend WithEvents txtDnDtabactivationdelay As System.Windows.Forms.TextBox
    Friend WithEvents chkShowInTaskbar As System.Windows.Forms.CheckBox
    Friend WithEvents chkUpdates As System.Windows.Forms.CheckBox
    Friend WithEvents chkMinimizeOnClose As System.Windows.Forms.CheckBox

End Class
