<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FavoritesBar
    Inherits System.Windows.Forms.UserControl

    'UserControl 重写 Dispose，以清理组件列表。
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

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意:  以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。  
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.tlpFavorites = New System.Windows.Forms.TableLayoutPanel()
        Me.FavoritesButtonF1 = New MadAppLauncher.FavoritesButton()
        Me.FavoritesButtonF2 = New MadAppLauncher.FavoritesButton()
        Me.FavoritesButtonF3 = New MadAppLauncher.FavoritesButton()
        Me.FavoritesButtonF4 = New MadAppLauncher.FavoritesButton()
        Me.FavoritesButtonF5 = New MadAppLauncher.FavoritesButton()
        Me.FavoritesButtonF6 = New MadAppLauncher.FavoritesButton()
        Me.FavoritesButtonF7 = New MadAppLauncher.FavoritesButton()
        Me.FavoritesButtonF8 = New MadAppLauncher.FavoritesButton()
        Me.FavoritesButtonF9 = New MadAppLauncher.FavoritesButton()
        Me.FavoritesButtonF10 = New MadAppLauncher.FavoritesButton()
        Me.tlpFavorites.SuspendLayout()
        Me.SuspendLayout()
        '
        'tlpFavorites
        '
        Me.tlpFavorites.ColumnCount = 10
        Me.tlpFavorites.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.tlpFavorites.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.tlpFavorites.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.tlpFavorites.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.tlpFavorites.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.tlpFavorites.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.tlpFavorites.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.tlpFavorites.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.tlpFavorites.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.tlpFavorites.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.tlpFavorites.Controls.Add(Me.FavoritesButtonF1, 0, 0)
        Me.tlpFavorites.Controls.Add(Me.FavoritesButtonF2, 1, 0)
        Me.tlpFavorites.Controls.Add(Me.FavoritesButtonF3, 2, 0)
        Me.tlpFavorites.Controls.Add(Me.FavoritesButtonF4, 3, 0)
        Me.tlpFavorites.Controls.Add(Me.FavoritesButtonF5, 4, 0)
        Me.tlpFavorites.Controls.Add(Me.FavoritesButtonF6, 5, 0)
        Me.tlpFavorites.Controls.Add(Me.FavoritesButtonF7, 6, 0)
        Me.tlpFavorites.Controls.Add(Me.FavoritesButtonF8, 7, 0)
        Me.tlpFavorites.Controls.Add(Me.FavoritesButtonF9, 8, 0)
        Me.tlpFavorites.Controls.Add(Me.FavoritesButtonF10, 9, 0)
        Me.tlpFavorites.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tlpFavorites.Location = New System.Drawing.Point(0, 0)
        Me.tlpFavorites.Name = "tlpFavorites"
        Me.tlpFavorites.Padding = New System.Windows.Forms.Padding(5, 10, 5, 10)
        Me.tlpFavorites.RowCount = 1
        Me.tlpFavorites.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpFavorites.Size = New System.Drawing.Size(476, 66)
        Me.tlpFavorites.TabIndex = 0
        '
        'FavoritesButtonF1
        '
        Me.FavoritesButtonF1.ButtonImage = Nothing
        Me.FavoritesButtonF1.ButtonText = My.Resources.Resources.String1
        Me.FavoritesButtonF1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FavoritesButtonF1.LabelKeyText = "F1"
        Me.FavoritesButtonF1.Location = New System.Drawing.Point(5, 10)
        Me.FavoritesButtonF1.Margin = New System.Windows.Forms.Padding(0)
        Me.FavoritesButtonF1.Name = "FavoritesButtonF1"
        Me.FavoritesButtonF1.Size = New System.Drawing.Size(46, 46)
        Me.FavoritesButtonF1.TabIndex = 0
        Me.FavoritesButtonF1.Tag = "59"
        '
        'FavoritesButtonF2
        '
        Me.FavoritesButtonF2.ButtonImage = Nothing
        Me.FavoritesButtonF2.ButtonText = My.Resources.Resources.String1
        Me.FavoritesButtonF2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FavoritesButtonF2.LabelKeyText = "F2"
        Me.FavoritesButtonF2.Location = New System.Drawing.Point(51, 10)
        Me.FavoritesButtonF2.Margin = New System.Windows.Forms.Padding(0)
        Me.FavoritesButtonF2.Name = "FavoritesButtonF2"
        Me.FavoritesButtonF2.Size = New System.Drawing.Size(46, 46)
        Me.FavoritesButtonF2.TabIndex = 0
        Me.FavoritesButtonF2.Tag = "60"
        '
        'FavoritesButtonF3
        '
        Me.FavoritesButtonF3.ButtonImage = Nothing
        Me.FavoritesButtonF3.ButtonText = My.Resources.Resources.String1
        Me.FavoritesButtonF3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FavoritesButtonF3.LabelKeyText = "F3"
        Me.FavoritesButtonF3.Location = New System.Drawing.Point(97, 10)
        Me.FavoritesButtonF3.Margin = New System.Windows.Forms.Padding(0)
        Me.FavoritesButtonF3.Name = "FavoritesButtonF3"
        Me.FavoritesButtonF3.Size = New System.Drawing.Size(46, 46)
        Me.FavoritesButtonF3.TabIndex = 0
        Me.FavoritesButtonF3.Tag = "61"
        '
        'FavoritesButtonF4
        '
        Me.FavoritesButtonF4.ButtonImage = Nothing
        Me.FavoritesButtonF4.ButtonText = My.Resources.Resources.String1
        Me.FavoritesButtonF4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FavoritesButtonF4.LabelKeyText = "F4"
        Me.FavoritesButtonF4.Location = New System.Drawing.Point(143, 10)
        Me.FavoritesButtonF4.Margin = New System.Windows.Forms.Padding(0)
        Me.FavoritesButtonF4.Name = "FavoritesButtonF4"
        Me.FavoritesButtonF4.Size = New System.Drawing.Size(46, 46)
        Me.FavoritesButtonF4.TabIndex = 0
        Me.FavoritesButtonF4.Tag = "62"
        '
        'FavoritesButtonF5
        '
        Me.FavoritesButtonF5.ButtonImage = Nothing
        Me.FavoritesButtonF5.ButtonText = My.Resources.Resources.String1
        Me.FavoritesButtonF5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FavoritesButtonF5.LabelKeyText = "F5"
        Me.FavoritesButtonF5.Location = New System.Drawing.Point(189, 10)
        Me.FavoritesButtonF5.Margin = New System.Windows.Forms.Padding(0)
        Me.FavoritesButtonF5.Name = "FavoritesButtonF5"
        Me.FavoritesButtonF5.Size = New System.Drawing.Size(46, 46)
        Me.FavoritesButtonF5.TabIndex = 0
        Me.FavoritesButtonF5.Tag = "63"
        '
        'FavoritesButtonF6
        '
        Me.FavoritesButtonF6.ButtonImage = Nothing
        Me.FavoritesButtonF6.ButtonText = My.Resources.Resources.String1
        Me.FavoritesButtonF6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FavoritesButtonF6.LabelKeyText = "F6"
        Me.FavoritesButtonF6.Location = New System.Drawing.Point(235, 10)
        Me.FavoritesButtonF6.Margin = New System.Windows.Forms.Padding(0)
        Me.FavoritesButtonF6.Name = "FavoritesButtonF6"
        Me.FavoritesButtonF6.Size = New System.Drawing.Size(46, 46)
        Me.FavoritesButtonF6.TabIndex = 0
        Me.FavoritesButtonF6.Tag = "64"
        '
        'FavoritesButtonF7
        '
        Me.FavoritesButtonF7.ButtonImage = Nothing
        Me.FavoritesButtonF7.ButtonText = My.Resources.Resources.String1
        Me.FavoritesButtonF7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FavoritesButtonF7.LabelKeyText = "F7"
        Me.FavoritesButtonF7.Location = New System.Drawing.Point(281, 10)
        Me.FavoritesButtonF7.Margin = New System.Windows.Forms.Padding(0)
        Me.FavoritesButtonF7.Name = "FavoritesButtonF7"
        Me.FavoritesButtonF7.Size = New System.Drawing.Size(46, 46)
        Me.FavoritesButtonF7.TabIndex = 0
        Me.FavoritesButtonF7.Tag = "65"
        '
        'FavoritesButtonF8
        '
        Me.FavoritesButtonF8.ButtonImage = Nothing
        Me.FavoritesButtonF8.ButtonText = My.Resources.Resources.String1
        Me.FavoritesButtonF8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FavoritesButtonF8.LabelKeyText = "F8"
        Me.FavoritesButtonF8.Location = New System.Drawing.Point(327, 10)
        Me.FavoritesButtonF8.Margin = New System.Windows.Forms.Padding(0)
        Me.FavoritesButtonF8.Name = "FavoritesButtonF8"
        Me.FavoritesButtonF8.Size = New System.Drawing.Size(46, 46)
        Me.FavoritesButtonF8.TabIndex = 0
        Me.FavoritesButtonF8.Tag = "66"
        '
        'FavoritesButtonF9
        '
        Me.FavoritesButtonF9.ButtonImage = Nothing
        Me.FavoritesButtonF9.ButtonText = My.Resources.Resources.String1
        Me.FavoritesButtonF9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FavoritesButtonF9.LabelKeyText = "F9"
        Me.FavoritesButtonF9.Location = New System.Drawing.Point(373, 10)
        Me.FavoritesButtonF9.Margin = New System.Windows.Forms.Padding(0)
        Me.FavoritesButtonF9.Name = "FavoritesButtonF9"
        Me.FavoritesButtonF9.Size = New System.Drawing.Size(46, 46)
        Me.FavoritesButtonF9.TabIndex = 0
        Me.FavoritesButtonF9.Tag = "67"
        '
        'FavoritesButtonF10
        '
        Me.FavoritesButtonF10.ButtonImage = Nothing
        Me.FavoritesButtonF10.ButtonText = My.Resources.Resources.String1
        Me.FavoritesButtonF10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FavoritesButtonF10.LabelKeyText = "F10"
        Me.FavoritesButtonF10.Location = New System.Drawing.Point(419, 10)
        Me.FavoritesButtonF10.Margin = New System.Windows.Forms.Padding(0)
        Me.FavoritesButtonF10.Name = "FavoritesButtonF10"
        Me.FavoritesButtonF10.Size = New System.Drawing.Size(52, 46)
        Me.FavoritesButtonF10.TabIndex = 0
        Me.FavoritesButtonF10.Tag = "68"
        '
        'FavoritesBar
        '
        Me.AllowDrop = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.tlpFavorites)
        Me.Name = "FavoritesBar"
        Me.Size = New System.Drawing.Size(476, 66)
        Me.tlpFavorites.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tlpFavorites As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents FavoritesButtonF1 As MadAppLauncher.FavoritesButton
    Friend WithEvents FavoritesButtonF2 As MadAppLauncher.FavoritesButton
    Friend WithEvents FavoritesButtonF3 As MadAppLauncher.FavoritesButton
    Friend WithEvents FavoritesButtonF4 As MadAppLauncher.FavoritesButton
    Friend WithEvents FavoritesButtonF5 As MadAppLauncher.FavoritesButton
    Friend WithEvents FavoritesButtonF6 As MadAppLauncher.FavoritesButton
    Friend WithEvents FavoritesButtonF7 As MadAppLauncher.FavoritesButton
    Friend WithEvents FavoritesButtonF8 As MadAppLauncher.FavoritesButton
    Friend WithEvents FavoritesButtonF9 As MadAppLauncher.FavoritesButton
    Friend WithEvents FavoritesButtonF10 As MadAppLauncher.FavoritesButton

End Class
