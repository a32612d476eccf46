''' <summary>The Settings tab across a restart, and notifications.</summary>
Public Class SettingsTests
    ''' <summary>
    ''' This field is not ReadOnly because Ui.Restart replaces the window and the test goes on with
    ''' the new one.
    ''' </summary>
    Private main As StartForm = Ui.Fresh()

    <Fact>
    Public Sub EverySettingIsKeptAcrossARestart()
        Ui.Run(Sub()
                   main.SettingsToolStripMenuItem.PerformClick()
                   main.numDuration.Value = 5
                   main.chbAutoUpdates.Checked = True
                   main.chbDragDrop.Checked = True
                   main.chbAutoSize.Checked = True
                   main.chbPromptFavName.Checked = True
                   main.chbPromptFavRemoval.Checked = False
               End Sub)
        ' Index 6 is the tab that the Settings item opens.
        Assert.Equal(6, Ui.Run(Function() main.TabControl1.SelectedIndex))
        ' Restart closes through Exit and reloads the settings from disk, so a value survives only
        ' if it was saved on the way out.
        main = Ui.Restart(main)
        ' The last value shows that the drag-drop setting is applied to TabPage1 at start, not
        ' only kept in its checkbox.
        Assert.Equal({"5", "True", "True", "True", "True", "False", "True"},
                     Ui.Run(Function() New String() {main.numDuration.Value.ToString(), main.chbAutoUpdates.Checked.ToString(), main.chbDragDrop.Checked.ToString(), main.chbAutoSize.Checked.ToString(), main.chbPromptFavName.Checked.ToString(), main.chbPromptFavRemoval.Checked.ToString(), main.TabPage1.AllowDrop.ToString()}))

        Ui.Run(Sub() main.chbNotifications.Checked = False)
        main = Ui.Restart(main)
        ' With notifications off after a restart, the duration box is disabled as well.
        Assert.False(Ui.Run(Function() main.chbNotifications.Checked OrElse main.numDuration.Enabled))
        Assert.False(Ui.Settings.EnableNotifications)
    End Sub

    <Fact>
    Public Sub ANotificationClosesAfterTheSetDurationAndNoneShowsWhileOff()
        Dim clock As Stopwatch = Stopwatch.StartNew()
        Ui.Run(Sub()
                   main.ViewFavoritesToolStripMenuItem.PerformClick()
                   ' Fresh leaves no favorites, so Remove has nothing selected and answers with a
                   ' notification.
                   main.btnRemove.PerformClick()
               End Sub)
        Dim note As Notification = Ui.Shown(Of Notification)()
        Assert.Equal("Please select a favorite first!", Ui.Run(Function() note.lblTitle.Text))
        Assert.NotNull(Ui.Run(Function() note.picIcon.Image))
        Ui.WaitUntil(Function() Not note.Visible)
        ' WaitUntil polls every 30 ms, so the elapsed time includes that step and the time to show
        ' the window, and the range allows for both.
        Assert.InRange(clock.ElapsedMilliseconds, 2500, 6000)

        Ui.Run(Sub()
                   main.chbNotifications.Checked = False
                   main.btnRemove.PerformClick()
               End Sub)
        ' IsShown does not wait, so this pause gives any notification time to appear before the
        ' check.
        Thread.Sleep(300)
        Assert.False(Ui.IsShown(Of Notification)())
    End Sub
End Class
