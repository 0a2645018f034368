''' <summary>
''' Holds the editor's grid and music flags and each page's kept settings as public fields that the
''' page forms read. At load, each page's settings are reset to files in the Default folder beside
''' the program, mirrored onto that page's menu items and HUD box, and passed to LoadPage, which
''' sets the images, places the HUD by its kept centre and shows the page. The toolbar buttons only
''' copy their checked state into fields and repaint or raise the page windows.
''' </summary>
Public Class FormMain
    Public showGrid As Boolean
    Public snap2Grid As Boolean
    Public playMusic As Boolean

    ' The pages' kept settings, set by each page's menu and HUD drag.
    Public gameoverbackground As String
    Public gameovermusic As String
    Public gameovermusicplay As Boolean
    Public gameovergameovershow As Boolean
    Public gameovergameoverHUD As String
    ''' <summary>
    ''' These are percent of the page's width and height at which the HUD image's centre sits, not
    ''' pixels, so 50 and 50 centre it.
    ''' </summary>
    Public gameovergameoverHUDx As Integer
    Public gameovergameoverHUDy As Integer

    Public gamewonbackground As String
    Public gamewonmusic As String
    Public gamewonmusicplay As Boolean
    Public gamewongamecompleteshow As Boolean
    Public gamewongamecompleteHUD As String
    Public gamewongamecompleteHUDx As Integer
    Public gamewongamecompleteHUDy As Integer

    Private Sub FormMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Each loader shows its page, so both page windows open at startup, game-over first.
        LoadGameOver()
        LoadGameWon()
    End Sub

    Private Sub ButtonGrid_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonShowGrid.Click, ButtonSnap2Grid.Click
        ' Both flags are read again on either click, so each always equals its own button's
        ' checked state.
        showGrid = ButtonShowGrid.Checked
        snap2Grid = ButtonSnap2Grid.Checked
        ' The pages draw the grid and snap their HUD images when they paint.
        FormGameOver.Refresh()
        FormGameWon.Refresh()
    End Sub

    Private Sub ButtonPlayMusic_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonPlayMusic.Click
        ' This only stores the flag, and nothing here starts or stops sound.
        playMusic = ButtonPlayMusic.Checked
    End Sub

    Private Sub ButtonGameOver_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonGameOver.Click
        FormGameOver.Show()
        ' BringToFront raises the page when it is already open behind other windows.
        FormGameOver.BringToFront()
    End Sub

    Private Sub ButtonGameWon_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonGameWon.Click
        FormGameWon.Show()
        FormGameWon.BringToFront()
    End Sub

    ''' <summary>
    ''' Overwrites every game-over setting with its default and applies it again, leaving showGrid
    ''' and snap2Grid as they are.
    ''' </summary>
    Public Sub LoadGameOver()
        ' BaseDirectory is the program's folder, so the defaults are found whatever the working
        ' directory.
        Dim folder As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Default")
        gameoverbackground = IO.Path.Combine(folder, "gameover.png")
        gameovermusic = IO.Path.Combine(folder, "gameover.wav")
        gameovermusicplay = True
        gameovergameovershow = True
        gameovergameoverHUD = IO.Path.Combine(folder, "gameoverHUD.png")
        gameovergameoverHUDx = 50
        gameovergameoverHUDy = 50

        FormGameOver.MenuGameOverMusic.Checked = gameovermusicplay
        ' A select item is enabled only while its feature is checked.
        FormGameOver.MenuGameOverMusicSelect.Enabled = gameovermusicplay
        FormGameOver.MenuGameOverGameOver.Checked = gameovergameovershow
        FormGameOver.MenuGameOverGameOverSelect.Enabled = gameovergameovershow
        FormGameOver.PictureBoxGameOver.Visible = gameovergameovershow
        LoadPage(FormGameOver, FormGameOver.PictureBoxGameOver, gameoverbackground, gameovergameoverHUD, gameovergameoverHUDx, gameovergameoverHUDy)
    End Sub

    Public Sub LoadGameWon()
        Dim folder As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Default")
        gamewonbackground = IO.Path.Combine(folder, "gamewon.png")
        gamewonmusic = IO.Path.Combine(folder, "gamewon.wav")
        gamewonmusicplay = True
        gamewongamecompleteshow = True
        gamewongamecompleteHUD = IO.Path.Combine(folder, "gamecompleteHUD.png")
        gamewongamecompleteHUDx = 50
        gamewongamecompleteHUDy = 50

        FormGameWon.MenuGameWonMusic.Checked = gamewonmusicplay
        FormGameWon.MenuGameWonMusicSelect.Enabled = gamewonmusicplay
        FormGameWon.MenuGameWonGameComplete.Checked = gamewongamecompleteshow
        FormGameWon.MenuGameWonGameCompleteSelect.Enabled = gamewongamecompleteshow
        FormGameWon.PictureBoxGameComplete.Visible = gamewongamecompleteshow
        LoadPage(FormGameWon, FormGameWon.PictureBoxGameComplete, gamewonbackground, gamewongamecompleteHUD, gamewongamecompleteHUDx, gamewongamecompleteHUDy)
    End Sub

    Private Sub LoadPage(ByVal page As Form, ByVal hud As PictureBox, ByVal background As String, ByVal hudImage As String, ByVal hudX As Integer, ByVal hudY As Integer)
        ' Image.FromFile throws when a file is missing or is not an image, and nothing here
        ' catches it, so each default file must exist.
        page.BackgroundImage = Image.FromFile(background)
        hud.Image = Image.FromFile(hudImage)
        ' Sizing the box to its image makes the box's centre the image's centre.
        hud.Size = hud.Image.Size
        ' The kept position is the image's centre in whole percent of the page, as HUD_MouseDown stores it.
        hud.Left = hudX / 100 * page.Width - hud.Width / 2
        hud.Top = hudY / 100 * page.Height - hud.Height / 2
        page.Show()
    End Sub
End Class
