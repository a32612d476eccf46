Imports System.Xml.Linq

''' <summary>The start and the update check on start: the program as My.Application starts it.</summary>
Public Class StartTests

    ''' <summary>Runs the program's own Main on a thread of its own until its main window shows.</summary>
    Private Shared Function StartProgram(ByRef program As Thread) As StartForm
        ' This disposes the forms of earlier tests, so that Shown finds only the windows this
        ' program opens.
        Ui.Run(AddressOf Ui.CloseAll)
        ' The entry point takes a String array, so the empty array is the single element of the
        ' argument array.
        program = New Thread(Sub() GetType(StartForm).Assembly.EntryPoint.Invoke(Nothing, {New String() {}}))
        ' Windows Forms and its dialogs need a single-threaded apartment.
        program.SetApartmentState(ApartmentState.STA)
        program.Start()
        Dim splash As SplashScreen1 = Ui.Shown(Of SplashScreen1)()
        ' The main window is looked for only after the splash has hidden.
        Ui.WaitUntil(Function() Not splash.Visible)
        Return Ui.Shown(Of StartForm)()
    End Function

    Private Shared Sub CloseProgram(main As StartForm, program As Thread)
        ' The window belongs to the program's thread, so Close goes through Invoke; closing it
        ' ends the program's Main, which lets Join return.
        main.Invoke(Sub() main.Close())
        program.Join()
    End Sub

    <Fact>
    Public Sub StartShowsTheSplashWritesTheXmlCleansAndOpensOnWelcome()
        Dim xml As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "RALVIRIO Software Manager", "XML", "Boot Animation Previewer.xml")
        ' The file is deleted first so that the check below shows the start wrote it.
        If File.Exists(xml) Then File.Delete(xml)
        Directory.CreateDirectory(Anim.AppData)
        ' This Updater.exe holds "old", and the start is expected to delete it.
        File.WriteAllText(Path.Combine(Anim.AppData, "Updater.exe"), "old")
        Boot_Animation_Previewer.My.MySettings.Default.UpdateAvailable = ""

        Dim program As Thread = Nothing
        Dim main As StartForm = StartProgram(program)

        Assert.Equal("1.0.0.0", XDocument.Load(xml).Root.Element("version").Value)
        Assert.False(File.Exists(Path.Combine(Anim.AppData, "Updater.exe")))
        Assert.Equal("Welcome Screen", main.Invoke(Function() main.TabControl1.SelectedTab.Text))
        Assert.Equal("1.0.0.0", main.Invoke(Function() main.lblVersion.Text))
        CloseProgram(main, program)
    End Sub

    <Fact>
    Public Sub CheckOnStartTellsOfANewerVersion()
        ' Mono's DownloadFile does not make the folder it saves version.txt into, as Windows' does.
        Directory.CreateDirectory(Anim.AppData)
        ' This setting is turned on for the check at start; the Finally puts it and
        ' UpdateAvailable back so later tests begin from the defaults.
        Boot_Animation_Previewer.My.MySettings.Default.LastAutoUpdate = True
        Try
            Using New UpdateServer("9.9.9.9")
                Dim program As Thread = Nothing
                Dim main As StartForm = StartProgram(program)
                Assert.Equal("t", Boot_Animation_Previewer.My.MySettings.Default.UpdateAvailable)
                Dim notice As UpdateNotification = Ui.Shown(Of UpdateNotification)()
                ' The notice also belongs to the program's thread, so its button is clicked
                ' through Invoke.
                notice.Invoke(Sub() notice.btnOK.PerformClick())
                Assert.False(Ui.IsShown(Of UpdateNotification)())
                CloseProgram(main, program)
            End Using
        Finally
            Boot_Animation_Previewer.My.MySettings.Default.LastAutoUpdate = False
            Boot_Animation_Previewer.My.MySettings.Default.UpdateAvailable = ""
        End Try
    End Sub
End Class
