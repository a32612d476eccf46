''' <summary>
''' Dialog for one loop of the animation: on load it lists the last name of each folder in
''' StartForm.lstFolders, then either fills in the selected loop (propMode 1) or selects the first
''' folder. After OK, StartForm reads loopItem, which builds a new LoopItem from the controls on
''' each read.
''' </summary>
Public Class AddLoopForm

    ''' <summary>
    ''' 1 opens the dialog on the loop selected in StartForm, to edit it.
    ''' </summary>
    Public propMode As Integer = 0

    Private Sub AddLoopForm_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        For Each folder As String In StartForm.lstFolders
            cmbFolder.Items.Add(IO.Path.GetFileName(folder))
        Next
        If propMode = 1 Then
            ' Row 0 of StartForm.lstProperties is the speed line, so row n edits
            ' lstLoopCollection(n - 1), e.g. row 1 gives loop 0.
            Dim selected As LoopItem = StartForm.lstLoopCollection(StartForm.lstProperties.SelectedIndex - 1)
            cmbFolder.SelectedItem = selected.folderName
            numLoops.Value = selected.loopNumber
            numDelay.Value = selected.loopDelay
        ElseIf cmbFolder.Items.Count > 0 Then
            cmbFolder.SelectedIndex = 0
        End If
    End Sub

    Public ReadOnly Property loopItem As LoopItem
        Get
            loopItem = New LoopItem
            loopItem.folderName = cmbFolder.Text
            loopItem.loopNumber = numLoops.Value
            loopItem.loopDelay = numDelay.Value
        End Get
    End Property
End Class
