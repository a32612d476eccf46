' Declares the main form's designer-managed controls alongside public state that other code reads
' and writes: the boot sound, folder and loop lists, speed, the chosen animation file and three
' favorites file paths. The per-user application data folder anchors those paths, and the
' constructor builds the controls.
Imports Ionic.Zip

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class StartForm
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses bind to these controls' events; each field stays Nothing
    ''' until assigned.
    ''' </summary>
    Friend WithEvents btnRemove As System.Windows.Forms.Button
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents numDuration As System.Windows.Forms.NumericUpDown
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents btnCheckForUpdates As System.Windows.Forms.Button
    Friend WithEvents TroubleshootToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TabPage11 As System.Windows.Forms.TabPage
    Friend WithEvents btnTroubleshoot As System.Windows.Forms.Button
    Friend WithEvents RichTextBox2 As System.Windows.Forms.RichTextBox
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents lstProperties As System.Windows.Forms.ListBox
    Friend WithEvents btnRename As System.Windows.Forms.Button
    Friend WithEvents TabPage12 As System.Windows.Forms.TabPage
    Friend WithEvents chbPromptFavRemoval As System.Windows.Forms.CheckBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents chbPromptFavName As System.Windows.Forms.CheckBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lblFolderStatus As System.Windows.Forms.Label
    Friend WithEvents btnRemoveLoop As System.Windows.Forms.Button
    Friend WithEvents btnEdit As System.Windows.Forms.Button
    Friend WithEvents btnAddLoop As System.Windows.Forms.Button
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage

    ''' <summary>
    ''' Starts as an empty string rather than Nothing, so string checks on it need no null test.
    ''' </summary>
    Public bootSound As String = String.Empty

    ''' <summary>
    ''' Both lists are created at construction, so callers can Add to them immediately without a
    ''' Nothing check.
    ''' </summary>
    Public lstFolders As New List(Of String)
    Public lstLoopCollection As New List(Of LoopItem)
    Public speed As Integer = 30
    ''' <summary>
    ''' Field initializers run in declaration order, so AppDataPath must precede the favorites paths
    ''' built from it.
    ''' </summary>
    Public AppDataPath As String = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData)
    Public strFileName As String = String.Empty
    ''' <summary>
    ''' The path is joined with a literal backslash, giving for example &lt;AppData&gt;\Boot
    ''' Animation Previewer\FavoritesFile1.bff.
    ''' </summary>
    Public favoritesFile1 As String = AppDataPath + "\Boot Animation Previewer\FavoritesFile1.bff"
    Public favoritesFile2 As String = AppDataPath + "\Boot Animation Previewer\FavoritesFile2.bff"
    Public favoritesFile3 As String = AppDataPath + "\Boot Animation Previewer\FavoritesFile3.bff"

    ''' <summary>
    ''' Where the Boot Animation Creator installer is saved; the download thread reads it. It is
    ''' not the chosen animation, which strFileName holds.
    ''' </summary>
    Private installerFile As String = String.Empty

    ''' <summary>
    ''' Field initializers have already run when this body starts, so every path above is set before
    ''' the controls are built.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally guarantees the base Dispose runs even if disposing the component container
        ' throws.
        Try
            ' When called from a finalizer, disposing is False and managed components are left
            ' alone.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
