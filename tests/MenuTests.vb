Imports System.ComponentModel

''' <summary>The menu and what its items open.</summary>
Public Class MenuTests
    ''' <summary>
    ''' xUnit builds a new instance for each test, so every test gets a main window made by
    ''' Ui.Fresh, with default settings and no favorites files.
    ''' </summary>
    Private ReadOnly main As StartForm = Ui.Fresh()

    <Fact>
    Public Sub EachMenuItemOpensItsTab()
        ' picMenu is not a Button, so the click goes through Ui.Click, which raises OnClick by
        ' reflection.
        Ui.Run(Sub() Ui.Click(main.picMenu))
        Assert.True(Ui.Run(Function() main.cmsMenu.Visible))
        ' The loop below clicks each item with the menu closed, so PerformClick does not need the
        ' menu open.
        Ui.Run(Sub() main.cmsMenu.Close())
        For Each item As KeyValuePair(Of ToolStripMenuItem, String) In {
                New KeyValuePair(Of ToolStripMenuItem, String)(main.SettingsToolStripMenuItem, "Settings"),
                New KeyValuePair(Of ToolStripMenuItem, String)(main.ViewFavoritesToolStripMenuItem, "Favorites"),
                New KeyValuePair(Of ToolStripMenuItem, String)(main.AboutToolStripMenuItem, "About"),
                New KeyValuePair(Of ToolStripMenuItem, String)(main.ViewChangelogToolStripMenuItem, "Changelog"),
                New KeyValuePair(Of ToolStripMenuItem, String)(main.TroubleshootToolStripMenuItem, "Troubleshoot")}
            ' The click and the read of the selected tab happen in one Run, so both take place on
            ' the UI thread in a single call.
            Assert.Equal(item.Value, Ui.Run(Function()
                                                item.Key.PerformClick()
                                                Return main.TabControl1.SelectedTab.Text
                                            End Function))
        Next
    End Sub

    <Fact>
    Public Sub HowToUseHandsTheVideoAndTheTutorialToTheSystem()
        ' There is no desktop browser here: the system refuses the URL that Process.Start hands it.
        For Each item As ToolStripMenuItem In {main.WatchTheVideoToolStripMenuItem, main.ReadTheTutorialOnXDADevelopersToolStripMenuItem}
            ' GetBaseException unwraps whatever wraps the error on its way out of Invoke, so the
            ' checks below see the innermost exception.
            Dim refused As Exception = Assert.ThrowsAny(Of Exception)(Sub() Ui.Run(Sub() item.PerformClick())).GetBaseException()
            Assert.IsType(Of Win32Exception)(refused)
            ' The stack trace shows that the handler got as far as Process.Start and did not fail
            ' earlier.
            Assert.Contains("Process.Start", refused.StackTrace)
        Next
    End Sub

    <Fact>
    Public Sub TroubleshootDeletesTempAndSaysSo()
        ' Temp is checked first so that the later assertion shows the button removed it, rather
        ' than that it was never there.
        Assert.True(Directory.Exists(Path.Combine(Anim.AppData, "Temp")))
        Ui.Run(Sub()
                   main.TroubleshootToolStripMenuItem.PerformClick()
                   main.btnTroubleshoot.PerformClick()
               End Sub)
        Assert.False(Directory.Exists(Path.Combine(Anim.AppData, "Temp")))
        Assert.Equal("Troubleshooting finished successfully!", Ui.Run(Function() Ui.Shown(Of Notification)().lblTitle.Text))
    End Sub

    <Fact>
    Public Sub ExitClosesTheProgramAndSavesTheFavorites()
        Ui.ChooseZip(main, Anim.Zip("exit", "120 90 20" & vbCrLf & "p 0 0 part0", 2))
        Ui.Run(Sub()
                   main.btnAddToFavorites.PerformClick()
                   main.ExitToolStripMenuItem.PerformClick()
               End Sub)
        Assert.True(main.IsDisposed)
        ' Fresh deleted every .bff file, so this one was written during Exit, and it holds the
        ' zip's file name without its folder.
        Assert.Equal("exit.zip", File.ReadAllText(Path.Combine(Anim.AppData, "FavoritesFile1.bff")))
    End Sub
End Class
