Public Class Notification

    ''' <summary>
    ''' Shows only while notifications are on, near the bottom-right corner of the screen's working
    ''' area, and closes itself after the duration set on the Settings tab.
    ''' </summary>
    Private Sub Notification_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        If Not My.Settings.EnableNotifications Then
            Me.Close()
            Exit Sub
        End If
        Dim area As Rectangle = Screen.PrimaryScreen.WorkingArea
        Me.Location = New Point(area.Right - Me.Width - 12, area.Bottom - Me.Height - 12)
        tmrClose.Interval = My.Settings.NotificationDuration
        tmrClose.Start()
    End Sub

    Private Sub tmrClose_Tick(sender As System.Object, e As System.EventArgs) Handles tmrClose.Tick
        tmrClose.Stop()
        Me.Close()
    End Sub
End Class
