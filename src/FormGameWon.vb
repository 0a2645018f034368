''' <summary>
''' Editor page for the game-won screen: it lets the user drag the HUD picture box, pick a
''' background image, music file and HUD image, and toggle the music and the HUD. Each choice is
''' written straight into shared fields on FormMain, and FormMain's status label reports the page
''' and the HUD position. A HUD position is stored as the percentage of the page's width and height
''' at which the control's centre sits. Painting draws a 20-pixel grid and snaps controls tagged
''' "HUD" when FormMain's grid and snap flags are on. Revert clears the snap flag before asking
''' FormMain to reload the page.
''' </summary>
Public Class FormGameWon
    Private Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Double buffering limits flicker while the drag loop moves the HUD and forces repeated
        ' repaints.
        Me.DoubleBuffered = True
        Me.BackgroundImageLayout = ImageLayout.Stretch
    End Sub
    Private Sub Page_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        If FormMain.showGrid Then ControlPaint.DrawGrid(e.Graphics, e.ClipRectangle, New Size(20, 20), Color.Black)
        ' Snapping runs on every paint while both flags are set, so a control is re-snapped
        ' whenever the page repaints, including after a drag.
        If FormMain.showGrid Then If FormMain.snap2Grid Then SnapGrid()
    End Sub
    Private Sub Page_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.MouseEnter
        Me.Focus()
        FormMain.LabelStatus.Text = "Page=gamewon"
    End Sub
    Private Sub Menu_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonGameWon.MouseEnter
        Me.Focus()
    End Sub
    Private Sub Page_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.MouseLeave
        FormMain.Focus()
    End Sub

    ''' <summary>
    ''' Left and Top round to the nearest multiple of 20, because converting a Double to Integer
    ''' rounds, and ties go to the even number. Width and Height always round up. For example, Left
    ''' 35 gives 1.75, then 2, then 40, and Width 45 gives 3, then 60.
    ''' </summary>
    Private Sub SnapGrid()
        For Each s As Control In Me.Controls
            If s.Tag = "HUD" Then
                Dim curleft As Integer = s.Left / 20
                Dim curtop As Integer = s.Top / 20

                s.Left = curleft * 20
                s.Width = Math.Ceiling(s.Width / 20) * 20

                s.Top = curtop * 20
                s.Height = Math.Ceiling(s.Height / 20) * 20
            End If
        Next
    End Sub
    ''' <summary>
    ''' These hold the offset between the cursor and the control's corner at mouse-down. Reapplying
    ''' it keeps the control from jumping under the cursor when the drag starts.
    ''' </summary>
    Private hDiff As Integer
    Private vDiff As Integer

    Private Sub HUD_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBoxGameComplete.MouseDown
        Application.DoEvents()
        Me.hDiff = Control.MousePosition.X - sender.left
        Me.vDiff = Control.MousePosition.Y - sender.top
        ' The drag polls the button state in a DoEvents loop instead of using MouseMove events.
        ' The loop ends as soon as the left button is released.
        While sender.MouseButtons = MouseButtons.Left
            Application.DoEvents()
            sender.cursor = Cursors.Cross
            sender.Location = New Point(Control.MousePosition.X - Me.hDiff, Control.MousePosition.Y - Me.vDiff)
            ' The clamps keep the control wholly inside the form's Width and Height after each
            ' move.
            If sender.left < 0 Then sender.left = 0
            If sender.left > Me.Width - sender.width Then sender.left = Me.Width - sender.width
            If sender.top > Me.Height - sender.height Then sender.top = Me.Height - sender.height
            If sender.top < 0 Then sender.top = 0
            ' Mid from position 11 drops the 10-character "PictureBox" prefix, so
            ' PictureBoxGameComplete is shown as GameComplete.
            FormMain.LabelStatus.Text = "HUD=" & Mid(sender.name, 11) & ": " & Int((sender.left + (sender.width / 2)) / Me.Width * 100) & " x " & Int((sender.top + (sender.height / 2)) / Me.Height * 100)
        End While
        ' For example, a form 1280 wide with the HUD at Left 600 and Width 80 puts the centre at
        ' 640, which stores 50.
        FormMain.gamewongamecompleteHUDx = Int((sender.left + (sender.width / 2)) / Me.Width * 100)
        FormMain.gamewongamecompleteHUDy = Int((sender.top + (sender.height / 2)) / Me.Height * 100)
        sender.refresh()
        sender.cursor = Cursors.Default
    End Sub
    Private Sub HUD_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBoxGameComplete.MouseEnter
        FormMain.LabelStatus.Text = "HUD=" & Mid(sender.name, 11) & ": " & Int((sender.left + (sender.width / 2)) / Me.Width * 100) & " x " & Int((sender.top + (sender.height / 2)) / Me.Height * 100)
    End Sub

    Private Sub MenuGameWonBackground_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuGameWonBackground.Click
        With OpenFileDialog
            .Title = "Select a new page background image..."
            .Filter = "Image files|*.png"
        End With
        Try
            If OpenFileDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
                Dim imgTest As New Bitmap(OpenFileDialog.FileName)
                ' A size other than 1280×720 only triggers a warning; the image is still applied
                ' below.
                If (imgTest.Width <> 1280) Or (imgTest.Height <> 720) Then
                    MsgBox("The image you selected is not the default background size for FPS Creator. To avoid image stretching and distortion, you should use an HD image of 1280px x 720px.", MsgBoxStyle.OkOnly, "Image Warning!")
                End If
                ' The test bitmap is released before the image is loaded for real.
                imgTest.Dispose()
                Me.BackgroundImage = Image.FromFile(OpenFileDialog.FileName)
                FormMain.gamewonbackground = OpenFileDialog.FileName
            End If
        Catch ex As Exception
            MsgBox("there was an unknown problem with the image file you selected. Menu Tools cannot use the file.", MsgBoxStyle.OkOnly, "File Error")
        End Try
    End Sub
    Private Sub MenuGameWonMusic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuGameWonMusic.Click
        ' The click toggles the check itself: Mono's CheckOnClick does not reach an item that
        ' has a drop-down.
        MenuGameWonMusic.Checked = Not MenuGameWonMusic.Checked
        ' The music file can only be chosen while music is switched on.
        MenuGameWonMusicSelect.Enabled = MenuGameWonMusic.Checked
        FormMain.gamewonmusicplay = MenuGameWonMusic.Checked
    End Sub
    Private Sub MenuGameWonMusicSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuGameWonMusicSelect.Click
        With OpenFileDialog
            .Title = "Select a new page music file..."
            .Filter = "Music files|*.wav"
        End With
        Try
            If OpenFileDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
                FormMain.gamewonmusic = OpenFileDialog.FileName
                ' The chosen file is previewed at once in the background, but only when FormMain's
                ' playMusic is on.
                If FormMain.playMusic = True Then My.Computer.Audio.Play(FormMain.gamewonmusic, AudioPlayMode.Background)
            End If
        Catch ex As Exception
            MsgBox("there was an unknown problem with the sound file you selected. Menu Tools cannot use the file.", MsgBoxStyle.OkOnly, "File Error")
        End Try
    End Sub
    Private Sub MenuGameWonGameComplete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuGameWonGameComplete.Click
        MenuGameWonGameComplete.Checked = Not MenuGameWonGameComplete.Checked
        PictureBoxGameComplete.Visible = MenuGameWonGameComplete.Checked
        MenuGameWonGameCompleteSelect.Enabled = MenuGameWonGameComplete.Checked
        FormMain.gamewongamecompleteshow = MenuGameWonGameComplete.Checked
    End Sub
    Private Sub MenuGameWonGameCompleteSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuGameWonGameCompleteSelect.Click
        With OpenFileDialog
            .Title = "Select a new HUD image..."
            .Filter = "Image files|*.png"
        End With
        Try
            If OpenFileDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' The old HUD image is disposed only after the new file loads. If FromFile throws,
                ' the previous image stays in place and the error message is shown.
                Dim oldHUD As Image = PictureBoxGameComplete.Image
                PictureBoxGameComplete.Image = Image.FromFile(OpenFileDialog.FileName)
                If oldHUD IsNot Nothing Then oldHUD.Dispose()
                ' The picture box is resized to the image's natural size, which changes the centre
                ' used for the stored percentages.
                PictureBoxGameComplete.Size = PictureBoxGameComplete.Image.Size
                FormMain.gamewongamecompleteHUD = OpenFileDialog.FileName
            End If
        Catch ex As Exception
            MsgBox("there was an unknown problem with the image file you selected. Menu Tools cannot use the file.", MsgBoxStyle.OkOnly, "File Error")
        End Try
    End Sub
    Private Sub MenuGameWonRevert_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuGameWonRevert.Click
        ' Snapping is switched off before LoadGameWon runs, so later repaints do not resize or
        ' move the reloaded controls.
        MenuGameWonGameComplete.CheckState = CheckState.Checked
        FormMain.ButtonSnap2Grid.CheckState = CheckState.Unchecked
        FormMain.snap2Grid = False
        FormMain.LoadGameWon()
    End Sub
End Class
