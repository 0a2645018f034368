''' <summary>
''' Edits the game-over page of a menu layout: a background image plus one draggable HUD picture,
''' with each choice stored in shared fields on FormMain. Painting draws a 20-pixel grid when
''' FormMain's grid option is on and, if snapping is also on, aligns HUD-tagged controls to that
''' grid. Dragging the HUD records its centre as a whole percentage of the form's size. Menu items
''' choose the background, music and HUD files, toggle music and HUD visibility, and revert the page
''' by calling FormMain.LoadGameOver.
''' </summary>
Public Class FormGameOver
    ''' <summary>
    ''' Offset from the cursor to the dragged control's top-left corner, taken at mouse-down so the
    ''' control keeps its grip point instead of jumping under the cursor.
    ''' </summary>
    Dim hDiff As Integer
    Dim vDiff As Integer

    Private Sub Page_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Double buffering cuts flicker, since the drag loop moves the HUD and forces repaints
        ' many times a second.
        Me.DoubleBuffered = True
        Me.BackgroundImageLayout = ImageLayout.Stretch
    End Sub

    Private Sub Page_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        If FormMain.showGrid = True Then
            ControlPaint.DrawGrid(e.Graphics, e.ClipRectangle, New Size(20, 20), Color.Black)
        End If

        'snap to grid
        If FormMain.showGrid = True Then If FormMain.snap2Grid = True Then SnapGrid()
    End Sub

    Private Sub Page_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.MouseEnter
        ' Focus moves to this page while the mouse is over it and goes back to FormMain when the
        ' mouse leaves.
        Me.Focus()
        FormMain.LabelStatus.Text = "Page=gameover"
    End Sub

    Private Sub Menu_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonGameOver.MouseEnter
        Me.Focus()
    End Sub

    Private Sub Page_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.MouseLeave
        FormMain.Focus()
    End Sub

    ''' <summary>
    ''' Left and Top round to the nearest multiple of 20, because VB rounds the Double from "/" when
    ''' storing it in an Integer (Left 47 gives 2.35, then 2, then 40). Width and Height round up,
    ''' so 45 becomes 60 and a control never shrinks. Controls without the "HUD" tag stay where they
    ''' are.
    ''' </summary>
    Private Sub SnapGrid() 'controls jump within 20x20 pixel boxes
        Dim c As Control
        For Each c In Me.Controls
            If c.Tag = "HUD" Then
                Dim lft As Integer = c.Left / 20
                Dim t As Integer = c.Top / 20
                c.Left = lft * 20
                c.Width = Math.Ceiling(c.Width / 20) * 20
                c.Top = t * 20
                c.Height = Math.Ceiling(c.Height / 20) * 20
            End If
        Next
    End Sub

    Private Sub HUD_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBoxGameOver.MouseDown
        Application.DoEvents()
        ' MousePosition is in screen coordinates while Left and Top are form coordinates, and the
        ' difference cancels out when the same offset is subtracted in the loop.
        hDiff = Control.MousePosition.X - sender.left
        vDiff = Control.MousePosition.Y - sender.top
        ' The drag runs as a polling loop until the left button is released; DoEvents keeps the
        ' form painting and processing input in the meantime.
        Do While sender.MouseButtons = MouseButtons.Left
            Application.DoEvents()
            sender.cursor = Cursors.Cross
            sender.Location = New Point(Control.MousePosition.X - hDiff, Control.MousePosition.Y - vDiff)
            ' The clamps keep the whole control inside the form.
            If sender.left < 0 Then sender.left = 0
            If sender.left > Me.Width - sender.width Then sender.left = Me.Width - sender.width
            If sender.top > Me.Height - sender.height Then sender.top = Me.Height - sender.height
            If sender.top < 0 Then sender.top = 0
            ' The centre is shown as a percentage of the form: Left 100, Width 200 on an 800-pixel
            ' form gives (100 + 100) / 800 * 100 = 25.
            FormMain.LabelStatus.Text = "HUD=" & Mid(sender.name, 11) & ": " & Int((sender.left + (sender.width / 2)) / Me.Width * 100) & " x " & Int((sender.top + (sender.height / 2)) / Me.Height * 100)
        Loop
        ' The position is saved to FormMain only once, after the button is released.
        FormMain.gameovergameoverHUDx = Int((sender.left + (sender.width / 2)) / Me.Width * 100)
        FormMain.gameovergameoverHUDy = Int((sender.top + (sender.height / 2)) / Me.Height * 100)
        sender.refresh()
        sender.cursor = Cursors.Default
    End Sub

    Private Sub HUD_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBoxGameOver.MouseEnter
        FormMain.LabelStatus.Text = "HUD=" & Mid(sender.name, 11) & ": " & Int((sender.left + (sender.width / 2)) / Me.Width * 100) & " x " & Int((sender.top + (sender.height / 2)) / Me.Height * 100)
    End Sub

    Private Sub MenuGameOverBackground_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuGameOverBackground.Click
        With OpenFileDialog
            .Title = "Select a new page background image..."
            .Filter = "Image files|*.png"
        End With
        Try
            If OpenFileDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
                Dim imagethere As Bitmap
                imagethere = New Bitmap(OpenFileDialog.FileName)
                ' A wrong size only triggers a warning; the image is still used afterwards.
                If imagethere.Width <> 1280 Or imagethere.Height <> 720 Then
                    MsgBox("The image you selected is not the default background size for FPS Creator. To avoid image stretching and distortion, you should use an HD image of 1280px x 720px.", , "Image Warning!")
                End If
                ' The probe bitmap is disposed right away so it does not keep the file open.
                imagethere.Dispose()
                Me.BackgroundImage = Image.FromFile(OpenFileDialog.FileName)
                FormMain.gameoverbackground = OpenFileDialog.FileName
            End If
        Catch ex As Exception
            ' If loading fails, both the old background and the saved path stay as they were.
            MsgBox("there was an unknown problem with the image file you selected. Menu Tools cannot use the file.", , "File Error")
        End Try
    End Sub

    Private Sub MenuGameOverMusic_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuGameOverMusic.Click
        ' The click toggles the check itself: Mono's CheckOnClick does not reach an item that
        ' has a drop-down.
        MenuGameOverMusic.Checked = Not MenuGameOverMusic.Checked
        ' Choosing a music file is allowed only while music is switched on.
        MenuGameOverMusicSelect.Enabled = MenuGameOverMusic.Checked
        FormMain.gameovermusicplay = MenuGameOverMusic.Checked
    End Sub

    Private Sub MenuGameOverMusicSelect_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuGameOverMusicSelect.Click
        With OpenFileDialog
            .Title = "Select a new page music file..."
            .Filter = "Music files|*.wav"
        End With
        Try
            If OpenFileDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
                FormMain.gameovermusic = OpenFileDialog.FileName
                ' A newly chosen file plays straight away as a preview when FormMain's music
                ' playback is on.
                If FormMain.playMusic = True Then My.Computer.Audio.Play(FormMain.gameovermusic, AudioPlayMode.Background)
            End If
        Catch ex As Exception
            MsgBox("there was an unknown problem with the sound file you selected. Menu Tools cannot use the file.", , "File Error")
        End Try
    End Sub

    Private Sub MenuGameOverGameOver_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuGameOverGameOver.Click
        MenuGameOverGameOver.Checked = Not MenuGameOverGameOver.Checked
        Me.PictureBoxGameOver.Visible = MenuGameOverGameOver.Checked
        MenuGameOverGameOverSelect.Enabled = MenuGameOverGameOver.Checked
        FormMain.gameovergameovershow = MenuGameOverGameOver.Checked
    End Sub

    Private Sub MenuGameOverGameOverSelect_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuGameOverGameOverSelect.Click
        With OpenFileDialog
            .Title = "Select a new HUD image..."
            .Filter = "Image files|*.png"
        End With
        Try
            If OpenFileDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' The old image is disposed only after the new one has loaded, so a failed load
                ' leaves the current HUD image in place.
                Dim oldHUD As Image = Me.PictureBoxGameOver.Image
                Me.PictureBoxGameOver.Image = Image.FromFile(OpenFileDialog.FileName)
                If oldHUD IsNot Nothing Then oldHUD.Dispose()
                ' The picture box is resized to the image's own pixel size.
                Me.PictureBoxGameOver.Size = Me.PictureBoxGameOver.Image.Size
                FormMain.gameovergameoverHUD = OpenFileDialog.FileName
            End If
        Catch ex As Exception
            MsgBox("there was an unknown problem with the image file you selected. Menu Tools cannot use the file.", , "File Error")
        End Try
    End Sub

    Private Sub MenuGameOverRevert_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuGameOverRevert.Click
        MenuGameOverGameOver.CheckState = CheckState.Checked
        ' Snapping is switched off before reloading, so the next paint does not move the reloaded
        ' HUD position onto the grid.
        FormMain.ButtonSnap2Grid.CheckState = CheckState.Unchecked
        FormMain.snap2Grid = False

        FormMain.LoadGameOver()
    End Sub
End Class
