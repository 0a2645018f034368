<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormGameOver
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormGameOver))
        Me.PictureBoxGameOver = New System.Windows.Forms.PictureBox()
        Me.ToolStripGameOver = New System.Windows.Forms.ToolStrip()
        Me.ButtonGameOver = New System.Windows.Forms.ToolStripDropDownButton()
        Me.MenuGameOverBackground = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuGameOverMusic = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuGameOverGameOver = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuGameOverGameOverSelect = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuGameOverRevert = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenFileDialog = New System.Windows.Forms.OpenFileDialog()
        Me.MenuGameOverMusicSelect = New System.Windows.Forms.ToolStripMenuItem()
        CType(Me.PictureBoxGameOver, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStripGameOver.SuspendLayout()
        Me.SuspendLayout()
        '
        'PictureBoxGameOver
        '
        Me.PictureBoxGameOver.BackColor = System.Drawing.Color.Transparent
        Me.PictureBoxGameOver.Location = New System.Drawing.Point(12, 12)
        Me.PictureBoxGameOver.Name = "PictureBoxGameOver"
        Me.PictureBoxGameOver.Size = New System.Drawing.Size(20, 20)
        Me.PictureBoxGameOver.TabIndex = 11
        Me.PictureBoxGameOver.TabStop = False
        Me.PictureBoxGameOver.Tag = "HUD"
        '
        'ToolStripGameOver
        '
        Me.ToolStripGameOver.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ToolStripGameOver.BackColor = System.Drawing.SystemColors.Control
        Me.ToolStripGameOver.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStripGameOver.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStripGameOver.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ButtonGameOver})
        Me.ToolStripGameOver.Location = New System.Drawing.Point(1158, 7)
        Me.ToolStripGameOver.Name = "ToolStripGameOver"
        Me.ToolStripGameOver.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStripGameOver.Size = New System.Drawing.Size(113, 25)
        Me.ToolStripGameOver.TabIndex = 16
        Me.ToolStripGameOver.Text = "Game Over"
        '
        'ButtonGameOver
        '
        Me.ButtonGameOver.BackColor = System.Drawing.SystemColors.Control
        Me.ButtonGameOver.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ButtonGameOver.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuGameOverBackground, Me.MenuGameOverMusic, Me.ToolStripSeparator1, Me.MenuGameOverGameOver, Me.ToolStripSeparator2, Me.MenuGameOverRevert})
        Me.ButtonGameOver.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ButtonGameOver.Image = CType(resources.GetObject("ButtonGameOver.Image"), System.Drawing.Image)
        Me.ButtonGameOver.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ButtonGameOver.Name = "ButtonGameOver"
        Me.ButtonGameOver.Size = New System.Drawing.Size(79, 22)
        Me.ButtonGameOver.Text = "Game Over"
        Me.ButtonGameOver.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButtonGameOver.ToolTipText = "Game Over menu"
        '
        'MenuGameOverBackground
        '
        Me.MenuGameOverBackground.Name = "MenuGameOverBackground"
        Me.MenuGameOverBackground.Size = New System.Drawing.Size(152, 22)
        Me.MenuGameOverBackground.Text = "Background"
        '
        'MenuGameOverMusic
        '
        Me.MenuGameOverMusic.Checked = True
        Me.MenuGameOverMusic.CheckState = System.Windows.Forms.CheckState.Checked
        Me.MenuGameOverMusic.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuGameOverMusicSelect})
        Me.MenuGameOverMusic.Name = "MenuGameOverMusic"
        Me.MenuGameOverMusic.Size = New System.Drawing.Size(152, 22)
        Me.MenuGameOverMusic.Text = "Music"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(149, 6)
        '
        'MenuGameOverGameOver
        '
        Me.MenuGameOverGameOver.Checked = True
        Me.MenuGameOverGameOver.CheckState = System.Windows.Forms.CheckState.Checked
        Me.MenuGameOverGameOver.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuGameOverGameOverSelect})
        Me.MenuGameOverGameOver.Name = "MenuGameOverGameOver"
        Me.MenuGameOverGameOver.Size = New System.Drawing.Size(152, 22)
        Me.MenuGameOverGameOver.Text = "Game Over"
        '
        'MenuGameOverGameOverSelect
        '
        Me.MenuGameOverGameOverSelect.Name = "MenuGameOverGameOverSelect"
        Me.MenuGameOverGameOverSelect.Size = New System.Drawing.Size(141, 22)
        Me.MenuGameOverGameOverSelect.Text = "Select image"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(149, 6)
        '
        'MenuGameOverRevert
        '
        Me.MenuGameOverRevert.Name = "MenuGameOverRevert"
        Me.MenuGameOverRevert.Size = New System.Drawing.Size(152, 22)
        Me.MenuGameOverRevert.Text = "Revert"
        '
        'MenuGameOverMusicSelect
        '
        Me.MenuGameOverMusicSelect.Name = "MenuGameOverMusicSelect"
        Me.MenuGameOverMusicSelect.Size = New System.Drawing.Size(152, 22)
        Me.MenuGameOverMusicSelect.Text = "Select"
        '
        'FormGameOver
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.Black
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(1280, 720)
        Me.Controls.Add(Me.ToolStripGameOver)
        Me.Controls.Add(Me.PictureBoxGameOver)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "FormGameOver"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "gameover"
        CType(Me.PictureBoxGameOver, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStripGameOver.ResumeLayout(False)
        Me.ToolStripGameOver.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PictureBoxGameOver As System.Windows.Forms.PictureBox
    Friend WithEvents ToolStripGameOver As System.Windows.Forms.ToolStrip
    Friend WithEvents ButtonGameOver As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents MenuGameOverBackground As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuGameOverMusic As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuGameOverGameOver As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuGameOverRevert As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuGameOverGameOverSelect As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenFileDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents MenuGameOverMusicSelect As System.Windows.Forms.ToolStripMenuItem
End Class
