' Plays a boot animation described by desc.txt in the app's temp folder. Loading sizes the picture
' box to the first frame, keeps the lines starting with "p" as parts, and sets the timer from the
' frame rate on the first line. Each tick reparses the current part, steps CurrentImage through
' its frames and counts finished rounds, then moves CurrentFolder to the next part.
Partial Public Class UnlimitedPreviewer_Zip
    Public descBox As New System.Windows.Forms.TextBox
    Public Collection As New ImagesCollection
    Public CurrentImage As Integer = -1
    Public CurrentFolder As Integer = 0
    Public intNumberOfLoops As Integer = 0
    Public autoPlay As Boolean
    ''' <summary>
    ''' Part lines in file order; CurrentFolder indexes into this list.
    ''' </summary>
    Dim lstParts As New List(Of String)
    Private Sub UnlimitedPreviewer_Zip_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        StartForm.Player.Ctlcontrols.stop()
    End Sub


    Private Sub UnlimitedPreviewer_Zip_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Dim picSize As New Size
        ' Only the size is needed, so the first frame is disposed right after it is read.
        Using firstFrame As Image = ImageLoader.FromFileNoLock(Collection(0).Image(0))
            picSize.Width = firstFrame.Width
            picSize.Height = firstFrame.Height
        End Using
        PictureBox1.Size = picSize
        descBox.Multiline = True
        descBox.Text = My.Computer.FileSystem.ReadAllText(StartForm.AppDataPath + "\Boot Animation Previewer\Temp\desc.txt")

        For Each line As String In descBox.Lines
            ' Only lines starting with "p" become parts; the first line and any others are
            ' skipped.
            If (line.StartsWith("p")) Then
                lstParts.Add(line)
            End If
        Next


        Dim frmNotification As New Notification
        frmNotification.picIcon.Image = My.Resources.Resources.ok
        frmNotification.lblTitle.Text = "The preview started successfuly!"
        frmNotification.Show()
        Dim lastSpace As Integer = 0

        ' Finds the last space in the first line; the text after it is the frame rate. For a line
        ' ending in " 30", Interval becomes 1000 / 30, rounded to 33 ms.
        For I = 0 To descBox.Lines.ElementAt(0).Length - 1
            If descBox.Lines.ElementAt(0).Chars(I) = " "c Then
                lastSpace = I
            End If
        Next

        Dim strInterval As String = descBox.Lines.ElementAt(0).Substring(lastSpace + 1)
        Me.ShowImage.Interval = (1000 / CInt(strInterval))
    End Sub

    Private Sub ShowImage_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowImage.Tick
        Dim strNumOfLoops As String = String.Empty
        Dim strDelayAfter As String = String.Empty
        Dim I As Integer = 2
        Dim delayStart As Integer
        ' Part lines are read as "p <loops> <delay> <path>", and the loop count starts at index 2.
        ' For "p 1 0 part0" this gives loops "1", delayStart 4, delay "0", pathStart 6 and path
        ' "part0".
        For I = 2 To lstParts(CurrentFolder).Length - 1
            If lstParts(CurrentFolder).Chars(I) = " "c Then
                delayStart = I + 1
                Exit For
            Else
                strNumOfLoops &= lstParts(CurrentFolder).Chars(I)
            End If
        Next

        Dim pathStart As Integer = delayStart

        ' pathStart advances past each delay character and the space that ends it, so it lands on
        ' the path.
        For I = delayStart To lstParts(CurrentFolder).Length - 1

            If lstParts(CurrentFolder).Chars(I) = " "c Then
                pathStart = pathStart + 1
                Exit For
            Else
                strDelayAfter &= lstParts(CurrentFolder).Chars(I)
                pathStart = pathStart + 1
            End If

        Next

        Dim delayAfter As Integer
        ' delayAfter is in milliseconds for Thread.Sleep, which blocks the form's thread during
        ' each pause.
        delayAfter = strDelayAfter
        Dim numOfLoops As Integer
        numOfLoops = strNumOfLoops
        Dim path As String = lstParts(CurrentFolder).Substring(pathStart)
        Dim shownImage As Image = PictureBox1.Image

        If numOfLoops = 0 Then 'infinite

            ' CurrentImage starts at -1, so the first tick shows frame 0. On the last frame it
            ' wraps to 0 after the pause.
            If CurrentImage = Collection.CountImages(Collection.GetImageCollection(path)) - 1 Then
                CurrentImage = 0
                System.Threading.Thread.Sleep(delayAfter)
            Else
                CurrentImage = CurrentImage + 1
            End If
            PictureBox1.Image = ImageLoader.FromFileNoLock(Collection.GetImageCollection(path)(CurrentImage))
        Else
            ' intNumberOfLoops counts the rounds whose last frame has shown. The part ends on the
            ' tick after it equals the count, so the last round neither shows frame 0 nor pauses twice.
            If Not intNumberOfLoops = numOfLoops Then
                If CurrentImage = Collection.CountImages(Collection.GetImageCollection(path)) - 1 Then
                    CurrentImage = 0
                    System.Threading.Thread.Sleep(delayAfter)
                Else
                    CurrentImage = CurrentImage + 1
                End If
                If CurrentImage = Collection.CountImages(Collection.GetImageCollection(path)) - 1 Then
                    intNumberOfLoops = intNumberOfLoops + 1
                End If
                PictureBox1.Image = ImageLoader.FromFileNoLock(Collection.GetImageCollection(path)(CurrentImage))
            Else
                ' Without autoPlay the timer stops after the last part; with it, CurrentFolder
                ' wraps to 0. Both paths reset CurrentImage to -1 so the next part begins at frame
                ' 0.
                If Not autoPlay Then
                    intNumberOfLoops = 0
                    CurrentImage = -1
                    PictureBox1.Image = Nothing
                    CurrentFolder = CurrentFolder + 1
                    If Not CurrentFolder = lstParts.Count Then
                        System.Threading.Thread.Sleep(delayAfter)
                        NextFolder()
                    Else
                        ShowImage.Stop()
                    End If
                Else
                    intNumberOfLoops = 0
                    CurrentImage = -1
                    CurrentFolder = CurrentFolder + 1
                    If CurrentFolder = lstParts.Count Then
                        CurrentFolder = 0
                    End If
                    System.Threading.Thread.Sleep(delayAfter)
                    NextFolder()

                End If

            End If

        End If
        ' The frame that was replaced or cleared is released, or each tick would keep one more image.
        If shownImage IsNot Nothing AndAlso shownImage IsNot PictureBox1.Image Then shownImage.Dispose()

    End Sub
    ''' <summary>
    ''' Restarting the timer makes the next tick wait a full Interval after the part switch.
    ''' </summary>
    Private Sub NextFolder()
        ShowImage.Stop()
        ShowImage.Start()
    End Sub

End Class
