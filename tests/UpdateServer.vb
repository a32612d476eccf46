''' <summary>
''' Starts the update-server stand-in on the port that http_proxy names, serving a version.txt.
''' </summary>
Friend Class UpdateServer
    Implements IDisposable

    Private ReadOnly server As Process

    Public Sub New(version As String)
        Dim folder As String = Path.Combine(Anim.Root, "www")
        Directory.CreateDirectory(Path.Combine(folder, "Downloads", "BootAnimationPreviewer"))
        File.WriteAllText(Path.Combine(folder, "Downloads", "BootAnimationPreviewer", "version.txt"), version)
        File.WriteAllText(Path.Combine(folder, "Downloads", "install_bootanimationcreator.msi"), "installer")
        ' The port comes from the http_proxy variable, so the program's web requests reach this
        ' server; without that variable, New Uri gets Nothing and throws.
        Dim port As Integer = New Uri(Environment.GetEnvironmentVariable("http_proxy")).Port
        Dim exe As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "UpdateServer.exe")
        server = Process.Start(New ProcessStartInfo("mono", """" & exe & """ """ & folder & """ " & port) With {.UseShellExecute = False, .RedirectStandardOutput = True})
        ' Reading the first line of output waits until the server is ready, so requests do not
        ' race its start.
        server.StandardOutput.ReadLine()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        server.Kill()
        ' Waiting for the exit frees the port before the next server starts on it, which
        ' UpdateTests does twice in a row.
        server.WaitForExit()
    End Sub
End Class
