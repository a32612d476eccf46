Imports System.Runtime.InteropServices

''' <summary>The ExtendAero control's glass, its label and its drag.</summary>
Public Class ExtendAeroTests

    ''' <summary>
    ''' Copying descriptor 2 before it is redirected keeps a handle to the real standard error, so
    ''' it can be put back afterwards.
    ''' </summary>
    <DllImport("libc")>
    Private Shared Function dup(descriptor As Integer) As Integer
    End Function

    <DllImport("libc")>
    Private Shared Function dup2(descriptor As Integer, replaced As Integer) As Integer
    End Function

    ''' <summary>Shows a form with the control docked so and returns the margins that dwmapi was handed.</summary>
    Private Shared Function MarginsFor(dock As DockStyle) As String
        ' The margins are read from standard error. Descriptor 2 is pointed at a temporary file
        ' while a form holding the control is shown and disposed. The text is then read back with
        ' the function name stripped, leaving the four numbers.
        Dim log As String = Path.GetTempFileName()
        Using captured As New FileStream(log, FileMode.Create)
            Dim standardError As Integer = dup(2)
            ' From here until the Finally, anything written to descriptor 2 goes into the log file
            ' rather than the console.
            dup2(captured.SafeFileHandle.DangerousGetHandle().ToInt32(), 2)
            Try
                Ui.Run(Sub()
                           Dim host As New Form With {.ClientSize = New Size(300, 200)}
                           host.Controls.Add(New ExtendAero.ExtendAero With {.Size = New Size(30, 40), .Dock = dock})
                           host.Show()
                           host.Dispose()
                       End Sub)
            Finally
                ' Restoring inside Finally keeps standard error working for later tests even when
                ' showing the form throws.
                dup2(standardError, 2)
            End Try
        End Using
        ' The file is read only after the Using block has closed the capture stream. For a control
        ' docked Top and 40 high, the text that remains is "0 0 40 0".
        Return File.ReadAllText(log).Replace("DwmExtendFrameIntoClientArea", "").Trim()
    End Function

    <Fact>
    Public Sub GlassExtendsTheFrameByTheDockAndSizeAtLoad()
        ' The four numbers run left, right, top, bottom. With a 30 by 40 control, a left or right
        ' edge uses the width (30) and a top or bottom edge uses the height (40). Fill gives -1 on
        ' every side and None gives all zeros.
        Assert.Equal("0 0 40 0", MarginsFor(DockStyle.Top))
        Assert.Equal("0 0 0 40", MarginsFor(DockStyle.Bottom))
        Assert.Equal("30 0 0 0", MarginsFor(DockStyle.Left))
        Assert.Equal("0 30 0 0", MarginsFor(DockStyle.Right))
        Assert.Equal("-1 -1 -1 -1", MarginsFor(DockStyle.Fill))
        Assert.Equal("0 0 0 0", MarginsFor(DockStyle.None))
    End Sub

    <Fact>
    Public Sub TheLabelShowsOnlyWhileUndocked()
        Ui.Run(Sub()
                   Dim aero As New ExtendAero.ExtendAero()
                   Dim host As New Form()
                   host.Controls.Add(aero)
                   host.Show()
                   ' The label is taken as the control's first child.
                   Dim label As Control = aero.Controls(0)
                   Assert.Equal("This must be docked", label.Text)
                   Assert.True(label.Visible)
                   aero.Dock = DockStyle.Top
                   Assert.False(label.Visible)
                   aero.Dock = DockStyle.None
                   Assert.True(label.Visible)
                   host.Dispose()
               End Sub)
    End Sub

    <Fact>
    Public Sub DraggingTheControlMovesItsForm()
        Ui.Run(Sub()
                   Dim aero As New ExtendAero.ExtendAero With {.Dock = DockStyle.Top}
                   Dim host As New Form With {.StartPosition = FormStartPosition.Manual, .Location = New Point(100, 100)}
                   host.Controls.Add(aero)
                   host.Show()
                   ' The cursor's screen position is set before each event is raised. The event
                   ' arguments themselves carry 0,0, so any movement the form makes has to come
                   ' from Cursor.Position.
                   Dim mouse As Action(Of String, Point) =
                       Sub(happening, position)
                           Cursor.Position = position
                           Ui.Raise(aero, "OnMouse" & happening, New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
                       End Sub
                   ' Pressing at (300,250) and moving to (320,240) is a shift of (+20,-10).
                   ' Applied to the form's start at (100,100), that gives (120,90).
                   mouse("Down", New Point(300, 250))
                   mouse("Move", New Point(320, 240))
                   Assert.Equal(New Point(120, 90), host.Location)
                   ' After the button is released, a further move must leave the form where it
                   ' was.
                   mouse("Up", New Point(320, 240))
                   mouse("Move", New Point(400, 400))
                   Assert.Equal(New Point(120, 90), host.Location)
                   host.Dispose()
               End Sub)
    End Sub
End Class
