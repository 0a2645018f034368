' Test helpers: a fresh start of the program for each test, a user who answers its dialogs,
' and the files that user picks.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Module User
    ReadOnly Property Forms As FPS_Creator_Menu_Manager.My.MyProject.MyForms
        Get
            Return FPS_Creator_Menu_Manager.My.MyProject.Forms
        End Get
    End Property

    ' Closes what an earlier test left open and starts the main window anew, as the program does.
    Function Start() As FormMain
        Forms.FormGameOver = Nothing
        Forms.FormGameWon = Nothing
        Forms.FormMain = Nothing
        Forms.FormMain.Show()
        ' Mono's file dialog can deadlock when Open is clicked while it still makes thumbnails of
        ' the images in its folder, so the dialogs open in an empty one.
        Dim empty = IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath(), "menu-test-dialog")).FullName
        Forms.FormGameOver.OpenFileDialog.InitialDirectory = empty
        Forms.FormGameWon.OpenFileDialog.InitialDirectory = empty
        Return Forms.FormMain
    End Function

    ' Clicks item, then answers the file dialog with path and each message box with OK.
    ' Returns the message boxes' titles.
    Function Answer(item As ToolStripItem, path As String) As List(Of String)
        Dim titles As New List(Of String)
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick,
            Sub()
                For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                    If f.GetType.Assembly Is GetType(FormMain).Assembly Then Continue For
                    Dim fileName = AllControls(f).OfType(Of ComboBox).FirstOrDefault(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown)
                    If fileName IsNot Nothing Then
                        fileName.Text = path
                        AllControls(f).OfType(Of Button).First(Function(b) b.Text = "Open").PerformClick()
                    ElseIf f.Visible Then
                        titles.Add(f.Text)
                        f.Close()
                    End If
                Next
            End Sub
        timer.Start()
        item.PerformClick()
        timer.Dispose()
        Return titles
    End Function

    Iterator Function AllControls(parent As Control) As IEnumerable(Of Control)
        For Each c As Control In parent.Controls
            Yield c
            For Each inner In AllControls(c)
                Yield inner
            Next
        Next
    End Function

    ' Raises a control's event as Windows Forms does, through its protected On... method.
    Sub Raise(control As Control, onEvent As String, e As EventArgs)
        GetType(Control).GetMethod(onEvent, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(control, {e})
    End Sub

    Function Png(width As Integer, height As Integer) As String
        Dim path = IO.Path.Combine(IO.Path.GetTempPath(), $"menu-test-{width}x{height}.png")
        Using b As New Bitmap(width, height)
            b.Save(path, ImageFormat.Png)
        End Using
        Return path
    End Function

    Function NoImage() As String
        Dim path = IO.Path.Combine(IO.Path.GetTempPath(), "menu-test-text.png")
        IO.File.WriteAllText(path, "not an image")
        Return path
    End Function

    Function Wav() As String
        Dim path = IO.Path.Combine(IO.Path.GetTempPath(), "menu-test.wav")
        IO.File.Copy(Forms.FormMain.gameovermusic, path, True)
        Return path
    End Function
End Module

' One page as the tests reach it. Its kept settings are read from the main window by name:
' "gameover" & "music" is gameovermusic, "gameover" & "gameover" & "show" is gameovergameovershow.
Class Page
    Public Name, HudName As String
    Public Form As Form
    Public Background, Music, MusicSelect, Hud, HudSelect, Revert As ToolStripMenuItem
    Public Box As PictureBox

    Shared Function Named(name As String) As Page
        If name = "gameover" Then
            Dim o = Forms.FormGameOver
            Return New Page With {.Name = name, .HudName = "gameover", .Form = o, .Background = o.MenuGameOverBackground,
                .Music = o.MenuGameOverMusic, .MusicSelect = o.MenuGameOverMusicSelect, .Hud = o.MenuGameOverGameOver,
                .HudSelect = o.MenuGameOverGameOverSelect, .Revert = o.MenuGameOverRevert, .Box = o.PictureBoxGameOver}
        End If
        Dim w = Forms.FormGameWon
        Return New Page With {.Name = name, .HudName = "gamecomplete", .Form = w, .Background = w.MenuGameWonBackground,
            .Music = w.MenuGameWonMusic, .MusicSelect = w.MenuGameWonMusicSelect, .Hud = w.MenuGameWonGameComplete,
            .HudSelect = w.MenuGameWonGameCompleteSelect, .Revert = w.MenuGameWonRevert, .Box = w.PictureBoxGameComplete}
    End Function

    Function Kept(setting As String) As Object
        Return CallByName(Forms.FormMain, Name & setting, CallType.Get)
    End Function

    Function KeptHud(setting As String) As Object
        Return Kept(HudName & setting)
    End Function

    ' The HUD box's centre in whole percent of the page, as the page reports it.
    ReadOnly Property Centre As Point
        Get
            Return New Point(Int((Box.Left + Box.Width / 2) / Form.Width * 100), Int((Box.Top + Box.Height / 2) / Form.Height * 100))
        End Get
    End Property
End Class
