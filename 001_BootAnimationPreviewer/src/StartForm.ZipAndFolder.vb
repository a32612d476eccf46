Imports System.IO
Imports System.IO.Path

Imports System.Threading


Imports System.ComponentModel
Imports System.Drawing.Drawing2D

Imports Shell32
Imports Microsoft.Win32.Registry
Imports Microsoft.Win32

Partial Public Class StartForm
    Inherits System.Windows.Forms.Form

    Private ReadOnly Property CurrentDate As String
        Get
            ' Day and month are not zero-padded, so the text has no fixed width and does not sort
            ' in date order.
            CurrentDate = Today.Day & "." & Today.Month & "." & Today.Year & " " & TimeOfDay.ToShortTimeString
        End Get
    End Property

    'Next: Next page of 'Getting Started'.
    Private Sub PictureBox1_Click(sender As Object, e As EventArgs) Handles PictureBox1.Click
        'Images are modified.
        PictureBox1.Image = My.Resources.btnWithFolders_hover
        PictureBox2.Image = My.Resources.btnWithZip_normal

        TabControl1.SelectTab(1)
    End Sub

    'Previous: Previous page of 'Getting Started'.
    Private Sub PictureBox2_Click(sender As Object, e As EventArgs) Handles PictureBox2.Click
        'Images are modified.
        PictureBox2.Image = My.Resources.btnWithZip_clicked
        PictureBox1.Image = My.Resources.btnWithFolders_normal

        TabControl1.SelectTab(0)
    End Sub

    'Verifies the zip file chosen by the user.
    Private Sub btnChooseZip_Click(sender As Object, e As EventArgs) Handles btnChooseZip.Click
        Dim ofd As New OpenFileDialog()
        ofd.Filter = "Android Boot Animations (*.zip)|*.zip"
        ' The dialog result is ignored; a cancel leaves FileName empty, which the next check
        ' treats as no choice.
        ofd.ShowDialog(Me)

        If Not ofd.FileName = String.Empty Then
            Dim tempFolder As String = AppDataPath & "\Boot Animation Previewer\Temp"

            'Zip is extracted into AppData.
            If FileIO.FileSystem.DirectoryExists(tempFolder) Then
                ' Temp is wiped first so that a desc.txt left by an earlier archive cannot make a
                ' new, invalid one pass the check below.
                Directory.Delete(tempFolder, True)
            End If

            FileIO.FileSystem.CreateDirectory(tempFolder)

            'The file demanded by the user is checked.
            Try
                Using archive As Ionic.Zip.ZipFile = Ionic.Zip.ZipFile.Read(ofd.FileName)
                    RefuseEntriesOutside(archive, tempFolder)
                    archive.ExtractAll(tempFolder)
                End Using
            Catch ex As Exception
                ' The error is only shown and the method goes on; because Temp was emptied, a
                ' failed read also fails the desc.txt check.
                MessageBox.Show(ex.Message)
            End Try

            ' desc.txt is looked for only at the top of the extracted tree, so an archive whose
            ' files sit inside a wrapping folder is rejected.
            If Not My.Computer.FileSystem.FileExists(AppDataPath & "\Boot Animation Previewer\Temp\desc.txt") Then

                'Some zip files do not have a desc file; the user is told that the zip is not valid.
                lblStatus.Text = "Please choose a valid boot animation!"
                lblStatus.ForeColor = Color.Orange
            Else

                'If it can be read, it is saved.
                lblStatus.Text = "Your boot animation is all-right!"
                lblStatus.ForeColor = Color.White
                strFileName = ofd.FileName
            End If
        Else

            'If the user chooses to cancel his action, a warning will be displayed.
            lblStatus.Text = "Please choose a boot animation!"
            lblStatus.ForeColor = Color.Gold
        End If
    End Sub

    'Enable/Disable Set Boot Sound button in tab 1.
    Private Sub chbBootSound_CheckedChanged(sender As Object, e As EventArgs) Handles chbBootSound.CheckedChanged
        If chbBootSound.Checked = True Then
            btnChooseBootSound.Enabled = True
        Else
            btnChooseBootSound.Enabled = False
        End If
    End Sub

    'Chooses the boot sound to be played along with the animation.
    Private Sub btnChooseBootSound_Click(sender As Object, e As EventArgs) Handles btnChooseBootSound.Click
        Dim ofd As New OpenFileDialog()

        With ofd
            .Filter = "Mp3 Files(*.mp3)|*.mp3"
        End With

        ofd.ShowDialog(Me)
        ' Cancelling sets bootSound to an empty string, and preview then plays no sound.
        bootSound = ofd.FileName
    End Sub

    'VERY VERY IMPORTANT CODE that displays the animation.
    Public Sub btnPreviewZip_Click(sender As Object, e As EventArgs) Handles btnPreviewZip.Click
        'Last check of the zip.
        If Not FileIO.FileSystem.FileExists(AppDataPath & "\Boot Animation Previewer\Temp\desc.txt") Then
            ' Preview reads whatever is in Temp at this moment, not the file named by strFileName.
            MessageBox.Show("Please choose a valid boot animation!", "Boot Animation Previewer", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else

            'Holder for the images -
            Dim previewer As New UnlimitedPreviewer_Zip

            'For every folder -
            For Each folder As String In FileIO.FileSystem.GetDirectories(AppDataPath & "\Boot Animation Previewer\Temp")
                'Declare. 
                Dim di As New System.IO.DirectoryInfo(folder)
                Dim part As New Images
                Dim frames As New List(Of String)

                ' Each top-level folder becomes one part, named after the folder, holding its
                ' images, which the collection keeps in file-name order.
                For Each folderFile As String In FileIO.FileSystem.GetFiles(folder, FileIO.SearchOption.SearchTopLevelOnly, "*.png", "*.jpg", "*.PNG", "*.JPG", "*.jpeg", "*.JPEG")
                    'Add them to the list -
                    frames.Add(folderFile)
                Next

                'Holder to the images.
                part.Image = frames.ToArray
                'Name the part.
                part.Folder = di.Name

                'Add the part to the list.
                previewer.Collection.Add(part)
            Next

            'Self aligned?
            If My.Settings.AutoSize Then

                ' Needs at least one folder with at least one image, or the index fails. The extra
                ' 16 and 38 pixels leave room for the window frame, e.g. a 480x800 frame gives a
                ' 496x838 window.
                Dim firstFrame As Image = ImageLoader.FromFileNoLock(previewer.Collection.Item(0).Image(0))
                Dim frmWidth As Integer = firstFrame.Size.Width + 16
                Dim frmHeight As Integer = firstFrame.Size.Height + 38
                firstFrame.Dispose()

                Dim frmSize As New Size

                frmSize.Width = frmWidth
                frmSize.Height = frmHeight

                previewer.Size = frmSize
                previewer.StartPosition = FormStartPosition.CenterScreen
                previewer.WindowState = FormWindowState.Normal
            End If

            'Enable the Image Timer, which determines when to change image.
            previewer.ShowImage.Enabled = True

            'Play animation again?
            If radPlayAgain.Checked Then
                previewer.autoPlay = True
            Else
                previewer.autoPlay = False
            End If

            'Display.
            previewer.Show(Me)

            'Boot sound?
            If chbBootSound.Checked = True And bootSound <> String.Empty Then
                ' Stopping first makes a sound that is already playing restart from the beginning
                ' for the new preview.
                Player.Ctlcontrols.stop()
                Player.URL = bootSound
                Player.Ctlcontrols.play()
            End If
        End If
    End Sub

    'Saving properties.
    Private Sub StartForm_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        'Save favorites.
        SaveFavorites()

        'Saves some properties for caching.
        My.Settings.LastAllowDrop = My.Settings.AllowDrop
        My.Settings.LastAutoSize = My.Settings.AutoSize
        My.Settings.LastAutoUpdate = My.Settings.AutoUpdate

        'Divides notification duration by 1000 since it saves in miliseconds.
        My.Settings.LastDuration = CInt(My.Settings.NotificationDuration / 1000)
        My.Settings.LastEnableNotifications = My.Settings.EnableNotifications

        'Remembers whether to prompt if the user wants to name his new favorite or not.
        My.Settings.LastPromptFavName = My.Settings.PromptFavName

        'Question recall when removing a favorite.
        My.Settings.LastPromptFavRemoval = My.Settings.PromptFavRemoval

        'Save.
        My.Settings.Save()
    End Sub

    'Deciding the design of the Menu and then loading.
    Private Sub StartForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Making ExtendAero1 the parent lets the menu picture's transparent areas show that
        ' control instead of the form.
        picMenu.Parent = ExtendAero1
        ' The form always opens on the tab at index 4.
        TabControl1.SelectTab(4)

        'Version.
        lblVersion.Text = My.Application.Info.Version.ToString

        'Get Boot Animation Creator's button's text.
        If FileIO.FileSystem.DirectoryExists(Environment.GetFolderPath(Environment.SpecialFolder.ProgramFilesX86) & "\RALVIRIO BelveZa\Boot Animation Creator") = True Then
            GetBootAnimationCreatorToolStripMenuItem.Text = "Launch Boot Animation Creator"
        Else
            GetBootAnimationCreatorToolStripMenuItem.Text = "Get Boot Animation Creator"
        End If

        'Loading the Properties
        'Drag and Drop?
        chbDragDrop.Checked = My.Settings.LastAllowDrop
        TabPage1.AllowDrop = My.Settings.LastAllowDrop

        'Set the image fit property to autosize?
        chbAutoSize.Checked = My.Settings.LastAutoSize

        'Create the temp directory if it doesn't exist, which it won't most of the times.
        If Not FileIO.FileSystem.DirectoryExists(AppDataPath & "\Boot Animation Previewer\Temp") Then
            FileIO.FileSystem.CreateDirectory(AppDataPath & "\Boot Animation Previewer\Temp")
        End If

        'Display Notifications?
        If My.Settings.LastEnableNotifications = True Then
            chbNotifications.Checked = True
            numDuration.Enabled = True
            ' NumericUpDown throws if the value lies outside its Minimum..Maximum, so LastDuration
            ' must stay in that range.
            numDuration.Value = My.Settings.LastDuration
        Else
            chbNotifications.Checked = False
            numDuration.Enabled = False
        End If

        'Load Favorites.
        If FileIO.FileSystem.FileExists(favoritesFile1) And FileIO.FileSystem.FileExists(favoritesFile2) And FileIO.FileSystem.FileExists(favoritesFile3) Then
            LoadFavorites()
        End If

        'Advanced tab: confirmations and whether to check for updates on launch.
        chbPromptFavName.Checked = My.Settings.LastPromptFavName
        chbPromptFavRemoval.Checked = My.Settings.LastPromptFavRemoval

        chbAutoUpdates.Checked = My.Settings.LastAutoUpdate

        'Result of the last update check.
        If My.Settings.UpdateAvailable = "t" Then
            Dim updateAvailable As New UpdateNotification()
            updateAvailable.Show()
        ElseIf My.Settings.UpdateAvailable = "f" Then
            ShowNotification("Your program is up to date.", My.Resources.ok)
        ElseIf My.Settings.UpdateAvailable = "e" Then
            ShowNotification("There was a problem checking for updates." & System.Environment.NewLine & "Please check your Internet connection.", My.Resources.exclamation)
        End If
    End Sub

    'Let's open the Menu ;)
    Private Sub picMenu_Click(sender As Object, e As EventArgs) Handles picMenu.Click
        picMenu.Image = My.Resources.btnMenu_clicked
        cmsMenu.Show(Control.MousePosition)
    End Sub

    'Menu Close Event
    Private Sub Menu_Closed(sender As Object, e As ToolStripDropDownClosedEventArgs) Handles cmsMenu.Closed
        picMenu.Image = My.Resources.btnMenu_normal
    End Sub

    'Choose a folder with a boot animation.
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        'Where the user gets to select the folder.
        Dim fd As New FolderBrowserDialog()

        With fd
            .Description = "Choose the folder in which your 'part' folders are."
        End With

        'Show the dialog.
        If fd.ShowDialog(Me) = DialogResult.OK Then
            'Declare.
            Dim passed As Boolean

            'Lets see if we have a boot animation.
            Try
                ' Only the first file of the first subfolder is tested. No subfolders, no files,
                ' or a file that is not an image all throw and land in the Catch.
                Dim prevImage As New IO.FileInfo(FileIO.FileSystem.GetFiles(FileIO.FileSystem.GetDirectories(fd.SelectedPath)(0))(0))

                Dim siz As New Size

                ' The image is loaded only to prove it can be read.
                Using firstImage As Image = ImageLoader.FromFileNoLock(prevImage.FullName)
                    siz.Width = firstImage.Width
                    siz.Height = firstImage.Height
                End Using
                passed = True
            Catch
                passed = False
            End Try

            'If only it were a boot animation.
            If passed = False Then
                lblFolderStatus.ForeColor = Color.OrangeRed
                lblFolderStatus.Text = "Please select a folder with a boot animation!"
            Else
                'Prepare the folder collection / List - so that the user can mess with the order of the parts, and later generated again from the list.
                lstFolders.Clear()

                'Now, we add every folder.
                For Each sfolder As String In FileIO.FileSystem.GetDirectories(fd.SelectedPath)
                    ' The order kept here is what the user can later rearrange, starting from the
                    ' order GetDirectories returns.
                    lstFolders.Add(sfolder)
                Next

                'Some defaults..
                lstProperties.Items.Clear()
                ' Part properties and loops from a previously chosen folder are dropped so they
                ' are not applied to the new parts.
                lstLoopCollection.Clear()

                ' A newly chosen folder always starts at 30 frames per second.
                speed = 30
                lstProperties.Items.Add("Speed: " & speed & " FPS")

                'Messages that appear after setting a boot animation folder.
                lblFolderStatus.ForeColor = Color.White
                lblFolderStatus.Text = "Your boot animation is all-right!"
                btnAddLoop.Enabled = True
            End If
        End If
    End Sub

    'Enable/Disable Set Boot Sound button.

    Private Sub chbBootSoundFolder_CheckedChanged(sender As Object, e As EventArgs) Handles chbBootSoundFolder.CheckedChanged
        If chbBootSoundFolder.Checked = True Then
            btnChooseSoundFolder.Enabled = True
        Else
            btnChooseSoundFolder.Enabled = False
        End If
    End Sub

    'Pick the sound.
    Private Sub btnChooseSoundFolder_Click(sender As Object, e As EventArgs) Handles btnChooseSoundFolder.Click
        Dim ofd As New OpenFileDialog()

        With ofd
            .Filter = "Mp3 Files(*.mp3)|*.mp3|Wav Files(*.wav)|*.wav"
        End With

        ofd.ShowDialog(Me)
        bootSound = ofd.FileName
    End Sub

    'Some code that autochecks the radio buttons for playing / stopping the boot animation; as soon as it is finished playing...
    Private Sub chbPlayAgain_CheckedChanged(sender As Object, e As EventArgs) Handles chbPlayAgain.CheckedChanged
        ' The two boxes act like a radio pair: checking one clears the other, and clearing both
        ' re-checks the other one. Setting chbStop here fires its own handler, which finds
        ' chbPlayAgain checked and stops, so the calls do not loop.
        If chbPlayAgain.Checked = True Then
            chbStop.Checked = False
        ElseIf chbPlayAgain.Checked = False And chbStop.Checked = False Then
            chbStop.Checked = True
        End If
    End Sub

    Private Sub chbStop_CheckedChanged(sender As Object, e As EventArgs) Handles chbStop.CheckedChanged
        ' Same rule in the other direction, so exactly one of the two stays checked.
        If chbStop.Checked = True Then
            chbPlayAgain.Checked = False
        ElseIf chbPlayAgain.Checked = False And chbStop.Checked = False Then
            chbPlayAgain.Checked = True
        End If
    End Sub
End Class
