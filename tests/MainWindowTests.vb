''' <summary>
''' Checks the main window's startup defaults, page buttons, grid and snap toggles, music toggle and
''' status text. Each test gets its own fresh start through the field initializer, because xUnit
''' builds a new instance of the class for each test.
''' </summary>
Public Class MainWindowTests
    ReadOnly main As FormMain = Start()

    <Theory, InlineData("gameover"), InlineData("gamewon")>
    Sub StartOpensBothPagesWithTheirDefaults(name As String)
        Dim p = Page.Named(name)
        Assert.True(p.Form.Visible)
        Assert.Equal(New Size(1280, 720), p.Form.BackgroundImage.Size)
        Assert.True(IO.File.Exists(p.Kept("background")))
        Assert.True(p.Box.Visible)
        Assert.Equal(p.Box.Image.Size, p.Box.Size)
        ' The box's centre, rounded down to whole percent, must match the kept default of 50 by
        ' 50.
        Assert.Equal(New Point(50, 50), p.Centre)
        Assert.Equal(50, p.KeptHud("HUDx"))
        Assert.True(p.Music.Checked And p.MusicSelect.Enabled And p.HudSelect.Enabled)
    End Sub

    <Fact>
    Sub PageButtonsBringTheirPageUp()
        ' Start shows both pages, so they are hidden first to see which one each button brings up.
        Forms.FormGameOver.Hide()
        Forms.FormGameWon.Hide()
        main.ButtonGameOver.PerformClick()
        Assert.True(Forms.FormGameOver.Visible)
        Assert.False(Forms.FormGameWon.Visible)
        main.ButtonGameWon.PerformClick()
        Assert.True(Forms.FormGameWon.Visible)
    End Sub

    <Fact>
    Sub GridThenSnapMovesBothPagesHudOntoTheGrid()
        Dim boxes = {Forms.FormGameOver.PictureBoxGameOver, Forms.FormGameWon.PictureBoxGameComplete}
        For Each box In boxes
            box.Bounds = New Rectangle(30, 10, 25, 25)
        Next
        ' Snapping alone leaves the boxes where they are, and the boxes are expected to move only
        ' once the grid is also shown.
        main.ButtonSnap2Grid.PerformClick()
        Assert.True(main.snap2Grid)
        Assert.Equal(New Rectangle(30, 10, 25, 25), boxes(0).Bounds)
        main.ButtonShowGrid.PerformClick()
        Assert.True(main.showGrid)
        For Each box In boxes
            ' With both flags on, each box is expected at (40, 0) with a size of 40 by 40.
            Assert.Equal(New Rectangle(40, 0, 40, 40), box.Bounds)
        Next
    End Sub

    <Fact>
    Sub PlayMusicToggles()
        ' A fresh start leaves the button unchecked, so the first click turns music on.
        main.ButtonPlayMusic.PerformClick()
        Assert.True(main.playMusic)
        main.ButtonPlayMusic.PerformClick()
        Assert.False(main.playMusic)
    End Sub

    <Theory, InlineData("gameover", "Page=gameover", "HUD=GameOver: 50 x 50"), InlineData("gamewon", "Page=gamewon", "HUD=GameComplete: 50 x 50")>
    Sub StatusShowsThePageAndTheHudUnderTheMouse(name As String, pageStatus As String, hudStatus As String)
        Dim p = Page.Named(name)
        Raise(p.Form, "OnMouseEnter", EventArgs.Empty)
        Assert.Equal(pageStatus, main.LabelStatus.Text)
        Raise(p.Box, "OnMouseEnter", EventArgs.Empty)
        Assert.Equal(hudStatus, main.LabelStatus.Text)
    End Sub
End Class
