<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FavoritesButton
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Me.components = New System.ComponentModel.Container()
        Me.btnKey = New System.Windows.Forms.Button()
        Me.cmsKey = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.cmsKeyOpenfilelocation = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmsKeySeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.cmsKeyEdit = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmsKeyCut = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmsKeyCopy = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmsKeyPaste = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmsKeyDelete = New System.Windows.Forms.ToolStripMenuItem()
        Me.lblKey = New System.Windows.Forms.Label()
        Me.ttButton = New System.Windows.Forms.ToolTip(Me.components)
        Me.cmsKey.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnKey
        '
        Me.btnKey.AllowDrop = True
        Me.btnKey.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnKey.Location = New System.Drawing.Point(0, 0)
        Me.btnKey.Name = "btnKey"
        Me.btnKey.Size = New System.Drawing.Size(150, 150)
        Me.btnKey.TabIndex = 0
        Me.btnKey.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'cmsKey
        '
        Me.cmsKey.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmsKeyOpenfilelocation, Me.cmsKeySeparator, Me.cmsKeyEdit, Me.ToolStripSeparator1, Me.cmsKeyCut, Me.cmsKeyCopy, Me.cmsKeyPaste, Me.cmsKeyDelete})
        Me.cmsKey.Name = "cmsKey"
        Me.cmsKey.Size = New System.Drawing.Size(169, 148)
        '
        'cmsKeyOpenfilelocation
        '
        Me.cmsKeyOpenfilelocation.Name = "cmsKeyOpenfilelocation"
        Me.cmsKeyOpenfilelocation.Size = New System.Drawing.Size(168, 22)
        Me.cmsKeyOpenfilelocation.Text = "打开文件位置"
        '
        'cmsKeySeparator
        '
        Me.cmsKeySeparator.Name = "cmsKeySeparator"
        Me.cmsKeySeparator.Size = New System.Drawing.Size(165, 6)
        '
        'cmsKeyEdit
        '
        Me.cmsKeyEdit.Name = "cmsKeyEdit"
        Me.cmsKeyEdit.Size = New System.Drawing.Size(168, 22)
        Me.cmsKeyEdit.Text = "编辑"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(165, 6)
        '
        'cmsKeyCut
        '
        Me.cmsKeyCut.Name = "cmsKeyCut"
        Me.cmsKeyCut.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.X), System.Windows.Forms.Keys)
        Me.cmsKeyCut.Size = New System.Drawing.Size(168, 22)
        Me.cmsKeyCut.Text = "剪切"
        '
        'cmsKeyCopy
        '
        Me.cmsKeyCopy.Name = "cmsKeyCopy"
        Me.cmsKeyCopy.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
        Me.cmsKeyCopy.Size = New System.Drawing.Size(168, 22)
        Me.cmsKeyCopy.Text = "复制"
        '
        'cmsKeyPaste
        '
        Me.cmsKeyPaste.Name = "cmsKeyPaste"
        Me.cmsKeyPaste.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.V), System.Windows.Forms.Keys)
        Me.cmsKeyPaste.Size = New System.Drawing.Size(168, 22)
        Me.cmsKeyPaste.Text = "粘贴"
        '
        'cmsKeyDelete
        '
        Me.cmsKeyDelete.Name = "cmsKeyDelete"
        Me.cmsKeyDelete.Size = New System.Drawing.Size(168, 22)
        Me.cmsKeyDelete.Text = "删除"
        '
        'lblKey
        '
        Me.lblKey.AutoSize = True
        Me.lblKey.Location = New System.Drawing.Point(4, 4)
        Me.lblKey.Name = "lblKey"
        Me.lblKey.Size = New System.Drawing.Size(13, 13)
        Me.lblKey.TabIndex = 1
        Me.lblKey.Text = "F"
        Me.lblKey.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'ttButton
        '
        Me.ttButton.UseAnimation = False
        Me.ttButton.UseFading = False
        '
        'FavoritesButton
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ContextMenuStrip = Me.cmsKey
        Me.Controls.Add(Me.lblKey)
        Me.Controls.Add(Me.btnKey)
        Me.Margin = New System.Windows.Forms.Padding(0)
        Me.Name = "FavoritesButton"
        Me.cmsKey.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnKey As System.Windows.Forms.Button
    Friend WithEvents lblKey As System.Windows.Forms.Label
    Friend WithEvents cmsKey As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents cmsKeyEdit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmsKeyDelete As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmsKeyOpenfilelocation As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmsKeySeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ttButton As System.Windows.Forms.ToolTip
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmsKeyCut As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmsKeyCopy As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmsKeyPaste As System.Windows.Forms.ToolStripMenuItem

End Class
