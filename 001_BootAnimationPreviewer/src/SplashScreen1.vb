Imports System.Xml.Serialization
Imports System.IO
Public NotInheritable Class SplashScreen1

    ''' <summary>
    ''' Base folder for both the program's own app-data files (updater, zip library, downloaded
    ''' version text) and the shared XML registration folder.
    ''' </summary>
    Public AppDataPath As String = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData)

    ''' <summary>
    ''' The update check runs only when LastAutoUpdate is set; cleanup and the XML write always
    ''' follow. All three run on the UI thread, so the splash screen waits for them.
    ''' </summary>
    Private Sub SplashScreen1_Shown(sender As System.Object, e As System.EventArgs) Handles Me.Shown
        If My.Settings.LastAutoUpdate = True Then Check()
        Clean()
        SaveXML()
    End Sub

    ''' <summary>
    ''' Removes the updater and zip library from the app-data folder, and skips any file that is
    ''' already gone.
    ''' </summary>
    Private Sub Clean()
        Dim updater As String = AppDataPath + "\Boot Animation Previewer\Updater.exe"
        Dim zipLibrary As String = AppDataPath + "\Boot Animation Previewer\Ionic.Zip.dll"
        If My.Computer.FileSystem.FileExists(updater) Then My.Computer.FileSystem.DeleteFile(updater)
        If My.Computer.FileSystem.FileExists(zipLibrary) Then My.Computer.FileSystem.DeleteFile(zipLibrary)
    End Sub

    ''' <summary>
    ''' Serializes into filename.tmp and copies it over the target only after serialization has
    ''' finished, so an exception during the write leaves any existing target file unchanged.
    ''' </summary>
    Public Sub Save(ByVal filename As String)
        Dim tempFileName = filename & ".tmp"
        Dim fileInfo = New FileInfo(tempFileName)

        If fileInfo.Exists Then fileInfo.Delete()

        Dim s As Stream = New FileStream(tempFileName, FileMode.Create, FileAccess.ReadWrite)
        Save(s)
        s.Close()

        fileInfo.CopyTo(filename, True)
        fileInfo.Delete()
    End Sub

    ''' <summary>
    ''' Writes one ProgramInfo as XML to the caller's stream, holding the install folder, exe path,
    ''' current version, update locations and a fixed GUID.
    ''' </summary>
    Public Sub Save(ByVal stream As System.IO.Stream)
        Dim serializer As New XmlSerializer(GetType(ProgramInfo))

        Dim info As New ProgramInfo
        info.appName = "Boot Animation Previewer"
        info.dir = My.Application.Info.DirectoryPath
        info.exe = My.Application.Info.DirectoryPath + "\Boot Animation Previewer.exe"
        info.updateFile = "http://updates.example/Downloads/BootAnimationPreviewer/UpdateFiles/update.zip"
        info.version = My.Application.Info.Version.ToString
        info.versionFile = "http://updates.example/Downloads/BootAnimationPreviewer/version.txt"
        info.guid = "{4BF9CB74-8F68-4239-A57D-7DDE1DE480A2}"

        serializer.Serialize(stream, info)
    End Sub

    Private Sub SaveXML()
        Try
            ' Creates the shared XML folder when it is missing. Any failure here or in Save is
            ' swallowed, so startup goes on without the file.
            If My.Computer.FileSystem.DirectoryExists(AppDataPath + "\RALVIRIO Software Manager\XML") Then Else My.Computer.FileSystem.CreateDirectory(AppDataPath + "\RALVIRIO Software Manager\XML")
            Save(AppDataPath + "\RALVIRIO Software Manager\XML\Boot Animation Previewer.xml")
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Sets UpdateAvailable to "t" when the downloaded text differs from the running version, "f"
    ''' when they are equal, and "e" when the network is down or the download or read throws.
    ''' </summary>
    Public Sub Check()
        If My.Computer.Network.IsAvailable Then
            Try
                Dim file As String = AppDataPath + "\Boot Animation Previewer\version.txt"
                Dim version, versionfile As String
                version = My.Application.Info.Version.ToString()
                ' The old copy is deleted first because DownloadFile without its overwrite
                ' argument throws when the target file already exists.
                If My.Computer.FileSystem.FileExists(file) Then
                    My.Computer.FileSystem.DeleteFile(file)
                End If

                My.Computer.Network.DownloadFile("http://updates.example/Downloads/BootAnimationPreviewer/version.txt", file)
                versionfile = My.Computer.FileSystem.ReadAllText(file)
                If version <> versionfile Then
                    My.Settings.UpdateAvailable = "t"
                Else
                    My.Settings.UpdateAvailable = "f"
                End If
            Catch
                My.Settings.UpdateAvailable = "e"
                Exit Sub
            End Try
        Else
            My.Settings.UpdateAvailable = "e"
            Exit Sub
        End If
    End Sub
End Class
