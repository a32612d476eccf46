''' <summary>Favorites, kept in the three .bff files across restarts.</summary>
Public Class FavoritesTests
    ''' <summary>
    ''' The field is not ReadOnly because the restart test replaces it with the new form.
    ''' </summary>
    Private main As StartForm = Ui.Fresh()
    ''' <summary>
    ''' One part with two frames, at 120 by 90 pixels and 20 frames per second.
    ''' </summary>
    Private ReadOnly zip As String = Anim.Zip("favorite", "120 90 20" & vbCrLf & "p 0 0 part0", 2)

    ''' <summary>Types each name in turn into the RenameDialog that a button opens and returns the refusals.</summary>
    Private Function Rename(button As Button, ParamArray names As String()) As List(Of String)
        Dim refusals As New List(Of String)
        Ui.Press(Sub() button.PerformClick(),
                 Sub()
                     Dim dialog As RenameDialog = Ui.Shown(Of RenameDialog)()
                     For Each name As String In names
                         ' The Posted block fills in each name and clicks OK. Only an empty name
                         ' is expected to draw a refusal, so a message is collected only for that
                         ' name.
                         Ui.Post(Sub()
                                     dialog.txtValue.Text = name
                                     dialog.OK_Button.PerformClick()
                                 End Sub)
                         If name = "" Then refusals.Add(Ui.Answer("OK"))
                     Next
                 End Sub)
        Return refusals
    End Function

    Private Function Favorites() As String()
        ' Each favorite is given as "name|path", taken from its first two columns.
        Return Ui.Run(Function() main.lvwFavorites.Items.Cast(Of ListViewItem)().Select(Function(item) item.Text & "|" & item.SubItems(1).Text).ToArray())
    End Function

    Private Sub SelectFavorite(index As Integer)
        Ui.Run(Sub()
                   main.ViewFavoritesToolStripMenuItem.PerformClick()
                   main.lvwFavorites.Items(index).Selected = True
               End Sub)
    End Sub

    <Fact>
    Public Sub FavoritesAreNamedRefusedTwiceRenamedRemovedAndKeptAcrossARestart()
        ' With this box checked, adding a favorite asks for a name, so Rename drives the add as
        ' well.
        Ui.Run(Sub() main.chbPromptFavName.Checked = True)
        Ui.ChooseZip(main, zip)
        Rename(main.btnAddToFavorites, "Mine")
        Dim refusal As String = Nothing
        ' Adding the same zip a second time is refused and the list is left unchanged.
        Ui.Press(Sub() main.btnAddToFavorites.PerformClick(), Sub() refusal = Ui.Answer("OK"))
        Assert.Equal("This boot animation is already in your favorites!", refusal)
        Assert.Equal({"Mine|" & zip}, Favorites())

        SelectFavorite(0)
        ' Selecting a favorite through the view menu is expected to leave tab 7 selected.
        Assert.Equal(7, Ui.Run(Function() main.TabControl1.SelectedIndex))
        ' The empty name is refused once, then "Renamed" is accepted, so only one refusal comes
        ' back.
        Assert.Equal({"Please enter some text first!"}, Rename(main.btnRename, "", "Renamed"))
        Assert.Equal({"Renamed|" & zip}, Favorites())

        ' After a restart the list is read back from the saved files, so the name and path must
        ' survive.
        main = Ui.Restart(main)
        Assert.Equal({"Renamed|" & zip}, Favorites())
        ' The third column must start with a date: two dot-separated numbers, then a four-digit
        ' year and a space.
        Assert.Matches("^\d+\.\d+\.\d{4} ", Ui.Run(Function() main.lvwFavorites.Items(0).SubItems(2).Text))

        SelectFavorite(0)
        Dim question As String = Nothing
        ' Removing asks for confirmation, naming the favorite, and the test answers Yes.
        Ui.Press(Sub() main.btnRemove.PerformClick(), Sub() question = Ui.Answer("Yes"))
        Assert.Equal("Are you sure you want to remove Renamed from favorites?", question)
        Assert.Empty(Favorites())
        main = Ui.Restart(main)
        Assert.Empty(Favorites())
    End Sub

    <Fact>
    Public Sub AFavoritePreviewsAndAMissingOneIsTold()
        ' A second favorite is added whose zip is deleted afterwards, so its stored path leads
        ' nowhere.
        Dim gone As String = Anim.Zip("gone", "120 90 20" & vbCrLf & "p 0 0 part0", 2)
        For Each favorite As String In {zip, gone}
            Ui.ChooseZip(main, favorite)
            Ui.Run(Sub() main.btnAddToFavorites.PerformClick())
        Next
        File.Delete(gone)
        SelectFavorite(1)
        Ui.Run(Sub() main.btnPreviewFavorite.PerformClick())
        ' Previewing the missing favorite shows a notification instead of opening a previewer.
        Assert.StartsWith("This boot animation does not exist!", Ui.Run(Function() Ui.Shown(Of Notification)().lblTitle.Text))
        Assert.False(Ui.IsShown(Of UnlimitedPreviewer_Zip)())

        ' The first favorite still exists, so its preview opens.
        SelectFavorite(0)
        Ui.Run(Sub() main.btnPreviewFavorite.PerformClick())
        Ui.Shown(Of UnlimitedPreviewer_Zip)()
    End Sub
End Class
