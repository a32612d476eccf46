''' <summary>The folder tab: loops, speed, the boot sound and the preview of a folder of part folders.</summary>
Public Class FolderTests
    Private ReadOnly main As StartForm = Ui.Fresh()

    ''' <summary>
    ''' PictureBox1 is clicked before the folder is chosen through Button1.
    ''' </summary>
    Private Sub ChooseFolder(folder As String)
        Ui.Run(Sub() Ui.Click(main.PictureBox1))
        Ui.Press(Sub() main.Button1.PerformClick(), Sub() Ui.Choose(folder))
    End Sub

    ''' <summary>Opens AddLoopForm with a button and sets it; returns what it showed when it opened.</summary>
    Private Function SetLoop(opener As Button, part As String, loops As Integer, pause As Integer) As String
        Dim opened As String = Nothing
        Ui.Press(Sub() opener.PerformClick(),
                 Sub()
                     Dim dialog As AddLoopForm = Ui.Shown(Of AddLoopForm)()
                     opened = Ui.Run(Function()
                                         Dim shown As String = dialog.cmbFolder.Text & ", " & dialog.numLoops.Value & ", " & dialog.numDelay.Value
                                         dialog.cmbFolder.SelectedItem = part
                                         dialog.numLoops.Value = loops
                                         dialog.numDelay.Value = pause
                                         dialog.btnSet.PerformClick()
                                         Return shown
                                     End Function)
                 End Sub)
        Return opened
    End Function

    Private Function Properties() As String()
        Return Ui.Run(Function() main.lstProperties.Items.Cast(Of String)().ToArray())
    End Function

    <Fact>
    Public Sub LoopsAndSpeedBecomeDescTxtAndThePreviewPlaysThem()
        ' Two parts: part0 with three frames and part1 with two.
        ChooseFolder(Anim.Parts("folders", 3, 2))
        Assert.Equal("Your boot animation is all-right!", Ui.Run(Function() main.lblFolderStatus.Text))
        ' A fresh folder lists only the speed, at 30 frames per second.
        Assert.Equal({"Speed: 30 FPS"}, Properties())

        Ui.Run(Sub() main.lstProperties.SelectedIndex = 0)
        Ui.Press(Sub() main.btnEdit.PerformClick(),
                 Sub()
                     Dim speedEditor As SpeedEditor = Ui.Shown(Of SpeedEditor)()
                     Assert.Equal(30, Ui.Run(Function() speedEditor.numSpeed.Value))
                     Ui.Run(Sub()
                                speedEditor.numSpeed.Value = 25
                                speedEditor.btnSet.PerformClick()
                            End Sub)
                 End Sub)

        ' Only part0 has a loop count set, once here and twice after the edit below. In the
        ' playback checked below, part1 keeps repeating until the ticks run out.
        SetLoop(main.btnAddLoop, "part0", 1, 0)
        SetLoop(main.btnAddLoop, "part1", 0, 0)
        ' Index 0 is always the speed line, so index 1 is the first loop.
        Ui.Run(Sub() main.lstProperties.SelectedIndex = 1)
        ' Editing shows part0 with 1 loop and no pause, then sets it to 2 loops.
        Assert.Equal("part0, 1, 0", SetLoop(main.btnEdit, "part0", 2, 0))
        Ui.Run(Sub()
                   ' Removing the part1 loop leaves two lines. Adding it again afterwards puts it
                   ' after part0, which is the order desc.txt follows.
                   main.lstProperties.SelectedIndex = 2
                   main.btnRemoveLoop.PerformClick()
               End Sub)
        Assert.Equal({"Speed: 25 FPS", "part0, 2, 0"}, Properties())
        SetLoop(main.btnAddLoop, "part1", 0, 0)

        Dim frames As List(Of String) = Anim.Play(main.btnPreviewFolder, 14)
        ' desc.txt is written under the application data folder. Its first line is width, height
        ' and speed, followed by one "p count pause folder" line per loop, in list order.
        Assert.Equal("120 90 25" & Environment.NewLine & "p 2 0 part0" & Environment.NewLine & "p 0 0 part1" & Environment.NewLine,
                     File.ReadAllText(Path.Combine(Anim.AppData, "Temp", "desc.txt")))
        ' Fourteen ticks trace as follows. Part0's three frames are shown twice (6 ticks), there
        ' is one tick with no image (7), and part1 alternates its two frames for the remaining 7.
        ' The frames were written last first, yet they are shown in name order.
        Assert.Equal({"0.0", "0.1", "0.2", "0.0", "0.1", "0.2", "-", "1.0", "1.1", "1.0", "1.1", "1.0", "1.1", "1.0"}, frames)
    End Sub

    <Fact>
    Public Sub RemovingTheLastLoopLeavesNothingToPreview()
        ChooseFolder(Anim.Parts("folders", 1))
        SetLoop(main.btnAddLoop, "part0", 0, 0)
        ' One loop is enough to enable the preview.
        Assert.True(Ui.Run(Function() main.btnPreviewFolder.Enabled))
        Ui.Run(Sub() main.lstProperties.SelectedIndex = 0)
        ' The speed line, at index 0, cannot be removed.
        Assert.False(Ui.Run(Function() main.btnRemoveLoop.Enabled))
        Ui.Run(Sub()
                   main.lstProperties.SelectedIndex = 1
                   main.btnRemoveLoop.PerformClick()
               End Sub)
        ' With the only loop removed, there is nothing left to preview.
        Assert.False(Ui.Run(Function() main.btnPreviewFolder.Enabled))
    End Sub

    <Fact>
    Public Sub APreviewAfterTroubleshootingWritesDescTxtAnew()
        ChooseFolder(Anim.Parts("folders", 1))
        SetLoop(main.btnAddLoop, "part0", 0, 0)
        Ui.Run(Sub()
                   ' Troubleshooting runs between setting the loop and previewing. The later
                   ' preview must still play part0's single frame on both ticks.
                   main.TroubleshootToolStripMenuItem.PerformClick()
                   main.btnTroubleshoot.PerformClick()
                   Ui.Click(main.PictureBox1)
               End Sub)
        Assert.Equal({"0.0", "0.0"}, Anim.Play(main.btnPreviewFolder, 2))
    End Sub

    <Fact>
    Public Sub AFolderWhoseFirstFileIsNoImageIsRefused()
        Dim folder As String = Anim.Parts("notimages", 1)
        ' The first frame is overwritten with text, so the folder is refused and loops cannot be
        ' added.
        File.WriteAllText(Path.Combine(folder, "part0", "000.png"), "text")
        ChooseFolder(folder)
        Assert.Equal("Please select a folder with a boot animation!", Ui.Run(Function() main.lblFolderStatus.Text))
        Assert.False(Ui.Run(Function() main.btnAddLoop.Enabled))
    End Sub

    <Fact>
    Public Sub TheFolderTabsBootSoundPlaysWithItsPreview()
        Dim sound As String = Path.Combine(Anim.Root, "boot.wav")
        ' An empty file is enough here, since the test checks only the URL handed to the player
        ' and its playing flag.
        File.WriteAllText(sound, "")
        ChooseFolder(Anim.Parts("folders", 2))
        SetLoop(main.btnAddLoop, "part0", 0, 0)
        Ui.Run(Sub() main.chbBootSoundFolder.Checked = True)
        Ui.Press(Sub() main.btnChooseSoundFolder.PerformClick(), Sub() Ui.Choose(sound))
        Anim.Play(main.btnPreviewFolder, 1)
        ' The sound starts together with the folder preview, using the chosen file's path.
        Assert.Equal(sound, Ui.Run(Function() main.Player.URL))
        Assert.True(Ui.Run(Function() main.Player.Ctlcontrols.Playing))
    End Sub
End Class
