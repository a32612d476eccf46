''' <summary>
''' Dialog whose number box starts at StartForm.speed and whose chosen value is read through
''' propSpeed.
''' </summary>
Public Class SpeedEditor

    Private Sub SpeedEditor_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        numSpeed.Value = StartForm.speed
    End Sub
    Public ReadOnly Property propSpeed As Integer
        Get
            propSpeed = numSpeed.Value
        End Get
    End Property
End Class
