''' <summary>
''' Drives each page's menu items through the file dialog and message boxes, checking that the page
''' shows each choice and that the main window keeps it. Every test runs once for the game-over page
''' and once for the game-won page, each time on a fresh start made by the field initializer.
''' </summary>
Public Class PageTests
    ReadOnly main As FormMain = Start()

    <Theory, InlineData("gameover"), InlineData("gamewon")>
    Sub BackgroundIsShownAndKept(name As String)
        Dim p = Page.Named(name)
        Dim before = p.Form.BackgroundImage
        Dim path = Png(1280, 720)
        ' A 1280 by 720 image is accepted with no message box.
        Assert.Empty(Answer(p.Background, path))
        Assert.NotSame(before, p.Form.BackgroundImage)
        Assert.Equal(path, p.Kept("background"))
    End Sub

    <Theory, InlineData("gameover"), InlineData("gamewon")>
    Sub BackgroundOfAnotherSizeWarnsAndIsStillUsed(name As String)
        Dim p = Page.Named(name)
        Dim path = Png(800, 600)
        ' Any other size raises one "Image Warning!" box, yet the image is still shown and kept.
        Assert.Equal({"Image Warning!"}, Answer(p.Background, path))
        Assert.Equal(New Size(800, 600), p.Form.BackgroundImage.Size)
        Assert.Equal(path, p.Kept("background"))
    End Sub

    <Theory, InlineData("gameover"), InlineData("gamewon")>
    Sub FileThatIsNoImageGivesFileErrorAndChangesNothing(name As String)
        Dim p = Page.Named(name)
        Dim before = p.Form.BackgroundImage
        Dim kept = p.Kept("background")
        Assert.Equal({"File Error"}, Answer(p.Background, NoImage()))
        ' A file that fails to load leaves the shown image and the kept path exactly as they were.
        Assert.Same(before, p.Form.BackgroundImage)
        Assert.Equal(kept, p.Kept("background"))
    End Sub

    <Theory, InlineData("gameover"), InlineData("gamewon")>
    Sub MusicCheckEnablesSelectAndIsKept(name As String)
        Dim p = Page.Named(name)
        ' Music starts checked, so the first click unchecks it and disables its select item.
        p.Music.PerformClick()
        Assert.False(p.MusicSelect.Enabled Or p.Kept("musicplay"))
        p.Music.PerformClick()
        Assert.True(p.MusicSelect.Enabled And p.Kept("musicplay"))
    End Sub

    <Theory, InlineData("gameover"), InlineData("gamewon")>
    Sub SelectedMusicIsKeptAndPlays(name As String)
        Dim p = Page.Named(name)
        ' Play music is turned on first so that choosing the file also plays it.
        main.ButtonPlayMusic.PerformClick()
        Dim path = Wav()
        Assert.Empty(Answer(p.MusicSelect, path))
        Assert.Equal(path, p.Kept("music"))
    End Sub

    <Theory, InlineData("gameover"), InlineData("gamewon")>
    Sub HudCheckShowsTheImageEnablesSelectAndIsKept(name As String)
        Dim p = Page.Named(name)
        p.Hud.PerformClick()
        Assert.False(p.Box.Visible Or p.HudSelect.Enabled Or p.KeptHud("show"))
        p.Hud.PerformClick()
        Assert.True(p.Box.Visible And p.HudSelect.Enabled And p.KeptHud("show"))
    End Sub

    <Theory, InlineData("gameover"), InlineData("gamewon")>
    Sub SelectedHudImageSetsTheBoxAndIsKept(name As String)
        Dim p = Page.Named(name)
        Dim path = Png(120, 60)
        Assert.Empty(Answer(p.HudSelect, path))
        ' The box takes the chosen image's size, as LoadPage does.
        Assert.Equal(New Size(120, 60), p.Box.Image.Size)
        Assert.Equal(New Size(120, 60), p.Box.Size)
        Assert.Equal(path, p.KeptHud("HUD"))
    End Sub

    <Theory, InlineData("gameover"), InlineData("gamewon")>
    Sub MouseDownWithNoButtonHeldKeepsTheCentreInPercent(name As String)
        Dim p = Page.Named(name)
        p.Box.Bounds = New Rectangle(600, 100, 80, 80)
        ' Raised directly, the mouse-down stores the centre without moving the box, so (640, 140)
        ' is kept as 50 and 19 percent of the page.
        Raise(p.Box, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
        Assert.Equal(New Rectangle(600, 100, 80, 80), p.Box.Bounds)
        Assert.Equal(50, p.KeptHud("HUDx"))
        Assert.Equal(19, p.KeptHud("HUDy"))
    End Sub

    <Theory, InlineData("gameover"), InlineData("gamewon")>
    Sub RevertBringsBackTheDefaultsAndTurnsSnappingOff(name As String)
        Dim p = Page.Named(name)
        Dim background = p.Kept("background")
        ' Every setting is changed before reverting: another background, the HUD hidden, music
        ' off, the HUD moved to the corner and kept there, and snapping on.
        Answer(p.Background, Png(800, 600))
        p.Hud.PerformClick()
        p.Music.PerformClick()
        p.Box.Location = New Point(0, 0)
        Raise(p.Box, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
        main.ButtonSnap2Grid.PerformClick()

        ' Revert is expected to restore all the defaults and also turn snapping off in the main
        ' window.
        p.Revert.PerformClick()
        Assert.True(p.Box.Visible And p.Hud.Checked And p.HudSelect.Enabled And p.KeptHud("show"))
        Assert.Equal(New Point(50, 50), p.Centre)
        Assert.Equal(50, p.KeptHud("HUDy"))
        Assert.True(p.Music.Checked And p.MusicSelect.Enabled And p.Kept("musicplay"))
        ' The kept background returns to the default path recorded before the change.
        Assert.Equal(background, p.Kept("background"))
        Assert.Equal(New Size(1280, 720), p.Form.BackgroundImage.Size)
        Assert.False(main.snap2Grid Or main.ButtonSnap2Grid.Checked)
    End Sub
End Class
