' Enables the Edit and Remove buttons from the selected row of lstProperties: row 0 can only be
' edited, and any later row maps to loop entry index minus one and can be removed. Once the last
' loop entry is removed, folder preview is disabled.
Imports ExtendAero

Partial Public Class StartForm
    Inherits System.Windows.Forms.Form


    Private Sub lstProperties_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lstProperties.SelectedIndexChanged
        If lstProperties.SelectedIndex = 0 Then
            btnEdit.Enabled = True
            btnRemoveLoop.Enabled = False
        ElseIf lstProperties.SelectedIndex > 0 Then
            btnEdit.Enabled = True
            btnRemoveLoop.Enabled = True
        Else
            btnEdit.Enabled = False
            btnRemoveLoop.Enabled = False
        End If
    End Sub

    Private Sub btnRemoveLoop_Click(sender As Object, e As EventArgs) Handles btnRemoveLoop.Click
        ' The collection entry is removed first, while SelectedIndex still points at the row; the
        ' minus one skips row 0, which has no entry in lstLoopCollection.
        lstLoopCollection.RemoveAt(lstProperties.SelectedIndex - 1)
        lstProperties.Items.RemoveAt(lstProperties.SelectedIndex)
        If lstLoopCollection.Count = 0 Then
            btnPreviewFolder.Enabled = False
        End If
    End Sub

End Class
