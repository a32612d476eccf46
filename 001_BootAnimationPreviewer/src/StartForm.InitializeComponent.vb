Imports System.Runtime.InteropServices
Imports Ionic.Zip
Imports System.ComponentModel
Partial Public Class StartForm
    Inherits System.Windows.Forms.Form

#Region "Initialize Components"

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(StartForm))
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.btnAddToFavorites = New System.Windows.Forms.Button()
        Me.radStop = New System.Windows.Forms.RadioButton()
        Me.radPlayAgain = New System.Windows.Forms.RadioButton()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Player = New AxWMPLib.AxWindowsMediaPlayer()
        Me.btnChooseBootSound = New System.Windows.Forms.Button()
        Me.chbBootSound = New System.Windows.Forms.CheckBox()
        Me.btnPreviewZip = New System.Windows.Forms.Button()
        Me.lblStatus = New System.Windows.Forms.Label()
        Me.btnChooseZip = New System.Windows.Forms.Button()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.btnRemoveLoop = New System.Windows.Forms.Button()
        Me.btnEdit = New System.Windows.Forms.Button()
        Me.btnAddLoop = New System.Windows.Forms.Button()
        Me.lblFolderStatus = New System.Windows.Forms.Label()
        Me.lstProperties = New System.Windows.Forms.ListBox()
        Me.chbStop = New System.Windows.Forms.CheckBox()
        Me.chbPlayAgain = New System.Windows.Forms.CheckBox()
        Me.lblAutoPlay = New System.Windows.Forms.Label()
        Me.btnChooseSoundFolder = New System.Windows.Forms.Button()
        Me.chbBootSoundFolder = New System.Windows.Forms.CheckBox()
        Me.btnPreviewFolder = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.btnCheckForUpdates = New System.Windows.Forms.Button()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.lblVersion = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.TabPage7 = New System.Windows.Forms.TabPage()
        Me.TabControl2 = New System.Windows.Forms.TabControl()
        Me.TabPage8 = New System.Windows.Forms.TabPage()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.numDuration = New System.Windows.Forms.NumericUpDown()
        Me.chbNotifications = New System.Windows.Forms.CheckBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.chbAutoUpdates = New System.Windows.Forms.CheckBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.TabPage9 = New System.Windows.Forms.TabPage()
        Me.chbDragDrop = New System.Windows.Forms.CheckBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.chbAutoSize = New System.Windows.Forms.CheckBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.TabPage12 = New System.Windows.Forms.TabPage()
        Me.chbPromptFavRemoval = New System.Windows.Forms.CheckBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.chbPromptFavName = New System.Windows.Forms.CheckBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.TabPage10 = New System.Windows.Forms.TabPage()
        Me.btnRename = New System.Windows.Forms.Button()
        Me.btnRemove = New System.Windows.Forms.Button()
        Me.btnPreviewFavorite = New System.Windows.Forms.Button()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.lvwFavorites = New System.Windows.Forms.ListView()
        Me.hdrFileName = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.hdrFilePath = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.hdrDateAdded = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.TabPage11 = New System.Windows.Forms.TabPage()
        Me.btnTroubleshoot = New System.Windows.Forms.Button()
        Me.RichTextBox2 = New System.Windows.Forms.RichTextBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ExtendAero1 = New ExtendAero.ExtendAero()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.btnBack = New System.Windows.Forms.PictureBox()
        Me.picMenu = New System.Windows.Forms.PictureBox()
        Me.cmsMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.OptionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FavoritesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ViewFavoritesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HowToUseBootAnimationPreviewerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WatchTheVideoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReadTheTutorialOnXDADevelopersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GetBootAnimationCreatorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ViewChangelogToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TroubleshootToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.Player, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage7.SuspendLayout()
        Me.TabControl2.SuspendLayout()
        Me.TabPage8.SuspendLayout()
        CType(Me.numDuration, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage9.SuspendLayout()
        Me.TabPage12.SuspendLayout()
        Me.TabPage10.SuspendLayout()
        Me.TabPage11.SuspendLayout()
        CType(Me.btnBack, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cmsMenu.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.AllowDrop = True
        Me.TabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage6)
        Me.TabControl1.Controls.Add(Me.TabPage7)
        Me.TabControl1.Controls.Add(Me.TabPage10)
        Me.TabControl1.Controls.Add(Me.TabPage11)
        Me.TabControl1.Location = New System.Drawing.Point(138, 12)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(596, 433)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.AllowDrop = True
        Me.TabPage1.BackColor = System.Drawing.Color.Black
        Me.TabPage1.Controls.Add(Me.btnAddToFavorites)
        Me.TabPage1.Controls.Add(Me.radStop)
        Me.TabPage1.Controls.Add(Me.radPlayAgain)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.Player)
        Me.TabPage1.Controls.Add(Me.btnChooseBootSound)
        Me.TabPage1.Controls.Add(Me.chbBootSound)
        Me.TabPage1.Controls.Add(Me.btnPreviewZip)
        Me.TabPage1.Controls.Add(Me.lblStatus)
        Me.TabPage1.Controls.Add(Me.btnChooseZip)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(588, 407)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "ZipChooser"
        '
        'btnAddToFavorites
        '
        Me.btnAddToFavorites.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAddToFavorites.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAddToFavorites.ForeColor = System.Drawing.Color.Gold
        Me.btnAddToFavorites.Image = My.Resources.Resources.favorites_add
        Me.btnAddToFavorites.Location = New System.Drawing.Point(425, 76)
        Me.btnAddToFavorites.Name = "btnAddToFavorites"
        Me.btnAddToFavorites.Size = New System.Drawing.Size(38, 38)
        Me.btnAddToFavorites.TabIndex = 11
        Me.ToolTip1.SetToolTip(Me.btnAddToFavorites, "Add to favorites")
        Me.btnAddToFavorites.UseVisualStyleBackColor = True
        '
        'radStop
        '
        Me.radStop.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.radStop.AutoSize = True
        Me.radStop.Checked = True
        Me.radStop.ForeColor = System.Drawing.Color.Gold
        Me.radStop.Location = New System.Drawing.Point(376, 219)
        Me.radStop.Name = "radStop"
        Me.radStop.Size = New System.Drawing.Size(100, 17)
        Me.radStop.TabIndex = 10
        Me.radStop.TabStop = True
        Me.radStop.Text = "Don't play again"
        Me.radStop.UseVisualStyleBackColor = True
        '
        'radPlayAgain
        '
        Me.radPlayAgain.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.radPlayAgain.AutoSize = True
        Me.radPlayAgain.ForeColor = System.Drawing.Color.Gold
        Me.radPlayAgain.Location = New System.Drawing.Point(376, 201)
        Me.radPlayAgain.Name = "radPlayAgain"
        Me.radPlayAgain.Size = New System.Drawing.Size(73, 17)
        Me.radPlayAgain.TabIndex = 9
        Me.radPlayAgain.Text = "Play again"
        Me.radPlayAgain.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.Gold
        Me.Label3.Location = New System.Drawing.Point(373, 184)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(155, 13)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "When the boot animation ends:"
        '
        'Player
        '
        Me.Player.Enabled = True
        Me.Player.Location = New System.Drawing.Point(30, 64)
        Me.Player.Name = "Player"
        Me.Player.OcxState = CType(resources.GetObject("Player.OcxState"), System.Windows.Forms.AxHost.State)
        Me.Player.Size = New System.Drawing.Size(0, 0)
        Me.Player.TabIndex = 6
        Me.Player.Visible = False
        '
        'btnChooseBootSound
        '
        Me.btnChooseBootSound.Enabled = False
        Me.btnChooseBootSound.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnChooseBootSound.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnChooseBootSound.ForeColor = System.Drawing.Color.Gold
        Me.btnChooseBootSound.Location = New System.Drawing.Point(30, 201)
        Me.btnChooseBootSound.Name = "btnChooseBootSound"
        Me.btnChooseBootSound.Size = New System.Drawing.Size(157, 40)
        Me.btnChooseBootSound.TabIndex = 5
        Me.btnChooseBootSound.Text = "Choose boot sound"
        Me.btnChooseBootSound.UseVisualStyleBackColor = True
        '
        'chbBootSound
        '
        Me.chbBootSound.AutoSize = True
        Me.chbBootSound.ForeColor = System.Drawing.Color.Gold
        Me.chbBootSound.Location = New System.Drawing.Point(30, 178)
        Me.chbBootSound.Name = "chbBootSound"
        Me.chbBootSound.Size = New System.Drawing.Size(79, 17)
        Me.chbBootSound.TabIndex = 4
        Me.chbBootSound.Text = "Boot sound"
        Me.chbBootSound.UseVisualStyleBackColor = True
        '
        'btnPreviewZip
        '
        Me.btnPreviewZip.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPreviewZip.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPreviewZip.Font = New System.Drawing.Font("Calibri", 27.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnPreviewZip.ForeColor = System.Drawing.Color.Gold
        Me.btnPreviewZip.Location = New System.Drawing.Point(122, 276)
        Me.btnPreviewZip.Name = "btnPreviewZip"
        Me.btnPreviewZip.Size = New System.Drawing.Size(341, 117)
        Me.btnPreviewZip.TabIndex = 3
        Me.btnPreviewZip.Text = "Preview boot animation"
        Me.btnPreviewZip.UseVisualStyleBackColor = True
        '
        'lblStatus
        '
        Me.lblStatus.AutoSize = True
        Me.lblStatus.ForeColor = System.Drawing.Color.Gold
        Me.lblStatus.Location = New System.Drawing.Point(187, 161)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(0, 13)
        Me.lblStatus.TabIndex = 2
        '
        'btnChooseZip
        '
        Me.btnChooseZip.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnChooseZip.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnChooseZip.Font = New System.Drawing.Font("Calibri", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnChooseZip.ForeColor = System.Drawing.Color.Gold
        Me.btnChooseZip.Location = New System.Drawing.Point(190, 43)
        Me.btnChooseZip.Name = "btnChooseZip"
        Me.btnChooseZip.Size = New System.Drawing.Size(193, 113)
        Me.btnChooseZip.TabIndex = 0
        Me.btnChooseZip.Text = "Choose boot animation"
        Me.ToolTip1.SetToolTip(Me.btnChooseZip, "Choose your boot animation.")
        Me.btnChooseZip.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.AllowDrop = True
        Me.TabPage2.BackColor = System.Drawing.Color.Black
        Me.TabPage2.Controls.Add(Me.btnRemoveLoop)
        Me.TabPage2.Controls.Add(Me.btnEdit)
        Me.TabPage2.Controls.Add(Me.btnAddLoop)
        Me.TabPage2.Controls.Add(Me.lblFolderStatus)
        Me.TabPage2.Controls.Add(Me.lstProperties)
        Me.TabPage2.Controls.Add(Me.chbStop)
        Me.TabPage2.Controls.Add(Me.chbPlayAgain)
        Me.TabPage2.Controls.Add(Me.lblAutoPlay)
        Me.TabPage2.Controls.Add(Me.btnChooseSoundFolder)
        Me.TabPage2.Controls.Add(Me.chbBootSoundFolder)
        Me.TabPage2.Controls.Add(Me.btnPreviewFolder)
        Me.TabPage2.Controls.Add(Me.Button1)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(588, 407)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "FolderChooser"
        '
        'btnRemoveLoop
        '
        Me.btnRemoveLoop.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRemoveLoop.Enabled = False
        Me.btnRemoveLoop.Location = New System.Drawing.Point(268, 246)
        Me.btnRemoveLoop.Name = "btnRemoveLoop"
        Me.btnRemoveLoop.Size = New System.Drawing.Size(97, 35)
        Me.btnRemoveLoop.TabIndex = 46
        Me.btnRemoveLoop.Text = "Remove loop"
        Me.btnRemoveLoop.UseVisualStyleBackColor = True
        '
        'btnEdit
        '
        Me.btnEdit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnEdit.Enabled = False
        Me.btnEdit.Location = New System.Drawing.Point(263, 200)
        Me.btnEdit.Name = "btnEdit"
        Me.btnEdit.Size = New System.Drawing.Size(107, 40)
        Me.btnEdit.TabIndex = 45
        Me.btnEdit.Text = "Edit"
        Me.btnEdit.UseVisualStyleBackColor = True
        '
        'btnAddLoop
        '
        Me.btnAddLoop.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAddLoop.Enabled = False
        Me.btnAddLoop.Location = New System.Drawing.Point(258, 149)
        Me.btnAddLoop.Name = "btnAddLoop"
        Me.btnAddLoop.Size = New System.Drawing.Size(117, 45)
        Me.btnAddLoop.TabIndex = 44
        Me.btnAddLoop.Text = "Add a loop"
        Me.btnAddLoop.UseVisualStyleBackColor = True
        '
        'lblFolderStatus
        '
        Me.lblFolderStatus.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblFolderStatus.AutoSize = True
        Me.lblFolderStatus.Location = New System.Drawing.Point(381, 148)
        Me.lblFolderStatus.Name = "lblFolderStatus"
        Me.lblFolderStatus.Size = New System.Drawing.Size(39, 13)
        Me.lblFolderStatus.TabIndex = 43
        Me.lblFolderStatus.Text = "Label6"
        '
        'lstProperties
        '
        Me.lstProperties.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lstProperties.FormattingEnabled = True
        Me.lstProperties.IntegralHeight = False
        Me.lstProperties.Location = New System.Drawing.Point(20, 149)
        Me.lstProperties.Name = "lstProperties"
        Me.lstProperties.Size = New System.Drawing.Size(232, 160)
        Me.lstProperties.TabIndex = 41
        '
        'chbStop
        '
        Me.chbStop.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chbStop.AutoSize = True
        Me.chbStop.Checked = True
        Me.chbStop.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chbStop.ForeColor = System.Drawing.Color.Gold
        Me.chbStop.Location = New System.Drawing.Point(385, 290)
        Me.chbStop.Name = "chbStop"
        Me.chbStop.Size = New System.Drawing.Size(101, 17)
        Me.chbStop.TabIndex = 40
        Me.chbStop.Text = "Don't play again"
        Me.chbStop.UseVisualStyleBackColor = True
        '
        'chbPlayAgain
        '
        Me.chbPlayAgain.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chbPlayAgain.AutoSize = True
        Me.chbPlayAgain.ForeColor = System.Drawing.Color.Gold
        Me.chbPlayAgain.Location = New System.Drawing.Point(385, 269)
        Me.chbPlayAgain.Name = "chbPlayAgain"
        Me.chbPlayAgain.Size = New System.Drawing.Size(74, 17)
        Me.chbPlayAgain.TabIndex = 39
        Me.chbPlayAgain.Text = "Play again"
        Me.ToolTip1.SetToolTip(Me.chbPlayAgain, "This is useful when you haven't" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "set the looping parameter for the " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "last folder to infinite, and you want" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "the animation to automatically play " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "again after it ends.")
        Me.chbPlayAgain.UseVisualStyleBackColor = True
        '
        'lblAutoPlay
        '
        Me.lblAutoPlay.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblAutoPlay.AutoSize = True
        Me.lblAutoPlay.ForeColor = System.Drawing.Color.Gold
        Me.lblAutoPlay.Location = New System.Drawing.Point(381, 251)
        Me.lblAutoPlay.Name = "lblAutoPlay"
        Me.lblAutoPlay.Size = New System.Drawing.Size(155, 13)
        Me.lblAutoPlay.TabIndex = 38
        Me.lblAutoPlay.Text = "When the boot animation ends:"
        '
        'btnChooseSoundFolder
        '
        Me.btnChooseSoundFolder.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnChooseSoundFolder.Enabled = False
        Me.btnChooseSoundFolder.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnChooseSoundFolder.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnChooseSoundFolder.ForeColor = System.Drawing.Color.Gold
        Me.btnChooseSoundFolder.Location = New System.Drawing.Point(384, 189)
        Me.btnChooseSoundFolder.Name = "btnChooseSoundFolder"
        Me.btnChooseSoundFolder.Size = New System.Drawing.Size(179, 37)
        Me.btnChooseSoundFolder.TabIndex = 36
        Me.btnChooseSoundFolder.Text = "Choose boot sound"
        Me.btnChooseSoundFolder.UseVisualStyleBackColor = True
        '
        'chbBootSoundFolder
        '
        Me.chbBootSoundFolder.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chbBootSoundFolder.AutoSize = True
        Me.chbBootSoundFolder.ForeColor = System.Drawing.Color.Gold
        Me.chbBootSoundFolder.Location = New System.Drawing.Point(432, 166)
        Me.chbBootSoundFolder.Name = "chbBootSoundFolder"
        Me.chbBootSoundFolder.Size = New System.Drawing.Size(79, 17)
        Me.chbBootSoundFolder.TabIndex = 35
        Me.chbBootSoundFolder.Text = "Boot sound"
        Me.chbBootSoundFolder.UseVisualStyleBackColor = True
        '
        'btnPreviewFolder
        '
        Me.btnPreviewFolder.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPreviewFolder.Enabled = False
        Me.btnPreviewFolder.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPreviewFolder.Font = New System.Drawing.Font("Calibri", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnPreviewFolder.ForeColor = System.Drawing.Color.Gold
        Me.btnPreviewFolder.Location = New System.Drawing.Point(20, 318)
        Me.btnPreviewFolder.Name = "btnPreviewFolder"
        Me.btnPreviewFolder.Size = New System.Drawing.Size(543, 76)
        Me.btnPreviewFolder.TabIndex = 17
        Me.btnPreviewFolder.Text = "Preview boot animation"
        Me.btnPreviewFolder.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Calibri", 26.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.Gold
        Me.Button1.Location = New System.Drawing.Point(20, 14)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(543, 126)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "Choose folder"
        Me.ToolTip1.SetToolTip(Me.Button1, "Choose the folder in which your" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "'part' folders are.")
        Me.Button1.UseVisualStyleBackColor = True
        '
        'TabPage3
        '
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(588, 407)
        Me.TabPage3.TabIndex = 9
        Me.TabPage3.Text = "TabPage3"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'TabPage4
        '
        Me.TabPage4.AllowDrop = True
        Me.TabPage4.BackColor = System.Drawing.Color.Black
        Me.TabPage4.Controls.Add(Me.WebBrowser1)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(588, 407)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Changelog"
        '
        'WebBrowser1
        '
        Me.WebBrowser1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WebBrowser1.Location = New System.Drawing.Point(0, 0)
        Me.WebBrowser1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.Size = New System.Drawing.Size(588, 407)
        Me.WebBrowser1.TabIndex = 0
        Me.WebBrowser1.Url = New System.Uri("http://lumensoftworks.example/bootanimationpreviewer-changelog.html", System.UriKind.Absolute)
        '
        'TabPage5
        '
        Me.TabPage5.AllowDrop = True
        Me.TabPage5.BackColor = System.Drawing.Color.Black
        Me.TabPage5.Controls.Add(Me.RichTextBox1)
        Me.TabPage5.Controls.Add(Me.Label10)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(588, 407)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "Welcome Screen"
        '
        'RichTextBox1
        '
        Me.RichTextBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RichTextBox1.BackColor = System.Drawing.Color.Black
        Me.RichTextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox1.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.RichTextBox1.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RichTextBox1.ForeColor = System.Drawing.Color.Gold
        Me.RichTextBox1.Location = New System.Drawing.Point(12, 52)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.ReadOnly = True
        Me.RichTextBox1.Size = New System.Drawing.Size(562, 342)
        Me.RichTextBox1.TabIndex = 1
        Me.RichTextBox1.Text = resources.GetString("RichTextBox1.Text")
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Calibri", 20.0!)
        Me.Label10.ForeColor = System.Drawing.Color.Gold
        Me.Label10.Location = New System.Drawing.Point(6, 16)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(447, 33)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "Welcome to Boot Animation Previewer!"
        '
        'TabPage6
        '
        Me.TabPage6.AllowDrop = True
        Me.TabPage6.BackColor = System.Drawing.Color.Black
        Me.TabPage6.Controls.Add(Me.btnCheckForUpdates)
        Me.TabPage6.Controls.Add(Me.Label37)
        Me.TabPage6.Controls.Add(Me.Label36)
        Me.TabPage6.Controls.Add(Me.Label35)
        Me.TabPage6.Controls.Add(Me.Label34)
        Me.TabPage6.Controls.Add(Me.lblVersion)
        Me.TabPage6.Controls.Add(Me.Label22)
        Me.TabPage6.Controls.Add(Me.Label20)
        Me.TabPage6.Controls.Add(Me.Label19)
        Me.TabPage6.Controls.Add(Me.Label18)
        Me.TabPage6.Controls.Add(Me.PictureBox3)
        Me.TabPage6.Location = New System.Drawing.Point(4, 22)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Size = New System.Drawing.Size(588, 407)
        Me.TabPage6.TabIndex = 5
        Me.TabPage6.Text = "About"
        '
        'btnCheckForUpdates
        '
        Me.btnCheckForUpdates.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCheckForUpdates.ForeColor = System.Drawing.Color.Gold
        Me.btnCheckForUpdates.Location = New System.Drawing.Point(262, 278)
        Me.btnCheckForUpdates.Name = "btnCheckForUpdates"
        Me.btnCheckForUpdates.Size = New System.Drawing.Size(297, 45)
        Me.btnCheckForUpdates.TabIndex = 11
        Me.btnCheckForUpdates.Text = "Check for updates"
        Me.btnCheckForUpdates.UseVisualStyleBackColor = True
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label37.ForeColor = System.Drawing.Color.Gold
        Me.Label37.Location = New System.Drawing.Point(259, 160)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(300, 75)
        Me.Label37.TabIndex = 10
        Me.Label37.Text = "System requirements:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "-Windows XP SP3 or later (Windows 7 recommended)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "-128MB RAM" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "-Microsoft .NET Fr" &
    "amework 4 or later" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "-At least 50MB of free space"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label36.ForeColor = System.Drawing.Color.Gold
        Me.Label36.Location = New System.Drawing.Point(258, 132)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(260, 19)
        Me.Label36.TabIndex = 9
        Me.Label36.Text = "Developed by: Sam Carter"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.Gold
        Me.Label35.Location = New System.Drawing.Point(258, 113)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(211, 19)
        Me.Label35.TabIndex = 8
        Me.Label35.Text = "Developed in: Visual Basic.NET"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.Gold
        Me.Label34.Location = New System.Drawing.Point(258, 94)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(289, 19)
        Me.Label34.TabIndex = 7
        Me.Label34.Text = "Developed on: Microsoft .NET Framework 4"
        '
        'lblVersion
        '
        Me.lblVersion.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblVersion.AutoSize = True
        Me.lblVersion.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblVersion.ForeColor = System.Drawing.Color.Gold
        Me.lblVersion.Location = New System.Drawing.Point(143, 340)
        Me.lblVersion.Name = "lblVersion"
        Me.lblVersion.Size = New System.Drawing.Size(0, 19)
        Me.lblVersion.TabIndex = 5
        '
        'Label22
        '
        Me.Label22.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Gold
        Me.Label22.Location = New System.Drawing.Point(19, 340)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(118, 19)
        Me.Label22.TabIndex = 4
        Me.Label22.Text = "Program version:"
        '
        'Label20
        '
        Me.Label20.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Gold
        Me.Label20.Location = New System.Drawing.Point(10, 378)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(357, 19)
        Me.Label20.TabIndex = 2
        Me.Label20.Text = "Copyright © Lumen Softworks 2012. All rights reserved."
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Gold
        Me.Label19.Location = New System.Drawing.Point(19, 56)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(127, 19)
        Me.Label19.TabIndex = 1
        Me.Label19.Text = "by Lumen Softworks"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Calibri", 27.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Gold
        Me.Label18.Location = New System.Drawing.Point(6, 11)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(414, 45)
        Me.Label18.TabIndex = 0
        Me.Label18.Text = "Boot Animation Previewer"
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = My.Resources.Resources.boot_animation_previewer
        Me.PictureBox3.Location = New System.Drawing.Point(23, 94)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(229, 229)
        Me.PictureBox3.TabIndex = 6
        Me.PictureBox3.TabStop = False
        '
        'TabPage7
        '
        Me.TabPage7.AllowDrop = True
        Me.TabPage7.BackColor = System.Drawing.Color.Black
        Me.TabPage7.Controls.Add(Me.TabControl2)
        Me.TabPage7.Controls.Add(Me.Label21)
        Me.TabPage7.Location = New System.Drawing.Point(4, 22)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Size = New System.Drawing.Size(588, 407)
        Me.TabPage7.TabIndex = 6
        Me.TabPage7.Text = "Settings"
        '
        'TabControl2
        '
        Me.TabControl2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl2.Controls.Add(Me.TabPage8)
        Me.TabControl2.Controls.Add(Me.TabPage9)
        Me.TabControl2.Controls.Add(Me.TabPage12)
        Me.TabControl2.Location = New System.Drawing.Point(6, 53)
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.SelectedIndex = 0
        Me.TabControl2.Size = New System.Drawing.Size(568, 341)
        Me.TabControl2.TabIndex = 1
        '
        'TabPage8
        '
        Me.TabPage8.AllowDrop = True
        Me.TabPage8.BackColor = System.Drawing.Color.Black
        Me.TabPage8.Controls.Add(Me.Label29)
        Me.TabPage8.Controls.Add(Me.Label28)
        Me.TabPage8.Controls.Add(Me.numDuration)
        Me.TabPage8.Controls.Add(Me.chbNotifications)
        Me.TabPage8.Controls.Add(Me.Label24)
        Me.TabPage8.Controls.Add(Me.chbAutoUpdates)
        Me.TabPage8.Controls.Add(Me.Label23)
        Me.TabPage8.Location = New System.Drawing.Point(4, 22)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage8.Size = New System.Drawing.Size(560, 315)
        Me.TabPage8.TabIndex = 0
        Me.TabPage8.Text = "General"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.ForeColor = System.Drawing.Color.Gold
        Me.Label29.Location = New System.Drawing.Point(157, 114)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(46, 13)
        Me.Label29.TabIndex = 6
        Me.Label29.Text = "seconds"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.ForeColor = System.Drawing.Color.Gold
        Me.Label28.Location = New System.Drawing.Point(7, 114)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(106, 13)
        Me.Label28.TabIndex = 5
        Me.Label28.Text = "Notification duration:"
        '
        'numDuration
        '
        Me.numDuration.Location = New System.Drawing.Point(119, 112)
        Me.numDuration.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.numDuration.Minimum = New Decimal(New Integer() {3, 0, 0, 0})
        Me.numDuration.Name = "numDuration"
        Me.numDuration.Size = New System.Drawing.Size(32, 21)
        Me.numDuration.TabIndex = 4
        Me.numDuration.Value = New Decimal(New Integer() {3, 0, 0, 0})
        '
        'chbNotifications
        '
        Me.chbNotifications.AutoSize = True
        Me.chbNotifications.Checked = True
        Me.chbNotifications.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chbNotifications.ForeColor = System.Drawing.Color.Gold
        Me.chbNotifications.Location = New System.Drawing.Point(10, 85)
        Me.chbNotifications.Name = "chbNotifications"
        Me.chbNotifications.Size = New System.Drawing.Size(118, 17)
        Me.chbNotifications.TabIndex = 3
        Me.chbNotifications.Text = "Enable notifications"
        Me.chbNotifications.UseVisualStyleBackColor = True
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.Gold
        Me.Label24.Location = New System.Drawing.Point(6, 59)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(109, 23)
        Me.Label24.TabIndex = 2
        Me.Label24.Text = "Notifications"
        '
        'chbAutoUpdates
        '
        Me.chbAutoUpdates.AutoSize = True
        Me.chbAutoUpdates.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.chbAutoUpdates.ForeColor = System.Drawing.Color.Gold
        Me.chbAutoUpdates.Location = New System.Drawing.Point(10, 29)
        Me.chbAutoUpdates.Name = "chbAutoUpdates"
        Me.chbAutoUpdates.Size = New System.Drawing.Size(195, 17)
        Me.chbAutoUpdates.TabIndex = 1
        Me.chbAutoUpdates.Text = "Always check for updates on startup"
        Me.chbAutoUpdates.UseVisualStyleBackColor = True
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.Gold
        Me.Label23.Location = New System.Drawing.Point(6, 3)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(156, 23)
        Me.Label23.TabIndex = 0
        Me.Label23.Text = "Automatic updates"
        '
        'TabPage9
        '
        Me.TabPage9.AllowDrop = True
        Me.TabPage9.BackColor = System.Drawing.Color.Black
        Me.TabPage9.Controls.Add(Me.chbDragDrop)
        Me.TabPage9.Controls.Add(Me.Label26)
        Me.TabPage9.Controls.Add(Me.chbAutoSize)
        Me.TabPage9.Controls.Add(Me.Label25)
        Me.TabPage9.Location = New System.Drawing.Point(4, 22)
        Me.TabPage9.Name = "TabPage9"
        Me.TabPage9.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage9.Size = New System.Drawing.Size(560, 315)
        Me.TabPage9.TabIndex = 1
        Me.TabPage9.Text = "Previewer"
        '
        'chbDragDrop
        '
        Me.chbDragDrop.AutoSize = True
        Me.chbDragDrop.ForeColor = System.Drawing.Color.Gold
        Me.chbDragDrop.Location = New System.Drawing.Point(10, 91)
        Me.chbDragDrop.Name = "chbDragDrop"
        Me.chbDragDrop.Size = New System.Drawing.Size(167, 17)
        Me.chbDragDrop.TabIndex = 4
        Me.chbDragDrop.Text = "Enable Drag and Drop function"
        Me.chbDragDrop.UseVisualStyleBackColor = True
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.Gold
        Me.Label26.Location = New System.Drawing.Point(6, 65)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(123, 23)
        Me.Label26.TabIndex = 3
        Me.Label26.Text = "Drag and Drop"
        '
        'chbAutoSize
        '
        Me.chbAutoSize.AutoSize = True
        Me.chbAutoSize.ForeColor = System.Drawing.Color.Gold
        Me.chbAutoSize.Location = New System.Drawing.Point(10, 29)
        Me.chbAutoSize.Name = "chbAutoSize"
        Me.chbAutoSize.Size = New System.Drawing.Size(437, 17)
        Me.chbAutoSize.TabIndex = 2
        Me.chbAutoSize.Text = "Enable the Previewer window to set its size automatically based on your boot ani" &
    "mation"
        Me.chbAutoSize.UseVisualStyleBackColor = True
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.Gold
        Me.Label25.Location = New System.Drawing.Point(6, 3)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(148, 23)
        Me.Label25.TabIndex = 1
        Me.Label25.Text = "Auto-size window"
        '
        'TabPage12
        '
        Me.TabPage12.BackColor = System.Drawing.Color.Black
        Me.TabPage12.Controls.Add(Me.chbPromptFavRemoval)
        Me.TabPage12.Controls.Add(Me.Label5)
        Me.TabPage12.Controls.Add(Me.chbPromptFavName)
        Me.TabPage12.Controls.Add(Me.Label4)
        Me.TabPage12.Location = New System.Drawing.Point(4, 22)
        Me.TabPage12.Name = "TabPage12"
        Me.TabPage12.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage12.Size = New System.Drawing.Size(560, 315)
        Me.TabPage12.TabIndex = 2
        Me.TabPage12.Text = "Favorites"
        '
        'chbPromptFavRemoval
        '
        Me.chbPromptFavRemoval.AutoSize = True
        Me.chbPromptFavRemoval.Checked = True
        Me.chbPromptFavRemoval.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chbPromptFavRemoval.ForeColor = System.Drawing.Color.Gold
        Me.chbPromptFavRemoval.Location = New System.Drawing.Point(10, 91)
        Me.chbPromptFavRemoval.Name = "chbPromptFavRemoval"
        Me.chbPromptFavRemoval.Size = New System.Drawing.Size(233, 17)
        Me.chbPromptFavRemoval.TabIndex = 6
        Me.chbPromptFavRemoval.Text = "Prompt for approval when removing favorite"
        Me.chbPromptFavRemoval.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Gold
        Me.Label5.Location = New System.Drawing.Point(6, 65)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(113, 23)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "Manipulation"
        '
        'chbPromptFavName
        '
        Me.chbPromptFavName.AutoSize = True
        Me.chbPromptFavName.ForeColor = System.Drawing.Color.Gold
        Me.chbPromptFavName.Location = New System.Drawing.Point(10, 29)
        Me.chbPromptFavName.Name = "chbPromptFavName"
        Me.chbPromptFavName.Size = New System.Drawing.Size(206, 17)
        Me.chbPromptFavName.TabIndex = 4
        Me.chbPromptFavName.Text = "Prompt for name when adding favorite"
        Me.chbPromptFavName.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Gold
        Me.Label4.Location = New System.Drawing.Point(6, 3)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(55, 23)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Name"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Calibri", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Gold
        Me.Label21.Location = New System.Drawing.Point(6, 11)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(120, 39)
        Me.Label21.TabIndex = 0
        Me.Label21.Text = "Settings"
        '
        'TabPage10
        '
        Me.TabPage10.BackColor = System.Drawing.Color.Black
        Me.TabPage10.Controls.Add(Me.btnRename)
        Me.TabPage10.Controls.Add(Me.btnRemove)
        Me.TabPage10.Controls.Add(Me.btnPreviewFavorite)
        Me.TabPage10.Controls.Add(Me.Label27)
        Me.TabPage10.Controls.Add(Me.lvwFavorites)
        Me.TabPage10.Location = New System.Drawing.Point(4, 22)
        Me.TabPage10.Name = "TabPage10"
        Me.TabPage10.Size = New System.Drawing.Size(588, 407)
        Me.TabPage10.TabIndex = 7
        Me.TabPage10.Text = "Favorites"
        '
        'btnRename
        '
        Me.btnRename.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRename.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRename.ForeColor = System.Drawing.Color.Gold
        Me.btnRename.Location = New System.Drawing.Point(418, 357)
        Me.btnRename.Name = "btnRename"
        Me.btnRename.Size = New System.Drawing.Size(75, 38)
        Me.btnRename.TabIndex = 4
        Me.btnRename.Text = "Rename"
        Me.btnRename.UseVisualStyleBackColor = True
        '
        'btnRemove
        '
        Me.btnRemove.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRemove.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRemove.ForeColor = System.Drawing.Color.Gold
        Me.btnRemove.Location = New System.Drawing.Point(499, 357)
        Me.btnRemove.Name = "btnRemove"
        Me.btnRemove.Size = New System.Drawing.Size(75, 38)
        Me.btnRemove.TabIndex = 3
        Me.btnRemove.Text = "Remove"
        Me.btnRemove.UseVisualStyleBackColor = True
        '
        'btnPreviewFavorite
        '
        Me.btnPreviewFavorite.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPreviewFavorite.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPreviewFavorite.ForeColor = System.Drawing.Color.Gold
        Me.btnPreviewFavorite.Location = New System.Drawing.Point(337, 357)
        Me.btnPreviewFavorite.Name = "btnPreviewFavorite"
        Me.btnPreviewFavorite.Size = New System.Drawing.Size(75, 38)
        Me.btnPreviewFavorite.TabIndex = 2
        Me.btnPreviewFavorite.Text = "Preview"
        Me.btnPreviewFavorite.UseVisualStyleBackColor = True
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Calibri", 27.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.Gold
        Me.Label27.Location = New System.Drawing.Point(6, 11)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(155, 45)
        Me.Label27.TabIndex = 1
        Me.Label27.Text = "Favorites"
        '
        'lvwFavorites
        '
        Me.lvwFavorites.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lvwFavorites.BackColor = System.Drawing.Color.Black
        Me.lvwFavorites.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.hdrFileName, Me.hdrFilePath, Me.hdrDateAdded})
        Me.lvwFavorites.ForeColor = System.Drawing.Color.Gold
        Me.lvwFavorites.Location = New System.Drawing.Point(14, 59)
        Me.lvwFavorites.MultiSelect = False
        Me.lvwFavorites.Name = "lvwFavorites"
        Me.lvwFavorites.Size = New System.Drawing.Size(560, 292)
        Me.lvwFavorites.TabIndex = 0
        Me.lvwFavorites.UseCompatibleStateImageBehavior = False
        Me.lvwFavorites.View = System.Windows.Forms.View.Details
        '
        'hdrFileName
        '
        Me.hdrFileName.Text = "Name"
        Me.hdrFileName.Width = 198
        '
        'hdrFilePath
        '
        Me.hdrFilePath.Tag = ""
        Me.hdrFilePath.Text = "File Path"
        Me.hdrFilePath.Width = 290
        '
        'hdrDateAdded
        '
        Me.hdrDateAdded.Text = "Date Added"
        Me.hdrDateAdded.Width = 157
        '
        'TabPage11
        '
        Me.TabPage11.BackColor = System.Drawing.Color.Black
        Me.TabPage11.Controls.Add(Me.btnTroubleshoot)
        Me.TabPage11.Controls.Add(Me.RichTextBox2)
        Me.TabPage11.Controls.Add(Me.Label38)
        Me.TabPage11.Location = New System.Drawing.Point(4, 22)
        Me.TabPage11.Name = "TabPage11"
        Me.TabPage11.Size = New System.Drawing.Size(588, 407)
        Me.TabPage11.TabIndex = 8
        Me.TabPage11.Text = "Troubleshoot"
        '
        'btnTroubleshoot
        '
        Me.btnTroubleshoot.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnTroubleshoot.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTroubleshoot.Font = New System.Drawing.Font("Calibri", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnTroubleshoot.ForeColor = System.Drawing.Color.Gold
        Me.btnTroubleshoot.Location = New System.Drawing.Point(14, 278)
        Me.btnTroubleshoot.Name = "btnTroubleshoot"
        Me.btnTroubleshoot.Size = New System.Drawing.Size(560, 116)
        Me.btnTroubleshoot.TabIndex = 5
        Me.btnTroubleshoot.Text = "Troubleshoot"
        Me.btnTroubleshoot.UseVisualStyleBackColor = True
        '
        'RichTextBox2
        '
        Me.RichTextBox2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RichTextBox2.BackColor = System.Drawing.Color.Black
        Me.RichTextBox2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox2.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.RichTextBox2.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.RichTextBox2.ForeColor = System.Drawing.Color.Gold
        Me.RichTextBox2.Location = New System.Drawing.Point(14, 59)
        Me.RichTextBox2.Name = "RichTextBox2"
        Me.RichTextBox2.ReadOnly = True
        Me.RichTextBox2.Size = New System.Drawing.Size(560, 143)
        Me.RichTextBox2.TabIndex = 4
        Me.RichTextBox2.Text = resources.GetString("RichTextBox2.Text")
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Calibri", 27.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.Gold
        Me.Label38.Location = New System.Drawing.Point(6, 11)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(262, 45)
        Me.Label38.TabIndex = 2
        Me.Label38.Text = "Troubleshooting"
        '
        'Panel1
        '
        Me.Panel1.AllowDrop = True
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Panel1.Location = New System.Drawing.Point(132, -2)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(10, 443)
        Me.Panel1.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Gold
        Me.Label1.Location = New System.Drawing.Point(6, 174)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(107, 46)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Choose your" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "method:"
        '
        'ExtendAero1
        '
        Me.ExtendAero1.AllowDrop = True
        Me.ExtendAero1.BackColor = System.Drawing.Color.Transparent
        Me.ExtendAero1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ExtendAero1.Location = New System.Drawing.Point(0, 0)
        Me.ExtendAero1.Name = "ExtendAero1"
        Me.ExtendAero1.Size = New System.Drawing.Size(728, 42)
        Me.ExtendAero1.TabIndex = 11
        '
        'btnBack
        '
        Me.btnBack.Image = CType(resources.GetObject("btnBack.Image"), System.Drawing.Image)
        Me.btnBack.Location = New System.Drawing.Point(28, 66)
        Me.btnBack.Name = "btnBack"
        Me.btnBack.Size = New System.Drawing.Size(71, 71)
        Me.btnBack.TabIndex = 13
        Me.btnBack.TabStop = False
        Me.ToolTip1.SetToolTip(Me.btnBack, "Go back to the Welcome screen.")
        '
        'picMenu
        '
        Me.picMenu.Image = CType(resources.GetObject("picMenu.Image"), System.Drawing.Image)
        Me.picMenu.Location = New System.Drawing.Point(8, 6)
        Me.picMenu.Name = "picMenu"
        Me.picMenu.Size = New System.Drawing.Size(74, 26)
        Me.picMenu.TabIndex = 12
        Me.picMenu.TabStop = False
        Me.ToolTip1.SetToolTip(Me.picMenu, "Opens the menu.")
        '
        'cmsMenu
        '
        Me.cmsMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OptionsToolStripMenuItem, Me.FavoritesToolStripMenuItem, Me.HelpToolStripMenuItem, Me.ExitToolStripMenuItem})
        Me.cmsMenu.Name = "Menu"
        Me.cmsMenu.Size = New System.Drawing.Size(122, 92)
        '
        'OptionsToolStripMenuItem
        '
        Me.OptionsToolStripMenuItem.BackColor = System.Drawing.Color.Black
        Me.OptionsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SettingsToolStripMenuItem})
        Me.OptionsToolStripMenuItem.ForeColor = System.Drawing.Color.Gold
        Me.OptionsToolStripMenuItem.Image = My.Resources.Resources.settings
        Me.OptionsToolStripMenuItem.Name = "OptionsToolStripMenuItem"
        Me.OptionsToolStripMenuItem.Size = New System.Drawing.Size(121, 22)
        Me.OptionsToolStripMenuItem.Text = "Options"
        '
        'SettingsToolStripMenuItem
        '
        Me.SettingsToolStripMenuItem.BackColor = System.Drawing.Color.Black
        Me.SettingsToolStripMenuItem.ForeColor = System.Drawing.Color.Gold
        Me.SettingsToolStripMenuItem.Image = My.Resources.Resources.settings
        Me.SettingsToolStripMenuItem.Name = "SettingsToolStripMenuItem"
        Me.SettingsToolStripMenuItem.Size = New System.Drawing.Size(116, 22)
        Me.SettingsToolStripMenuItem.Text = "Settings"
        '
        'FavoritesToolStripMenuItem
        '
        Me.FavoritesToolStripMenuItem.BackColor = System.Drawing.Color.Black
        Me.FavoritesToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ViewFavoritesToolStripMenuItem})
        Me.FavoritesToolStripMenuItem.ForeColor = System.Drawing.Color.Gold
        Me.FavoritesToolStripMenuItem.Image = My.Resources.Resources.favorites
        Me.FavoritesToolStripMenuItem.Name = "FavoritesToolStripMenuItem"
        Me.FavoritesToolStripMenuItem.Size = New System.Drawing.Size(121, 22)
        Me.FavoritesToolStripMenuItem.Text = "Favorites"
        '
        'ViewFavoritesToolStripMenuItem
        '
        Me.ViewFavoritesToolStripMenuItem.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.ViewFavoritesToolStripMenuItem.ForeColor = System.Drawing.Color.Gold
        Me.ViewFavoritesToolStripMenuItem.Image = My.Resources.Resources.favorites
        Me.ViewFavoritesToolStripMenuItem.Name = "ViewFavoritesToolStripMenuItem"
        Me.ViewFavoritesToolStripMenuItem.Size = New System.Drawing.Size(149, 22)
        Me.ViewFavoritesToolStripMenuItem.Text = "View Favorites"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.BackColor = System.Drawing.Color.Black
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HowToUseBootAnimationPreviewerToolStripMenuItem, Me.AboutToolStripMenuItem, Me.GetBootAnimationCreatorToolStripMenuItem, Me.ViewChangelogToolStripMenuItem, Me.TroubleshootToolStripMenuItem})
        Me.HelpToolStripMenuItem.ForeColor = System.Drawing.Color.Gold
        Me.HelpToolStripMenuItem.Image = My.Resources.Resources.help
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(121, 22)
        Me.HelpToolStripMenuItem.Text = "Help"
        '
        'HowToUseBootAnimationPreviewerToolStripMenuItem
        '
        Me.HowToUseBootAnimationPreviewerToolStripMenuItem.BackColor = System.Drawing.Color.Black
        Me.HowToUseBootAnimationPreviewerToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.WatchTheVideoToolStripMenuItem, Me.ReadTheTutorialOnXDADevelopersToolStripMenuItem})
        Me.HowToUseBootAnimationPreviewerToolStripMenuItem.ForeColor = System.Drawing.Color.Gold
        Me.HowToUseBootAnimationPreviewerToolStripMenuItem.Image = My.Resources.Resources.help
        Me.HowToUseBootAnimationPreviewerToolStripMenuItem.Name = "HowToUseBootAnimationPreviewerToolStripMenuItem"
        Me.HowToUseBootAnimationPreviewerToolStripMenuItem.Size = New System.Drawing.Size(275, 22)
        Me.HowToUseBootAnimationPreviewerToolStripMenuItem.Text = "How to use Boot Animation Previewer"
        '
        'WatchTheVideoToolStripMenuItem
        '
        Me.WatchTheVideoToolStripMenuItem.BackColor = System.Drawing.Color.Black
        Me.WatchTheVideoToolStripMenuItem.ForeColor = System.Drawing.Color.Gold
        Me.WatchTheVideoToolStripMenuItem.Name = "WatchTheVideoToolStripMenuItem"
        Me.WatchTheVideoToolStripMenuItem.Size = New System.Drawing.Size(268, 22)
        Me.WatchTheVideoToolStripMenuItem.Text = "Watch the video!"
        '
        'ReadTheTutorialOnXDADevelopersToolStripMenuItem
        '
        Me.ReadTheTutorialOnXDADevelopersToolStripMenuItem.BackColor = System.Drawing.Color.Black
        Me.ReadTheTutorialOnXDADevelopersToolStripMenuItem.ForeColor = System.Drawing.Color.Gold
        Me.ReadTheTutorialOnXDADevelopersToolStripMenuItem.Name = "ReadTheTutorialOnXDADevelopersToolStripMenuItem"
        Me.ReadTheTutorialOnXDADevelopersToolStripMenuItem.Size = New System.Drawing.Size(268, 22)
        Me.ReadTheTutorialOnXDADevelopersToolStripMenuItem.Text = "Read the tutorial on XDA Developers!"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.BackColor = System.Drawing.Color.Black
        Me.AboutToolStripMenuItem.ForeColor = System.Drawing.Color.Gold
        Me.AboutToolStripMenuItem.Image = My.Resources.Resources.info
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(275, 22)
        Me.AboutToolStripMenuItem.Text = "About"
        '
        'GetBootAnimationCreatorToolStripMenuItem
        '
        Me.GetBootAnimationCreatorToolStripMenuItem.BackColor = System.Drawing.Color.Black
        Me.GetBootAnimationCreatorToolStripMenuItem.ForeColor = System.Drawing.Color.Gold
        Me.GetBootAnimationCreatorToolStripMenuItem.Image = My.Resources.Resources.download
        Me.GetBootAnimationCreatorToolStripMenuItem.Name = "GetBootAnimationCreatorToolStripMenuItem"
        Me.GetBootAnimationCreatorToolStripMenuItem.Size = New System.Drawing.Size(275, 22)
        Me.GetBootAnimationCreatorToolStripMenuItem.Text = "Get Boot Animation Creator"
        '
        'ViewChangelogToolStripMenuItem
        '
        Me.ViewChangelogToolStripMenuItem.BackColor = System.Drawing.Color.Black
        Me.ViewChangelogToolStripMenuItem.ForeColor = System.Drawing.Color.Gold
        Me.ViewChangelogToolStripMenuItem.Image = My.Resources.Resources.changelog
        Me.ViewChangelogToolStripMenuItem.Name = "ViewChangelogToolStripMenuItem"
        Me.ViewChangelogToolStripMenuItem.Size = New System.Drawing.Size(275, 22)
        Me.ViewChangelogToolStripMenuItem.Text = "View changelog"
        '
        'TroubleshootToolStripMenuItem
        '
        Me.TroubleshootToolStripMenuItem.BackColor = System.Drawing.Color.Black
        Me.TroubleshootToolStripMenuItem.ForeColor = System.Drawing.Color.Gold
        Me.TroubleshootToolStripMenuItem.Image = My.Resources.Resources.troubleshoot
        Me.TroubleshootToolStripMenuItem.Name = "TroubleshootToolStripMenuItem"
        Me.TroubleshootToolStripMenuItem.Size = New System.Drawing.Size(275, 22)
        Me.TroubleshootToolStripMenuItem.Text = "Troubleshoot"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.BackColor = System.Drawing.Color.Black
        Me.ExitToolStripMenuItem.ForeColor = System.Drawing.Color.Gold
        Me.ExitToolStripMenuItem.Image = My.Resources.Resources._exit
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(121, 22)
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'PictureBox2
        '
        Me.PictureBox2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(0, 232)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(132, 106)
        Me.PictureBox2.TabIndex = 3
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(0, 335)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(132, 106)
        Me.PictureBox1.TabIndex = 2
        Me.PictureBox1.TabStop = False
        '
        'StartForm
        '
        Me.AllowDrop = True
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(728, 440)
        Me.Controls.Add(Me.btnBack)
        Me.Controls.Add(Me.picMenu)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.ExtendAero1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.TabControl1)
        Me.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(744, 478)
        Me.Name = "StartForm"
        Me.Text = "Boot Animation Previewer"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        CType(Me.Player, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage6.PerformLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage7.ResumeLayout(False)
        Me.TabPage7.PerformLayout()
        Me.TabControl2.ResumeLayout(False)
        Me.TabPage8.ResumeLayout(False)
        Me.TabPage8.PerformLayout()
        CType(Me.numDuration, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage9.ResumeLayout(False)
        Me.TabPage9.PerformLayout()
        Me.TabPage12.ResumeLayout(False)
        Me.TabPage12.PerformLayout()
        Me.TabPage10.ResumeLayout(False)
        Me.TabPage10.PerformLayout()
        Me.TabPage11.ResumeLayout(False)
        Me.TabPage11.PerformLayout()
        CType(Me.btnBack, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picMenu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cmsMenu.ResumeLayout(False)
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

#End Region

End Class
