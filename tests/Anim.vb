''' <summary>
''' Boot animations made for the tests: each frame is one colour that tells its part and frame, and
''' frames are written last first, so that a folder's listing is not their name order.
''' </summary>
Friend Module Anim
    ''' <summary>The tests' own folder, made when first used, so that what a test writes into it has a place.</summary>
    Public ReadOnly Root As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "boot-animation-tests")).FullName
    Public ReadOnly AppData As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "Boot Animation Previewer")

    ''' <summary>A folder of part folders part0, part1, ...; part p holds frames(p) frames.</summary>
    Public Function Parts(name As String, ParamArray frames As Integer()) As String
        Dim folder As String = Path.Combine(Root, name)
        If Directory.Exists(folder) Then Directory.Delete(folder, True)
        For part = 0 To frames.Length - 1
            Directory.CreateDirectory(Path.Combine(folder, "part" & part))
            For number = frames(part) - 1 To 0 Step -1
                Using picture As New Bitmap(120, 90)
                    Using painter As Graphics = Graphics.FromImage(picture)
                        painter.Clear(Color.FromArgb(100 + part, 10 * number, 0))
                    End Using
                    picture.Save(Path.Combine(folder, "part" & part, number.ToString("000") & ".png"), Imaging.ImageFormat.Png)
                End Using
            Next
        Next
        Return folder
    End Function

    ''' <summary>A boot animation zip: desc.txt, unless it is Nothing, and the part folders at its top.</summary>
    Public Function Zip(name As String, desc As String, ParamArray frames As Integer()) As String
        Dim folder As String = Parts(name, frames)
        If desc IsNot Nothing Then File.WriteAllText(Path.Combine(folder, "desc.txt"), desc)
        Dim zipFile As String = folder & ".zip"
        File.Delete(zipFile)
        Using archive As New Ionic.Zip.ZipFile()
            archive.AddDirectory(folder)
            archive.Save(zipFile)
        End Using
        Return zipFile
    End Function

    ''' <summary>"part.frame" of the frame shown, or "-" when none is.</summary>
    Public Function Frame(picture As Image) As String
        If picture Is Nothing Then Return "-"
        Dim colour As Color = CType(picture, Bitmap).GetPixel(0, 0)
        Return (colour.R - 100) & "." & (colour.G \ 10)
    End Function

    ''' <summary>
    ''' Presses a preview button and records each frame the previewer then shows, until count ticks.
    ''' </summary>
    Public Function Play(preview As Button, count As Integer) As List(Of String)
        Dim shown As New List(Of String)
        Dim previewer As UnlimitedPreviewer_Zip = Ui.Run(Function()
                                                              preview.PerformClick()
                                                              Dim opened = Application.OpenForms.OfType(Of UnlimitedPreviewer_Zip)().Last()
                                                              AddHandler opened.ShowImage.Tick, Sub() shown.Add(Frame(opened.PictureBox1.Image))
                                                              Return opened
                                                          End Function)
        Ui.WaitUntil(Function() shown.Count >= count OrElse Not previewer.ShowImage.Enabled)
        Return Ui.Run(Function() shown.ToList())
    End Function
End Module
