<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormGameWon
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormGameWon))
        Me.PictureBoxGameComplete = New System.Windows.Forms.PictureBox()
        Me.ToolStripGameWon = New System.Windows.Forms.ToolStrip()
        Me.ButtonGameWon = New System.Windows.Forms.ToolStripDropDownButton()
        Me.MenuGameWonBackground = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuGameWonMusic = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuGameWonGameComplete = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuGameWonGameCompleteSelect = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuGameWonRevert = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenFileDialog = New System.Windows.Forms.OpenFileDialog()
        Me.MenuGameWonMusicSelect = New System.Windows.Forms.ToolStripMenuItem()
        CType(Me.PictureBoxGameComplete, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStripGameWon.SuspendLayout()
        Me.SuspendLayout()
        '
        'PictureBoxGameComplete
        '
        Me.PictureBoxGameComplete.BackColor = System.Drawing.Color.Transparent
        Me.PictureBoxGameComplete.Location = New System.Drawing.Point(12, 12)
        Me.PictureBoxGameComplete.Name = "PictureBoxGameComplete"
        Me.PictureBoxGameComplete.Size = New System.Drawing.Size(20, 20)
        Me.PictureBoxGameComplete.TabIndex = 11
        Me.PictureBoxGameComplete.TabStop = False
        Me.PictureBoxGameComplete.Tag = "HUD"
        '
        'ToolStripGameWon
        '
        Me.ToolStripGameWon.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ToolStripGameWon.BackColor = System.Drawing.SystemColors.Control
        Me.ToolStripGameWon.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStripGameWon.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStripGameWon.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ButtonGameWon})
        Me.ToolStripGameWon.Location = New System.Drawing.Point(1158, 7)
        Me.ToolStripGameWon.Name = "ToolStripGameWon"
        Me.ToolStripGameWon.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStripGameWon.Size = New System.Drawing.Size(113, 25)
        Me.ToolStripGameWon.TabIndex = 16
        Me.ToolStripGameWon.Text = "ToolStrip1"
        '
        'ButtonGameWon
        '
        Me.ButtonGameWon.BackColor = System.Drawing.SystemColors.Control
        Me.ButtonGameWon.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ButtonGameWon.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuGameWonBackground, Me.MenuGameWonMusic, Me.ToolStripSeparator1, Me.MenuGameWonGameComplete, Me.ToolStripSeparator2, Me.MenuGameWonRevert})
        Me.ButtonGameWon.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ButtonGameWon.Image = CType(resources.GetObject("ButtonGameWon.Image"), System.Drawing.Image)
        Me.ButtonGameWon.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ButtonGameWon.Name = "ButtonGameWon"
        Me.ButtonGameWon.Size = New System.Drawing.Size(79, 22)
        Me.ButtonGameWon.Text = "Game Won"
        Me.ButtonGameWon.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ButtonGameWon.ToolTipText = "Game Won menu"
        '
        'MenuGameWonBackground
        '
        Me.MenuGameWonBackground.Name = "MenuGameWonBackground"
        Me.MenuGameWonBackground.Size = New System.Drawing.Size(160, 22)
        Me.MenuGameWonBackground.Text = "Background"
        '
        'MenuGameWonMusic
        '
        Me.MenuGameWonMusic.Checked = True
        Me.MenuGameWonMusic.CheckState = System.Windows.Forms.CheckState.Checked
        Me.MenuGameWonMusic.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuGameWonMusicSelect})
        Me.MenuGameWonMusic.Name = "MenuGameWonMusic"
        Me.MenuGameWonMusic.Size = New System.Drawing.Size(160, 22)
        Me.MenuGameWonMusic.Text = "Music"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(157, 6)
        '
        'MenuGameWonGameComplete
        '
        Me.MenuGameWonGameComplete.Checked = True
        Me.MenuGameWonGameComplete.CheckState = System.Windows.Forms.CheckState.Checked
        Me.MenuGameWonGameComplete.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuGameWonGameCompleteSelect})
        Me.MenuGameWonGameComplete.Name = "MenuGameWonGameComplete"
        Me.MenuGameWonGameComplete.Size = New System.Drawing.Size(160, 22)
        Me.MenuGameWonGameComplete.Text = "Game Complete"
        '
        'MenuGameWonGameCompleteSelect
        '
        Me.MenuGameWonGameCompleteSelect.Name = "MenuGameWonGameCompleteSelect"
        Me.MenuGameWonGameCompleteSelect.Size = New System.Drawing.Size(141, 22)
        Me.MenuGameWonGameCompleteSelect.Text = "Select image"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(157, 6)
        '
        'MenuGameWonRevert
        '
        Me.MenuGameWonRevert.Name = "MenuGameWonRevert"
        Me.MenuGameWonRevert.Size = New System.Drawing.Size(160, 22)
        Me.MenuGameWonRevert.Text = "Revert"
        '
        'MenuGameWonMusicSelect
        '
        Me.MenuGameWonMusicSelect.Name = "MenuGameWonMusicSelect"
        Me.MenuGameWonMusicSelect.Size = New System.Drawing.Size(152, 22)
        Me.MenuGameWonMusicSelect.Text = "Select"
        '
        'FormGameWon
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.Black
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(1280, 720)
        Me.Controls.Add(Me.ToolStripGameWon)
        Me.Controls.Add(Me.PictureBoxGameComplete)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "FormGameWon"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "gamewon"
        CType(Me.PictureBoxGameComplete, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStripGameWon.ResumeLayout(False)
        Me.ToolStripGameWon.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PictureBoxGameComplete As System.Windows.Forms.PictureBox
    Friend WithEvents ToolStripGameWon As System.Windows.Forms.ToolStrip
    Friend WithEvents ButtonGameWon As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents MenuGameWonBackground As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuGameWonMusic As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuGameWonGameComplete As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuGameWonRevert As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuGameWonGameCompleteSelect As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenFileDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents MenuGameWonMusicSelect As System.Windows.Forms.ToolStripMenuItem
End Class
