<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormMain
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
        Me.ToolStripMain = New System.Windows.Forms.ToolStrip()
        Me.ButtonShowGrid = New System.Windows.Forms.ToolStripButton()
        Me.ButtonSnap2Grid = New System.Windows.Forms.ToolStripButton()
        Me.ButtonPlayMusic = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ButtonGameOver = New System.Windows.Forms.ToolStripButton()
        Me.ButtonGameWon = New System.Windows.Forms.ToolStripButton()
        Me.StatusStripMain = New System.Windows.Forms.StatusStrip()
        Me.LabelStatus = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripMain.SuspendLayout()
        Me.StatusStripMain.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStripMain
        '
        Me.ToolStripMain.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStripMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ButtonShowGrid, Me.ButtonSnap2Grid, Me.ButtonPlayMusic, Me.ToolStripSeparator1, Me.ButtonGameOver, Me.ButtonGameWon})
        Me.ToolStripMain.Location = New System.Drawing.Point(0, 0)
        Me.ToolStripMain.Name = "ToolStripMain"
        Me.ToolStripMain.Size = New System.Drawing.Size(520, 25)
        Me.ToolStripMain.TabIndex = 0
        '
        'ButtonShowGrid
        '
        Me.ButtonShowGrid.CheckOnClick = True
        Me.ButtonShowGrid.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ButtonShowGrid.Name = "ButtonShowGrid"
        Me.ButtonShowGrid.Text = "Show grid"
        '
        'ButtonSnap2Grid
        '
        Me.ButtonSnap2Grid.CheckOnClick = True
        Me.ButtonSnap2Grid.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ButtonSnap2Grid.Name = "ButtonSnap2Grid"
        Me.ButtonSnap2Grid.Text = "Snap to grid"
        '
        'ButtonPlayMusic
        '
        Me.ButtonPlayMusic.CheckOnClick = True
        Me.ButtonPlayMusic.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ButtonPlayMusic.Name = "ButtonPlayMusic"
        Me.ButtonPlayMusic.Text = "Play music"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        '
        'ButtonGameOver
        '
        Me.ButtonGameOver.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ButtonGameOver.Name = "ButtonGameOver"
        Me.ButtonGameOver.Text = "Game Over"
        '
        'ButtonGameWon
        '
        Me.ButtonGameWon.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ButtonGameWon.Name = "ButtonGameWon"
        Me.ButtonGameWon.Text = "Game Won"
        '
        'StatusStripMain
        '
        Me.StatusStripMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LabelStatus})
        Me.StatusStripMain.Location = New System.Drawing.Point(0, 28)
        Me.StatusStripMain.Name = "StatusStripMain"
        Me.StatusStripMain.Size = New System.Drawing.Size(520, 22)
        Me.StatusStripMain.TabIndex = 1
        '
        'LabelStatus
        '
        Me.LabelStatus.Name = "LabelStatus"
        Me.LabelStatus.Text = "Ready"
        '
        'FormMain
        '
        Me.ClientSize = New System.Drawing.Size(520, 50)
        Me.Controls.Add(Me.StatusStripMain)
        Me.Controls.Add(Me.ToolStripMain)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "FormMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Location = New System.Drawing.Point(0, 0)
        Me.Text = "Menu Tools"
        Me.ToolStripMain.ResumeLayout(False)
        Me.ToolStripMain.PerformLayout()
        Me.StatusStripMain.ResumeLayout(False)
        Me.StatusStripMain.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolStripMain As System.Windows.Forms.ToolStrip
    Friend WithEvents ButtonShowGrid As System.Windows.Forms.ToolStripButton
    Friend WithEvents ButtonSnap2Grid As System.Windows.Forms.ToolStripButton
    Friend WithEvents ButtonPlayMusic As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ButtonGameOver As System.Windows.Forms.ToolStripButton
    Friend WithEvents ButtonGameWon As System.Windows.Forms.ToolStripButton
    Friend WithEvents StatusStripMain As System.Windows.Forms.StatusStrip
    Friend WithEvents LabelStatus As System.Windows.Forms.ToolStripStatusLabel
End Class
