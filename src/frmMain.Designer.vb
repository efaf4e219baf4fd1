<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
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
        Me.components = New System.ComponentModel.Container()
        Me.mnuMain = New System.Windows.Forms.MenuStrip()
        Me.mnuFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuFileNew = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuFileOpen = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuFileSave = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuFileSaveAs = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuFileExit = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuView = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuViewAlwaysontop = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuViewAlwayscenteronscreen = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuViewAutohide = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuViewAccessibilityFeature = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuViewShowFavoritesBar = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuViewShowTabNumbers = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuViewHideEmptyTabButtons = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuViewRefreshIcons = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSettings = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSettingsHotkey = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSettingsOptions = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuHelp = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuHelpCheckfornewversion = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuHelpLicense = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmsTabRename = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmsTabSortByName = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmsTabSortByTarget = New System.Windows.Forms.ToolStripMenuItem()
        Me.scMain = New System.Windows.Forms.SplitContainer()
        Me.FavoritesBar1 = New MadAppLauncher.FavoritesBar()
        Me.tbcMain = New MadAppLauncher.MTabControl()
        Me.cmsTab = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tmrDnDTab = New System.Windows.Forms.Timer(Me.components)
        Me.mnuMain.SuspendLayout()
        Me.scMain.Panel1.SuspendLayout()
        Me.scMain.Panel2.SuspendLayout()
        Me.scMain.SuspendLayout()
        Me.tbcMain.SuspendLayout()
        Me.SuspendLayout()
        '
        'mnuMain
        Me.mnuMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFile, Me.mnuView, Me.mnuSettings, Me.mnuHelp})
        Me.mnuMain.Name = "mnuMain"
        '
        'mnuFile
        '
        Me.mnuFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFileNew, Me.mnuFileOpen, Me.mnuFileSave, Me.mnuFileSaveAs, New System.Windows.Forms.ToolStripSeparator(), Me.mnuFileExit})
        Me.mnuFile.Name = "mnuFile"
        Me.mnuFile.Text = "文件(&F)"
        Me.mnuFileNew.Name = "mnuFileNew"
        Me.mnuFileNew.Text = "新建(&N)"
        Me.mnuFileOpen.Name = "mnuFileOpen"
        Me.mnuFileOpen.Text = "打开(&O)..."
        Me.mnuFileSave.Name = "mnuFileSave"
        Me.mnuFileSave.Text = "保存(&S)"
        Me.mnuFileSaveAs.Name = "mnuFileSaveAs"
        Me.mnuFileSaveAs.Text = "另存为(&A)..."
        Me.mnuFileExit.Name = "mnuFileExit"
        Me.mnuFileExit.Text = "退出(&X)"
        '
        'mnuView
        '
        Me.mnuView.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuViewAlwaysontop, Me.mnuViewAlwayscenteronscreen, Me.mnuViewAutohide, Me.mnuViewAccessibilityFeature, New System.Windows.Forms.ToolStripSeparator(), Me.mnuViewShowFavoritesBar, Me.mnuViewShowTabNumbers, Me.mnuViewHideEmptyTabButtons, New System.Windows.Forms.ToolStripSeparator(), Me.mnuViewRefreshIcons})
        Me.mnuView.Name = "mnuView"
        Me.mnuView.Text = "视图(&V)"
        Me.mnuViewAlwaysontop.Name = "mnuViewAlwaysontop"
        Me.mnuViewAlwaysontop.Text = "总在最前"
        Me.mnuViewAlwaysontop.CheckOnClick = True
        Me.mnuViewAlwayscenteronscreen.Name = "mnuViewAlwayscenteronscreen"
        Me.mnuViewAlwayscenteronscreen.Text = "总在屏幕居中"
        Me.mnuViewAlwayscenteronscreen.CheckOnClick = True
        Me.mnuViewAutohide.Name = "mnuViewAutohide"
        Me.mnuViewAutohide.Text = "自动隐藏"
        Me.mnuViewAutohide.CheckOnClick = True
        Me.mnuViewAccessibilityFeature.Name = "mnuViewAccessibilityFeature"
        Me.mnuViewAccessibilityFeature.Text = "辅助功能"
        Me.mnuViewAccessibilityFeature.CheckOnClick = True
        Me.mnuViewShowFavoritesBar.Name = "mnuViewShowFavoritesBar"
        Me.mnuViewShowFavoritesBar.Text = "显示收藏栏"
        Me.mnuViewShowFavoritesBar.CheckOnClick = True
        Me.mnuViewShowTabNumbers.Name = "mnuViewShowTabNumbers"
        Me.mnuViewShowTabNumbers.Text = "显示选项卡编号"
        Me.mnuViewShowTabNumbers.CheckOnClick = True
        Me.mnuViewHideEmptyTabButtons.Name = "mnuViewHideEmptyTabButtons"
        Me.mnuViewHideEmptyTabButtons.Text = "隐藏空按钮"
        Me.mnuViewHideEmptyTabButtons.CheckOnClick = True
        Me.mnuViewRefreshIcons.Name = "mnuViewRefreshIcons"
        Me.mnuViewRefreshIcons.Text = "刷新图标"
        '
        'mnuSettings
        '
        Me.mnuSettings.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuSettingsHotkey, Me.mnuSettingsOptions})
        Me.mnuSettings.Name = "mnuSettings"
        Me.mnuSettings.Text = "设置(&S)"
        Me.mnuSettingsHotkey.Name = "mnuSettingsHotkey"
        Me.mnuSettingsHotkey.Text = "热键(&H)..."
        Me.mnuSettingsOptions.Name = "mnuSettingsOptions"
        Me.mnuSettingsOptions.Text = "选项(&O)..."
        '
        'mnuHelp
        '
        Me.mnuHelp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuHelpCheckfornewversion, Me.mnuHelpLicense})
        Me.mnuHelp.Name = "mnuHelp"
        Me.mnuHelp.Text = "帮助(&H)"
        Me.mnuHelpCheckfornewversion.Name = "mnuHelpCheckfornewversion"
        Me.mnuHelpCheckfornewversion.Text = "检查新版本(&C)"
        Me.mnuHelpLicense.Name = "mnuHelpLicense"
        Me.mnuHelpLicense.Text = "许可协议(&L)..."
        '
        'scMain: the favourites bar above the tabs
        '
        Me.scMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.scMain.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.scMain.Name = "scMain"
        Me.scMain.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.scMain.Panel1.Controls.Add(Me.FavoritesBar1)
        Me.scMain.Panel2.Controls.Add(Me.tbcMain)
        Me.scMain.Size = New System.Drawing.Size(984, 437)
        Me.scMain.SplitterDistance = 95
        '
        'FavoritesBar1
        '
        Me.FavoritesBar1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FavoritesBar1.Name = "FavoritesBar1"
        '
        'tbcMain: ten pages tbp0 to tbp9, each holding one keyboard
        '
        Me.tbcMain.AllowDrop = True
        Me.tbcMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbcMain.Name = "tbcMain"
        For i As Integer = 0 To 9
            Dim page As New System.Windows.Forms.TabPage() With {.Name = "tbp" & i}
            page.Controls.Add(New MadAppLauncher.tblMA() With {.Dock = System.Windows.Forms.DockStyle.Fill, .Name = "tblMA" & i})
            Me.tbcMain.TabPages.Add(page)
        Next
        '
        'cmsTab
        Me.cmsTab.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmsTabRename, Me.cmsTabSortByName, Me.cmsTabSortByTarget})
        Me.cmsTab.Name = "cmsTab"
        Me.cmsTabRename.Name = "cmsTabRename"
        Me.cmsTabRename.Text = "重命名(&R)..."
        Me.cmsTabSortByName.Name = "cmsTabSortByName"
        Me.cmsTabSortByName.Text = "按名称排序(&N)"
        Me.cmsTabSortByTarget.Name = "cmsTabSortByTarget"
        Me.cmsTabSortByTarget.Text = "按目标排序(&T)"
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(984, 461)
        Me.Controls.Add(Me.scMain)
        Me.Controls.Add(Me.mnuMain)
        Me.KeyPreview = True
        Me.MainMenuStrip = Me.mnuMain
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "MadAppLauncher"
        Me.mnuMain.ResumeLayout(False)
        Me.mnuMain.PerformLayout()
        Me.scMain.Panel1.ResumeLayout(False)
        Me.scMain.Panel2.ResumeLayout(False)
        Me.scMain.ResumeLayout(False)
        Me.tbcMain.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents mnuMain As System.Windows.Forms.MenuStrip
    Friend WithEvents mnuFile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFileNew As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFileOpen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFileSave As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFileSaveAs As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFileExit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuView As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuViewAlwaysontop As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuViewAlwayscenteronscreen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuViewAutohide As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuViewAccessibilityFeature As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuViewShowFavoritesBar As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuViewShowTabNumbers As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuViewHideEmptyTabButtons As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuViewRefreshIcons As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSettings As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSettingsHotkey As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSettingsOptions As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuHelp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuHelpCheckfornewversion As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuHelpLicense As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmsTabRename As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmsTabSortByName As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmsTabSortByTarget As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents scMain As System.Windows.Forms.SplitContainer
    Friend WithEvents FavoritesBar1 As MadAppLauncher.FavoritesBar
    Friend WithEvents tbcMain As MadAppLauncher.MTabControl
    Friend WithEvents cmsTab As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tmrDnDTab As System.Windows.Forms.Timer

End Class
