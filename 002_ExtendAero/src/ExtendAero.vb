' A control that extends the parent form's glass frame into its client area across the band the
' control is docked to, and lets the user drag the parent form by it. Mouse-down records the
' cursor and form positions, mouse-move shifts the form by the cursor's offset, and mouse-up ends
' the drag.
Imports System.Runtime.InteropServices

Public Class AeroPlaceholder

End Class

Public Class ExtendAero
    <DllImport("dwmapi.dll")> _
    Private Shared Function DwmExtendFrameIntoClientArea(hwnd As IntPtr, ByRef inset As Margins) As Integer
    End Function

    ''' <summary>
    ''' Left, Right, Top, Bottom is the field order DWM reads, so reordering swaps edges.
    ''' </summary>
    Public Structure Margins : Dim Left, Right, Top, Bottom As Integer
    End Structure

    Private CursorStartPos As Point
    Private FormStartPos As Point
    Private MouseIsDown As Boolean = False

    Private Sub ExtendAero_DockChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.DockChanged
        If Me.Dock = DockStyle.None Then
            Label1.Visible = True
        Else
            Label1.Visible = False
        End If
    End Sub


    Private Sub ExtendAero_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim frameMargins As New Margins
        With frameMargins
            .Top = 0
            .Bottom = 0
            .Left = 0
            .Right = 0
        End With

        ' Margins are measured once, at load. Docked Top with height 40 gives Top = 40 and the
        ' rest 0. None leaves all four at zero.
        If Me.Dock = DockStyle.Top Then
            frameMargins.Top = Me.Height
        ElseIf Me.Dock = DockStyle.Bottom Then
            frameMargins.Bottom = Me.Height
        ElseIf Me.Dock = DockStyle.Left Then
            frameMargins.Left = Me.Width
        ElseIf Me.Dock = DockStyle.Right Then
            frameMargins.Right = Me.Width
        ElseIf Me.Dock = DockStyle.Fill Then
            ' A margin of -1 on every side makes DWM render the whole window as glass.
            frameMargins.Top = -1
            frameMargins.Bottom = -1
            frameMargins.Left = -1
            frameMargins.Right = -1
        End If

        DwmExtendFrameIntoClientArea(Me.ParentForm.Handle, frameMargins)
    End Sub

    Private Sub ExtendAero_MouseDown(sender As Object, e As MouseEventArgs) Handles Me.MouseDown
        MouseIsDown = True
        CursorStartPos = Cursor.Position
        FormStartPos = Me.ParentForm.Location
    End Sub

    Private Sub ExtendAero_MouseMove(sender As Object, e As MouseEventArgs) Handles Me.MouseMove
        If MouseIsDown Then
            Dim p As New Point
            ' Form at (100,100), cursor moved from (10,10) to (15,30), gives (105,120).
            p.X = FormStartPos.X + (Cursor.Position.X - CursorStartPos.X)
            p.Y = FormStartPos.Y + (Cursor.Position.Y - CursorStartPos.Y)
            Me.ParentForm.Location = p
        End If
    End Sub

    Private Sub ExtendAero_MouseUp(sender As Object, e As MouseEventArgs) Handles Me.MouseUp
        MouseIsDown = False
    End Sub
End Class
