''' <summary>
''' A form whose only action closes it when OK is clicked.
''' </summary>
Public Class UpdateNotification

    Private Sub btnOK_Click(sender As System.Object, e As System.EventArgs) Handles btnOK.Click
        Me.Close()
    End Sub
End Class
