Imports Ionic.Zip
Imports System.IO
Imports System.Threading
Imports Microsoft.Win32.Registry

Partial Public Class StartForm
    Inherits Form

    ''' <summary>
    ''' Previews the folder chosen with Button1: each path in lstFolders becomes one part, in the
    ''' order of that list. The window is sized to the first frame when AutoSize is on, and a
    ''' desc.txt describing the size, speed and loops is written to Temp before the previewer is
    ''' shown.
    ''' </summary>
    Private Sub btnPreviewFolder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPreviewFolder.Click

        Dim previewer As New UnlimitedPreviewer_Zip()
        Dim descBox As New TextBox()
        Dim frmSize As Size
        Dim infoString As String

        ' lstFolders is filled by Button1_Click, so the part order here is the order kept in that
        ' list.
        For Each folder As String In lstFolders

            Dim chosenFolder As DirectoryInfo = New DirectoryInfo(folder)
            Dim part As New Images()

            Dim frames As New List(Of String)
            ' Only image files at the top of each part folder are taken; ImagesCollection.Add then
            ' sorts them by file name.
            For Each frame As String In FileIO.FileSystem.GetFiles(folder, FileIO.SearchOption.SearchTopLevelOnly, "*.png", "*.jpg", "*.PNG", "*.JPG", "*.jpeg", "*.JPEG")
                frames.Add(frame)
            Next

            part.Image = frames.ToArray
            ' Only the folder's own name is kept, the same form AddLoopForm offers, so a
            ' LoopItem.folderName can be matched by GetImageCollection.
            part.Folder = chosenFolder.Name
            previewer.Collection.Add(part)

        Next

        ' Needs a first folder holding at least one image, or the index throws. The extra 16 and
        ' 38 pixels leave room for the window frame, e.g. a 320x480 frame gives a 336x518 window.
        If My.Settings.AutoSize = True Then
            'zip
            Dim firstFrame As Image = ImageLoader.FromFileNoLock(previewer.Collection(0).Image(0))
            Dim frmWidth As Integer = firstFrame.Size.Width + 16
            Dim frmHeight As Integer = firstFrame.Size.Height + 38
            firstFrame.Dispose()
            frmSize.Width = frmWidth
            frmSize.Height = frmHeight
            previewer.Size = frmSize
            previewer.StartPosition = FormStartPosition.CenterScreen
            previewer.WindowState = FormWindowState.Normal
        End If

        ' The frame timer is switched on before the window is shown, so playback starts as soon as
        ' it appears.
        previewer.ShowImage.Enabled = True

        ' chbPlayAgain and chbStop are kept as a pair with exactly one checked, so this choice is
        ' always one or the other.
        If chbPlayAgain.Checked Then
            previewer.autoPlay = True
        Else
            previewer.autoPlay = False
        End If

        'XDA
        '<width> <height> <speed>
        'p <loopNumber> <loopDelay> <folderName>
        '<a|p> <loopNumber> <loopDelay> <folderName>

        descBox.Multiline = True
        ' The first frame is read again, because its size is needed for desc.txt even when
        ' AutoSize is off and the block above did not run.
        Using firstFrame As Image = ImageLoader.FromFileNoLock(previewer.Collection(0).Image(0))
            frmSize = firstFrame.Size
        End Using
        ' First line of desc.txt, e.g. "480 800 30" for a 480x800 frame at speed 30.
        descBox.Text = frmSize.Width & " " & frmSize.Height & " " & speed & Environment.NewLine

        ' One "p" line per loop, in lstLoopCollection order, e.g. loopNumber 0, loopDelay 0 and
        ' folder "part0" give "p 0 0 part0".
        For Each loopItem In lstLoopCollection
            infoString = "p " & loopItem.loopNumber & " " & loopItem.loopDelay & " " & loopItem.folderName
            descBox.Text += infoString & Environment.NewLine
        Next

        ' The old desc.txt is deleted and rewritten, so only the loops now in the list are
        ' described.
        Dim descPath As String = AppDataPath & "\Boot Animation Previewer\Temp\desc.txt"
        If FileIO.FileSystem.FileExists(descPath) Then
            FileIO.FileSystem.DeleteFile(descPath)
        End If
        ' Troubleshoot may have deleted Temp since the program started.
        FileIO.FileSystem.CreateDirectory(AppDataPath & "\Boot Animation Previewer\Temp")

        ' Written only after Temp has been created again above, since WriteAllText needs the
        ' folder to exist.
        FileIO.FileSystem.WriteAllText(descPath, descBox.Text, False)

        ' Show(Me) makes this form the owner; the previewer is not modal, so this method goes on
        ' at once to start the sound.
        previewer.Show(Me)

        ' Sound plays only when the box is checked and a file was picked; stopping first makes an
        ' already playing sound start over.
        If chbBootSoundFolder.Checked = True And bootSound <> String.Empty Then
            Player.Ctlcontrols.stop()
            Player.URL = bootSound
            Player.Ctlcontrols.play()
        End If

    End Sub

    ''' <summary>
    ''' Returns to tab 4, the tab the form opens on, and puts both picture buttons back to their
    ''' normal images.
    ''' </summary>
    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        TabControl1.SelectTab(4)
        PictureBox1.Image = My.Resources.btnWithFolders_normal
        PictureBox2.Image = My.Resources.btnWithZip_normal
    End Sub

    ''' <summary>
    ''' When the program's install folder exists, its executable is started. Otherwise the user
    ''' picks where to save the installer, and the download runs on its own thread so the form keeps
    ''' responding.
    ''' </summary>
    Private Sub GetBootAnimationCreatorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GetBootAnimationCreatorToolStripMenuItem.Click
        Dim bacFolder As String = Environment.GetFolderPath(Environment.SpecialFolder.ProgramFilesX86) + "\TalvoTix\Boot Animation Creator"
        If FileIO.FileSystem.DirectoryExists(bacFolder) Then
            Process.Start(bacFolder & "\Boot Animation Creator.exe")
        Else
            Dim saveBACDialog As New SaveFileDialog
            saveBACDialog.Title = "Download Boot Animation Creator"
            saveBACDialog.Filter = "Windows Installer(*.msi)|*.msi"
            If saveBACDialog.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                ' installerFile is the field the download thread reads, so it is set before that
                ' thread starts.
                installerFile = saveBACDialog.FileName
                Dim BACDownload As New Thread(AddressOf GetBootAnimationCreator)
                BACDownload.Start()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Runs on the thread started above. Any exception, from the download or from starting the
    ''' installer, leads to the same notice.
    ''' </summary>
    Private Sub GetBootAnimationCreator()
        Try
            My.Computer.Network.DownloadFile("http://talvotix.elementfx.com/Downloads/install_bootanimationcreator.msi", installerFile)
            If MessageBox.Show("Download successful! Do you want to launch the Boot Animation Creator setup now?", "Boot Animation Previewer", MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then
                Process.Start(installerFile)
            End If
        Catch
            ' This runs on the download thread, which has no message loop; the notice is shown on the form's thread.
            Me.BeginInvoke(New Action(Sub() ShowNotification("I couldn't get Boot Animation Creator." & Environment.NewLine & "Please check your Internet connection!", My.Resources.exclamation)))
        End Try

    End Sub

    ''' <summary>
    ''' Process.Start with a web address opens it in the default browser.
    ''' </summary>
    Private Sub WatchTheVideoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WatchTheVideoToolStripMenuItem.Click
        Process.Start("http://www.youtube.com/watch?v=DsY1kj5fawc")
    End Sub

    ''' <summary>
    ''' Opens the written tutorial in the default browser, the same way.
    ''' </summary>
    Private Sub ReadTheTutorialOnXDADevelopersToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReadTheTutorialOnXDADevelopersToolStripMenuItem.Click
        Process.Start("http://forum.xda-developers.com/showthread.php?t=1133703")
    End Sub

    ''' <summary>
    ''' Closing raises StartForm_FormClosing, which saves favorites and settings.
    ''' </summary>
    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The menu items here only switch to fixed tab indexes; moving a tab in TabControl1 changes
    ''' what they open.
    ''' </summary>
    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        TabControl1.SelectTab(5)
    End Sub

    Private Sub ViewChangelogToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ViewChangelogToolStripMenuItem.Click
        TabControl1.SelectTab(3)
    End Sub

    Private Sub SettingsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SettingsToolStripMenuItem.Click
        TabControl1.SelectTab(6)
    End Sub

    ''' <summary>
    ''' Accepts exactly one file whose name ends in ".zip", in any case. It is extracted into Temp,
    ''' and the preview starts only when UnzipAnimation found desc.txt.
    ''' </summary>
    Private Sub TabPage1_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles TabPage1.DragDrop

        If e.Data.GetDataPresent(DataFormats.FileDrop) Then  'Check if the data format is compatible
            Dim fileNames() As String = e.Data.GetData(DataFormats.FileDrop)


            ' Dropping two files shows this message and extracts nothing.
            If fileNames.Length <> 1 Then
                MessageBox.Show("Please drop only one boot animation!", "Boot Animation Previewer", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
            Else
                If fileNames(0).EndsWith(".zip", StringComparison.OrdinalIgnoreCase) = False Then
                    MessageBox.Show("Please drop a valid boot animation!", "Boot Animation Previewer", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
                Else
                    If UnzipAnimation(fileNames(0)) Then
                        ' btnPreviewZip_Click reads Temp, which UnzipAnimation has just filled.
                        btnPreviewZip_Click(sender, e)
                    End If
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Without an Effect set here the drop is refused and DragDrop never fires; TabPage1.AllowDrop
    ''' must also be on, which follows the drag-and-drop setting.
    ''' </summary>
    Private Sub TabPage1_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles TabPage1.DragEnter
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.All
        End If
    End Sub

    ''' <summary>
    ''' Throws, before anything is extracted, when an entry's name leads out of the folder, such as
    ''' "..\x"; the whole archive is then refused.
    ''' </summary>
    Private Shared Sub RefuseEntriesOutside(archive As ZipFile, folder As String)
        ' The trailing "/" keeps a sibling folder such as "Temp2" from passing the StartsWith test
        ' for "Temp". Both sides go through GetFullPath, so their separators match.
        Dim fullFolder As String = Path.GetFullPath(folder.Replace("\", "/") & "/")
        ' Every entry is checked before ExtractAll runs, so one bad name stops the whole archive,
        ' e.g. "..\x" resolves beside Temp and throws.
        For Each entry As ZipEntry In archive
            If Not Path.GetFullPath(Path.Combine(fullFolder, entry.FileName).Replace("\", "/")).StartsWith(fullFolder, StringComparison.Ordinal) Then Throw New IOException(entry.FileName & " would be written outside the Temp folder.")
        Next
    End Sub

    ''' <summary>
    ''' Empties Temp, extracts the archive into it and returns True only when desc.txt lies at the
    ''' top of Temp, remembering the archive path in strFileName. Read or path-check errors are only
    ''' shown; Temp is still empty then, so the desc.txt check fails.
    ''' </summary>
    Private Function UnzipAnimation(ByVal bootAnim As String) As Boolean
        'Unzip animation here because we're going to retrieve some properties from the description file
        If My.Computer.FileSystem.DirectoryExists(AppDataPath & "\Boot Animation Previewer\Temp") Then
            ' Deleting with its contents and creating it again leaves no file from an earlier
            ' archive behind.
            System.IO.Directory.Delete(AppDataPath & "\Boot Animation Previewer\Temp", True)
            FileIO.FileSystem.CreateDirectory(AppDataPath & "\Boot Animation Previewer\Temp")
        Else
            System.IO.Directory.CreateDirectory(AppDataPath & "\Boot Animation Previewer\Temp")
        End If

        Try
            Using archive As ZipFile = ZipFile.Read(bootAnim)
                RefuseEntriesOutside(archive, AppDataPath & "\Boot Animation Previewer\Temp")
                archive.ExtractAll(AppDataPath & "\Boot Animation Previewer\Temp")
            End Using
        Catch exCorrupt As Exception
            MessageBox.Show(exCorrupt.Message)
        End Try

        'Check if desc.txt exists, if not don't even preview the boot animation
        If My.Computer.FileSystem.FileExists(AppDataPath & "\Boot Animation Previewer\Temp\desc.txt") = False Then
            MessageBox.Show("Please select a valid boot animation!", "Boot Animation Previewer", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
            Return False
        End If

        ' strFileName is set only on success; btnAddToFavorites_Click uses it as the archive to
        ' remember.
        strFileName = bootAnim

        Return True

    End Function

    ''' <summary>
    ''' Saved at once and applied to TabPage1 straight away; on closing, AllowDrop is copied to
    ''' LastAllowDrop, which StartForm_Load reads.
    ''' </summary>
    Private Sub chbDragDrop_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbDragDrop.CheckedChanged
        If chbDragDrop.Checked = True Then
            My.Settings.AllowDrop = True
        Else
            My.Settings.AllowDrop = False
        End If

        My.Settings.Save()

        TabPage1.AllowDrop = My.Settings.AllowDrop

    End Sub

    ''' <summary>
    ''' Both preview methods read this setting each time they open a previewer, so the change counts
    ''' from the next preview.
    ''' </summary>
    Private Sub chbAutoSize_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbAutoSize.CheckedChanged
        If chbAutoSize.Checked = True Then
            My.Settings.AutoSize = True
        Else
            My.Settings.AutoSize = False
        End If

        My.Settings.Save()
    End Sub

    Private Sub ViewFavoritesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ViewFavoritesToolStripMenuItem.Click
        TabControl1.SelectTab(7)
    End Sub

    ''' <summary>
    ''' A favorite is a row of name, full path and date added. It needs a remembered archive and a
    ''' desc.txt in Temp. A path already in the list is refused, and cancelling the name prompt adds
    ''' nothing.
    ''' </summary>
    Private Sub btnAddToFavorites_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddToFavorites.Click
        'Check if boot animation is chosen
        If strFileName = String.Empty Then
            MessageBox.Show("Please choose or drop a boot animation first!", "Boot Animation Previewer", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
        Else
            If My.Computer.FileSystem.FileExists(AppDataPath & "\Boot Animation Previewer\Temp\desc.txt") = False Then
                MessageBox.Show("Please choose or drop a valid boot animation first!", "Boot Animation Previewer", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
            Else
                'PROPERTIES: Animation name | Full Path | Date added

                'Get file information
                Dim strBAFile As New IO.FileInfo(strFileName)
                Dim BAFavorite As New ListViewItem()

                ' The shown name defaults to the file name with its extension, e.g. "anim.zip".
                BAFavorite.Text = strBAFile.Name
                BAFavorite.SubItems.Add(strBAFile.FullName)
                BAFavorite.SubItems.Add(CurrentDate)

                'Check if favorite already exists, if yes kick off the user
                For Each itemInListView As ListViewItem In lvwFavorites.Items
                    ' Duplicates are judged only by the full path column, so the same archive
                    ' under another name is still refused.
                    If itemInListView.SubItems(1).Text = BAFavorite.SubItems(1).Text Then
                        MessageBox.Show("This boot animation is already in your favorites!", "Boot Animation Previewer", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
                        Exit Sub
                    End If
                Next

                'If prompt for name is enabled, then prompt for name
                If My.Settings.PromptFavName = True Then
                    Dim dlgRenameFav As New RenameDialog()

                    dlgRenameFav.Label1.Text = "Enter name:"
                    dlgRenameFav.Text = "Set name"
                    If dlgRenameFav.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                        BAFavorite.Text = dlgRenameFav.Value
                    Else
                        Exit Sub
                    End If
                End If

                lvwFavorites.Items.Add(BAFavorite)
                ShowNotification("Your boot animation was successfully added to favorites!", My.Resources.ok)

            End If
        End If
    End Sub

    ''' <summary>
    ''' Favorites are kept in three files, one per column, where line i of each file belongs to the
    ''' same row. With no favorites all three are deleted, and StartForm_Load loads only when all
    ''' three exist.
    ''' </summary>
    Private Sub SaveFavorites()
        'This sub will be used to save stuff
        If lvwFavorites.Items.Count = 0 Then
            'Make sure files don't exist first
            If FileIO.FileSystem.FileExists(favoritesFile1) Then
                FileIO.FileSystem.DeleteFile(favoritesFile1)
            End If

            If FileIO.FileSystem.FileExists(favoritesFile2) Then
                FileIO.FileSystem.DeleteFile(favoritesFile2)
            End If

            If FileIO.FileSystem.FileExists(favoritesFile3) Then
                FileIO.FileSystem.DeleteFile(favoritesFile3)
            End If
            Exit Sub
        End If


        ' Each list collects one column, in list-view order, so the three files stay line-aligned.
        Dim allNames As New List(Of String)
        Dim allAnimFiles As New List(Of String)
        Dim allDateAdded As New List(Of String)

        For Each item As ListViewItem In lvwFavorites.Items
            allNames.Add(item.Text)
            allAnimFiles.Add(item.SubItems(1).Text)
            allDateAdded.Add(item.SubItems(2).Text)
        Next

        Dim namesBox As New TextBox()
        Dim pathsBox As New TextBox()
        Dim datesBox As New TextBox()

        namesBox.Multiline = True
        pathsBox.Multiline = True
        datesBox.Multiline = True

        ' Lines are joined with no trailing line break, e.g. names "a" and "b" give "a", a line
        ' break, then "b".
        namesBox.Text = allNames(0)
        For i = 1 To allNames.Count - 1
            namesBox.Text += Environment.NewLine & allNames(i)
        Next

        pathsBox.Text = allAnimFiles(0)
        For i = 1 To allAnimFiles.Count - 1
            pathsBox.Text += Environment.NewLine & allAnimFiles(i)
        Next

        datesBox.Text = allDateAdded(0)
        For i = 1 To allDateAdded.Count - 1
            datesBox.Text += Environment.NewLine & allDateAdded(i)
        Next

        ' Old files are deleted first, so each is rewritten from nothing.
        If FileIO.FileSystem.FileExists(favoritesFile1) Then
            FileIO.FileSystem.DeleteFile(favoritesFile1)
        End If

        If FileIO.FileSystem.FileExists(favoritesFile2) Then
            FileIO.FileSystem.DeleteFile(favoritesFile2)
        End If

        If FileIO.FileSystem.FileExists(favoritesFile3) Then
            FileIO.FileSystem.DeleteFile(favoritesFile3)
        End If

        ' Each writer creates its file and writes the whole column at once.
        Dim writer1 As New StreamWriter(favoritesFile1)
        Dim writer2 As New StreamWriter(favoritesFile2)
        Dim writer3 As New StreamWriter(favoritesFile3)
        writer1.Write(namesBox.Text)
        writer1.Dispose()
        writer1.Close()
        writer2.Write(pathsBox.Text)
        writer2.Dispose()
        writer2.Close()
        writer3.Write(datesBox.Text)
        writer3.Dispose()
        writer3.Close()
    End Sub

    ''' <summary>
    ''' Reads the three column files and builds one row per line of the names file, taking the same
    ''' line from the paths and dates files. Those two must have at least as many lines, or
    ''' ElementAt throws.
    ''' </summary>
    Private Sub LoadFavorites()
        Dim namesBox As New TextBox()
        Dim pathsBox As New TextBox()
        Dim datesBox As New TextBox()

        namesBox.Multiline = True
        pathsBox.Multiline = True
        datesBox.Multiline = True

        namesBox.Text = FileIO.FileSystem.ReadAllText(favoritesFile1)
        pathsBox.Text = FileIO.FileSystem.ReadAllText(favoritesFile2)
        datesBox.Text = FileIO.FileSystem.ReadAllText(favoritesFile3)


        ' The names file decides how many rows are made.
        For i = 0 To namesBox.Lines.Count - 1
            Dim favorite As New ListViewItem()
            favorite.Text = namesBox.Lines.ElementAt(i)
            favorite.SubItems.Add(pathsBox.Lines.ElementAt(i))
            favorite.SubItems.Add(datesBox.Lines.ElementAt(i))
            lvwFavorites.Items.Add(favorite)
        Next

    End Sub

    ''' <summary>
    ''' Removes the first selected favorite, asking first when the removal prompt is on; the
    ''' question defaults to No.
    ''' </summary>
    Private Sub btnRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemove.Click
        'Check if they selected a favorite
        If lvwFavorites.SelectedItems.Count = 0 Then
            ShowNotification("Please select a favorite first!", My.Resources.exclamation)
        Else
            'Add a pop-up box to ask the user if he wants to continue
            If My.Settings.PromptFavRemoval = True Then
                If MessageBox.Show("Are you sure you want to remove " & lvwFavorites.SelectedItems(0).Text & " from favorites?", "Boot Animation Previewer", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                    lvwFavorites.Items.Remove(lvwFavorites.SelectedItems(0))
                    ShowNotification("Your boot animation was successfully removed from" & Environment.NewLine & "favorites!", My.Resources.ok)
                End If
            Else
                lvwFavorites.Items.Remove(lvwFavorites.SelectedItems(0))
                ShowNotification("Your boot animation was successfully removed from" & Environment.NewLine & "favorites!", My.Resources.ok)
            End If

        End If
    End Sub

    ''' <summary>
    ''' Previews the archive at the selected favorite's path the same way a drop does: extract into
    ''' Temp, then preview if desc.txt is found.
    ''' </summary>
    Private Sub btnPreviewFavorite_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPreviewFavorite.Click
        'Check if they selected a favorite
        If lvwFavorites.SelectedItems.Count = 0 Then
            ShowNotification("Please select a boot animation from your favorites first!", My.Resources.exclamation)
        Else
            'Check if file exists
            If FileIO.FileSystem.FileExists(lvwFavorites.SelectedItems(0).SubItems(1).Text) = False Then
                'File does not exist!
                ShowNotification("This boot animation does not exist! Please remove it " & Environment.NewLine & "from favorites.", My.Resources.cross)
            Else
                ' The path is in the second column, SubItems(1), the same one used to find
                ' duplicates.
                If UnzipAnimation(lvwFavorites.SelectedItems(0).SubItems(1).Text) Then
                    btnPreviewZip_Click(sender, e)
                End If
            End If

        End If
    End Sub

    ''' <summary>
    ''' The box holds seconds and the setting milliseconds, e.g. 5 becomes 5000, which
    ''' Notification_Load uses as its timer interval.
    ''' </summary>
    Private Sub numDuration_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numDuration.ValueChanged
        My.Settings.NotificationDuration = CType(numDuration.Value * 1000, Integer)
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' Only the value in memory changes here; Notification_Load reads it at once, and it is written
    ''' to disk when the form closes.
    ''' </summary>
    Private Sub chbNotifications_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbNotifications.CheckedChanged
        If chbNotifications.Checked = True Then
            My.Settings.EnableNotifications = True
            numDuration.Enabled = True
        Else
            My.Settings.EnableNotifications = False
            numDuration.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Kept in memory; StartForm_FormClosing copies it to LastAutoUpdate, which the next start
    ''' reads.
    ''' </summary>
    Private Sub chbAutoUpdates_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbAutoUpdates.CheckedChanged
        My.Settings.AutoUpdate = chbAutoUpdates.Checked
    End Sub

    ''' <summary>
    ''' Leaving tab 0 or tab 1 resets that tab's picture button from its hover or clicked image to
    ''' the normal one.
    ''' </summary>
    Private Sub TabControl1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabControl1.SelectedIndexChanged
        If TabControl1.SelectedIndex <> 0 Then
            PictureBox2.Image = My.Resources.btnWithZip_normal
        End If

        If TabControl1.SelectedIndex <> 1 Then
            PictureBox1.Image = My.Resources.btnWithFolders_normal
        End If
    End Sub

    Private Sub TroubleshootToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TroubleshootToolStripMenuItem.Click
        TabControl1.SelectTab(8)
    End Sub

    ''' <summary>
    ''' Deletes Temp with everything in it. A zip preview then reports an invalid animation until an
    ''' archive is chosen again, since UnzipAnimation and btnPreviewFolder_Click create Temp anew.
    ''' </summary>
    Private Sub btnTroubleshoot_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTroubleshoot.Click

        'This code will attempt to delete the Temp folder
        If FileIO.FileSystem.DirectoryExists(AppDataPath & "\Boot Animation Previewer\Temp") = True Then
            System.IO.Directory.Delete(AppDataPath & "\Boot Animation Previewer\Temp", True)
        End If

        ShowNotification("Troubleshooting finished successfully!", My.Resources.ok)


    End Sub

    ''' <summary>
    ''' Runs the same update check on demand.
    ''' </summary>
    Private Sub btnCheckForUpdates_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCheckForUpdates.Click
        Check()
    End Sub

    ''' <summary>
    ''' Downloads the published version text and compares it with the running assembly's version as
    ''' plain text, not as numbers; any difference opens UpdateNotification.
    ''' </summary>
    Public Sub Check()
        If My.Computer.Network.IsAvailable = True Then

            Try
                ' The version file is kept beside Temp, not in it, so troubleshooting does not
                ' remove it.
                Dim versionTxtpath As String = AppDataPath & "\Boot Animation Previewer\version.txt"
                Dim currentVersion As String = My.Application.Info.Version.ToString

                ' The two-argument DownloadFile does not overwrite and throws if the file exists,
                ' so the old copy goes first.
                If My.Computer.FileSystem.FileExists(versionTxtpath) Then
                    My.Computer.FileSystem.DeleteFile(versionTxtpath)
                End If

                'Download update notifier
                My.Computer.Network.DownloadFile("http://talvotix.elementfx.com/Downloads/BootAnimationPreviewer/version.txt", versionTxtpath)

                Dim availableVersion As String = My.Computer.FileSystem.ReadAllText(versionTxtpath)

                'Compare numbers
                If currentVersion <> availableVersion Then
                    Dim updateAvailable As New UpdateNotification()
                    updateAvailable.Show()
                Else
                    ShowNotification("Your program is up to date.", My.Resources.ok)
                End If

            Catch

                ' Any failure in download, read or compare shows this notice; it is built the way
                ' ShowNotification builds one.
                Dim updateCheckFail As New Notification()
                updateCheckFail.lblTitle.Text = "There was a problem checking for updates." & Environment.NewLine & "Please check your Internet connection."
                updateCheckFail.picIcon.Image = My.Resources.exclamation
                updateCheckFail.Show()

            End Try

        Else
            'Inform the user with a notification...
            Dim updateNoInternet As New Notification()
            ' Shown when no network connection is available, without trying the download.
            updateNoInternet.lblTitle.Text = "I couldn't check for updates. Please connect" & Environment.NewLine & "to the Internet first."
            updateNoInternet.picIcon.Image = My.Resources.exclamation
            updateNoInternet.Show()

        End If
    End Sub

    ''' <summary>
    ''' Only the shown name of the first selected favorite changes; its path and date stay, so
    ''' duplicate checks still use the path.
    ''' </summary>
    Private Sub btnRename_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRename.Click
        If lvwFavorites.SelectedItems.Count = 0 Then
            ShowNotification("Please select a favorite first!", My.Resources.exclamation)
        Else
            Dim dlgRenameFav As New RenameDialog()
            If dlgRenameFav.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                ' Indexing by the selected item's Index reaches that same item in Items.
                lvwFavorites.Items(lvwFavorites.SelectedItems(0).Index).Text = dlgRenameFav.Value
                ShowNotification("Your favorite was renamed successfully!", My.Resources.ok)
            End If
        End If

    End Sub


    ''' <summary>
    ''' Saved at once; on closing it is copied to LastPromptFavName, which StartForm_Load reads.
    ''' </summary>
    Private Sub chbPromptFavName_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbPromptFavName.CheckedChanged
        My.Settings.PromptFavName = chbPromptFavName.Checked
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' Saved the same way, and copied to LastPromptFavRemoval on closing.
    ''' </summary>
    Private Sub chbPromptFavRemoval_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbPromptFavRemoval.CheckedChanged
        My.Settings.PromptFavRemoval = chbPromptFavRemoval.Checked
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' Each call makes a new Notification; its Load closes it at once when notifications are off
    ''' and otherwise closes it after the set duration, so callers need not check the setting.
    ''' </summary>
    Private Overloads Sub ShowNotification(notifyTitle As String, icon As Image)
        Dim notice As New Notification()
        notice.picIcon.Image = icon
        notice.lblTitle.Text = notifyTitle
        notice.Show()
    End Sub

    ''' <summary>
    ''' A new loop is appended to lstLoopCollection, and its text is appended to lstProperties,
    ''' where it sits one row below its list index because row 0 holds the speed.
    ''' </summary>
    Private Sub btnAddLoop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddLoop.Click

        Dim addLoopDlg As New AddLoopForm
        If addLoopDlg.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            lstLoopCollection.Add(addLoopDlg.loopItem)
            ' Each read of loopItem builds a new LoopItem from the dialog's controls, so these
            ' reads give equal values.
            lstProperties.Items.Add(addLoopDlg.loopItem.folderName & ", " & addLoopDlg.loopItem.loopNumber & ", " & addLoopDlg.loopItem.loopDelay)

            ' After an Add the count is at least 1, so folder preview is switched on by the first
            ' loop.
            If lstLoopCollection.Count > 0 Then
                btnPreviewFolder.Enabled = True
            End If
        End If

    End Sub

    ''' <summary>
    ''' Row 0 opens the speed editor and later rows the loop at row - 1, e.g. row 2 edits
    ''' lstLoopCollection(1); with nothing selected (-1) nothing happens.
    ''' </summary>
    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit.Click

        If lstProperties.SelectedIndex = -1 Then
            Exit Sub
        ElseIf lstProperties.SelectedIndex = 0 Then
            'Speed editor
            btnRemoveLoop.Enabled = False
            ' Only OK changes the speed; the row text is rebuilt to match, e.g. "Speed: 25 FPS".
            Dim dlgSpeed As New SpeedEditor()
            If dlgSpeed.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                speed = dlgSpeed.propSpeed
                lstProperties.Items(0) = "Speed: " & speed & " FPS"
            End If
        ElseIf lstProperties.SelectedIndex > 0 Then
            Dim addLoopDlg As New AddLoopForm
            ' Edit mode makes AddLoopForm_Load fill in lstLoopCollection(SelectedIndex - 1), the
            ' same item written back below.
            addLoopDlg.propMode = 1 'EDIT mode
            If addLoopDlg.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                lstLoopCollection(lstProperties.SelectedIndex - 1) = addLoopDlg.loopItem
                lstProperties.Items(lstProperties.SelectedIndex) = addLoopDlg.loopItem.folderName & ", " & addLoopDlg.loopItem.loopNumber & ", " & addLoopDlg.loopItem.loopDelay
            End If


        End If
    End Sub

End Class
