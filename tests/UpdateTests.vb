''' <summary>The update check and the Boot Animation Creator download, against the stand-in.</summary>
Public Class UpdateTests
    Private ReadOnly main As StartForm = Ui.Fresh()

    Private Function CheckForUpdates() As String
        Ui.Run(Sub()
                   main.AboutToolStripMenuItem.PerformClick()
                   main.btnCheckForUpdates.PerformClick()
               End Sub)
        ' IsShown does not wait: the check ran inside the Run above, so the update notice is
        ' either already up or not shown at all; otherwise Shown waits for the plain notification.
        If Ui.IsShown(Of UpdateNotification)() Then
            Ui.Run(Sub() Ui.Shown(Of UpdateNotification)().btnOK.PerformClick())
            Return "newer"
        End If
        Return Ui.Run(Function() Ui.Shown(Of Notification)().lblTitle.Text)
    End Function

    <Fact>
    Public Sub CheckForUpdatesTellsOfANewerVersionTheSameOneOrAFailure()
        Using New UpdateServer("1.0.0.1")
            Assert.Equal("newer", CheckForUpdates())
        End Using
        Using New UpdateServer("1.0.0.0")
            Assert.Equal("Your program is up to date.", CheckForUpdates())
        End Using
        ' After the second server is disposed, nothing answers on the port, so the check fails.
        Assert.StartsWith("There was a problem checking for updates.", CheckForUpdates())
    End Sub

    <Fact>
    Public Sub GetBootAnimationCreatorSavesTheInstallerWhereTheDialogSays()
        Dim installer As String = Path.Combine(Anim.Root, "creator.msi")
        File.Delete(installer)
        Dim offer As String = Nothing
        Using New UpdateServer("1.0.0.0")
            ' Press posts the click because the handler blocks in a save dialog, which Choose
            ' fills in from this thread.
            Ui.Press(Sub() main.GetBootAnimationCreatorToolStripMenuItem.PerformClick(), Sub() Ui.Choose(installer))
            ' The download has finished by the time this box asks to launch the setup, and
            ' answering No keeps the setup from starting.
            offer = Ui.Answer("No")
        End Using
        Assert.Equal("Download successful! Do you want to launch the Boot Animation Creator setup now?", offer)
        ' The saved file holds what UpdateServer wrote as the installer.
        Assert.Equal("installer", File.ReadAllText(installer))
    End Sub
End Class
