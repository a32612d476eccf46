''' <summary>The Welcome tab, and choosing, previewing and dropping a zip.</summary>
Public Class ZipTests
    Private ReadOnly main As StartForm = Ui.Fresh()
    ''' <summary>
    ''' This separates the lines of desc.txt in the zips below.
    ''' </summary>
    Private Shared ReadOnly NL As String = vbCrLf

    ''' <summary>
    ''' The label is read on the UI thread, which owns the form's controls.
    ''' </summary>
    Private Function Status() As String
        Return Ui.Run(Function() main.lblStatus.Text)
    End Function

    <Fact>
    Public Sub WelcomeLeadsToEitherMethodAndBack()
        ' Index 4 is the Welcome tab the window opens on; PictureBox2 leads to the zip tab at
        ' index 0, and PictureBox1 leads to tab 1.
        Assert.Equal(4, Ui.Run(Function() main.TabControl1.SelectedIndex))
        Ui.Run(Sub() Ui.Click(main.PictureBox2))
        Assert.Equal(0, Ui.Run(Function() main.TabControl1.SelectedIndex))
        Ui.Run(Sub() Ui.Click(main.btnBack))
        Assert.Equal(4, Ui.Run(Function() main.TabControl1.SelectedIndex))
        Ui.Run(Sub() Ui.Click(main.PictureBox1))
        Assert.Equal(1, Ui.Run(Function() main.TabControl1.SelectedIndex))
    End Sub

    <Fact>
    Public Sub ChoosingAZipChecksItForDescTxt()
        Ui.ChooseZip(main, Anim.Zip("valid", "120 90 20" & NL & "p 0 0 part0", 2))
        Assert.Equal("Your boot animation is all-right!", Status())
        ' Passing Nothing as the desc text makes a zip without desc.txt, which the check refuses.
        Ui.ChooseZip(main, Anim.Zip("nodesc", Nothing, 2))
        Assert.Equal("Please choose a valid boot animation!", Status())
        ' A Nothing path cancels the file dialog, which leaves no zip chosen.
        Ui.ChooseZip(main, Nothing)
        Assert.Equal("Please choose a boot animation!", Status())
    End Sub

    <Fact>
    Public Sub ABrokenZipShowsItsErrorAndFailsTheCheck()
        Ui.ChooseZip(main, Anim.Zip("valid", "120 90 20" & NL & "p 0 0 part0", 2))
        Dim broken As String = Path.Combine(Anim.Root, "broken.zip")
        File.WriteAllText(broken, "not a zip")
        ' The answer closes the error message box that the broken zip raises, and requires that
        ' box to carry text.
        Ui.ChooseZip(main, broken, Sub() Assert.NotEmpty(Ui.Answer("OK")))
        Assert.Equal("Please choose a valid boot animation!", Status())
    End Sub

    <Fact>
    Public Sub PreviewPlaysEachPartInNameOrderAtDescSpeedAndLoopsThenStops()
        ' In desc.txt, 25 frames a second gives the 40 ms interval checked below (1000 / 25), and
        ' the counts 1 and 2 play part0's six frames once and part1's two frames twice before the
        ' preview stops.
        Ui.ChooseZip(main, Anim.Zip("twoparts", "120 90 25" & NL & "p 1 0 part0" & NL & "p 2 0 part1" & NL, 6, 2))
        Dim frames As List(Of String) = Anim.Play(main.btnPreviewZip, 100)
        Assert.Equal({"0.0", "0.1", "0.2", "0.3", "0.4", "0.5", "-", "1.0", "1.1", "1.0", "1.1", "-"}, frames)
        Dim previewer As UnlimitedPreviewer_Zip = Ui.Shown(Of UnlimitedPreviewer_Zip)()
        Assert.Equal(40, Ui.Run(Function() previewer.ShowImage.Interval))
    End Sub

    <Fact>
    Public Sub AnEndlessPartPlaysOnAndAPauseHoldsThePreview()
        ' part0 plays once and then pauses for 400 ms; part1's count of 0 makes it repeat, so the
        ' list is cut at the 30 frames asked for.
        Ui.ChooseZip(main, Anim.Zip("endless", "120 90 50" & NL & "p 1 400 part0" & NL & "p 0 0 part1", 2, 3))
        Dim clock As Stopwatch = Stopwatch.StartNew()
        Dim frames As List(Of String) = Anim.Play(main.btnPreviewZip, 30)
        Assert.True(clock.ElapsedMilliseconds >= 400, "the part's pause of 400 ms comes after its round")
        Assert.Equal({"0.0", "0.1", "-", "1.0", "1.1", "1.2", "1.0", "1.1"}, frames.Take(8))
        Assert.Equal(30, frames.Count)
        Dim previewer As UnlimitedPreviewer_Zip = Ui.Shown(Of UnlimitedPreviewer_Zip)()
        Dim replaced As Image = Ui.Run(Function() previewer.PictureBox1.Image)
        ' This waits for the next frame to take the place of the image that is shown now.
        Ui.WaitUntil(Function() previewer.PictureBox1.Image IsNot replaced)
        ' Reading Width from a disposed System.Drawing image throws ArgumentException, so this
        ' shows that the previewer disposes each frame it replaces.
        Assert.Throws(Of ArgumentException)(Function() replaced.Width)
    End Sub

    <Fact>
    Public Sub PlayAgainStartsOverAndAutoSizeFitsTheFirstFrame()
        Ui.Run(Sub() main.chbAutoSize.Checked = True)
        Ui.ChooseZip(main, Anim.Zip("again", "120 90 50" & NL & "p 1 0 part0" & NL & "p 1 0 part1", 2, 2))
        ' With Play again chosen, the preview starts over at part0 after the last part, as the
        ' seventh frame shows.
        Ui.Run(Sub() main.radPlayAgain.Checked = True)
        Dim frames As List(Of String) = Anim.Play(main.btnPreviewZip, 10)
        Assert.Equal({"0.0", "0.1", "0.1", "1.0", "1.1", "1.1", "0.0", "0.1", "0.1", "1.0"}, frames.Take(10))
        Dim previewer As UnlimitedPreviewer_Zip = Ui.Shown(Of UnlimitedPreviewer_Zip)()
        ' With auto size on, the window is sized from the first frame.
        Assert.Equal(New Size(136, 128), Ui.Run(Function() previewer.Size))
    End Sub

    <Fact>
    Public Sub TheBootSoundPlaysWithThePreviewAndStopsWhenItCloses()
        Dim sound As String = Path.Combine(Anim.Root, "boot.mp3")
        ' An empty file is enough, because the test checks the player's URL and state, not the
        ' sound itself.
        File.WriteAllText(sound, "")
        Ui.ChooseZip(main, Anim.Zip("sound", "120 90 20" & NL & "p 0 0 part0", 2))
        Ui.Run(Sub() main.chbBootSound.Checked = True)
        Ui.Press(Sub() main.btnChooseBootSound.PerformClick(), Sub() Ui.Choose(sound))
        Anim.Play(main.btnPreviewZip, 1)
        Assert.Equal(sound, Ui.Run(Function() main.Player.URL))
        Assert.True(Ui.Run(Function() main.Player.Ctlcontrols.Playing))
        Ui.Run(Sub() Ui.Shown(Of UnlimitedPreviewer_Zip)().Close())
        ' Closing the previewer stops the player.
        Assert.False(Ui.Run(Function() main.Player.Ctlcontrols.Playing))
    End Sub

    ''' <summary>Drops files on the zip tab and returns the message that refuses them, if one does.</summary>
    Private Function Drop(ParamArray files As String()) As String
        Dim data As New DataObject(DataFormats.FileDrop, files)
        Dim message As String = Nothing
        ' The drop is posted because a refused drop opens a message box, which blocks the handler
        ' until it is answered.
        Ui.Press(Sub() Ui.Raise(main.TabPage1, "OnDragDrop", New DragEventArgs(data, 0, 0, 0, DragDropEffects.All, DragDropEffects.All)),
                 Sub() If files.Length <> 1 OrElse Not files(0).EndsWith(".zip") Then message = Ui.Answer("OK"))
        Return message
    End Function

    <Fact>
    Public Sub DroppingOneZipPreviewsItAndOtherDropsAreRefused()
        ' Drag-drop is off by default, so the tab takes no drops until the setting is checked.
        Assert.False(Ui.Run(Function() main.TabPage1.AllowDrop))
        Ui.Run(Sub() main.chbDragDrop.Checked = True)
        Assert.True(Ui.Run(Function() main.TabPage1.AllowDrop))
        Dim zip As String = Anim.Zip("dropped", "120 90 20" & NL & "p 0 0 part0", 2)
        Assert.Equal("Please drop only one boot animation!", Drop(zip, zip))
        Assert.Equal("Please drop a valid boot animation!", Drop(Path.Combine(Anim.Root, "notes.txt")))
        ' Neither refused drop opened a preview.
        Assert.False(Ui.IsShown(Of UnlimitedPreviewer_Zip)())
        Drop(zip)
        Ui.Shown(Of UnlimitedPreviewer_Zip)()
        ' The dropped path becomes the chosen file.
        Assert.Equal(zip, Ui.Run(Function() main.strFileName))
    End Sub
End Class
