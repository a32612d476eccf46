''' <summary>
''' Modal text-entry dialog that returns its text through Value. OK refuses to close while the box
''' is empty and shows a warning instead; otherwise OK and Cancel close with the matching
''' DialogResult. The box gets focus once the form is shown.
''' </summary>
Public Class RenameDialog

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' Only an exactly empty string is rejected, so text made only of spaces still passes.
        If txtValue.Text = String.Empty Then
            MessageBox.Show("Please enter some text first!", "Boot Animation Previewer", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
            Exit Sub
        End If
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Public ReadOnly Property Value As String
        Get
            Value = txtValue.Text
        End Get
    End Property

    Private Sub RenameDialog_Shown(sender As System.Object, e As System.EventArgs) Handles Me.Shown
        txtValue.Focus()
    End Sub
End Class
