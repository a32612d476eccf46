Imports System.IO

Public NotInheritable Class ImageLoader
    Private Sub New()
    End Sub
    ''' <summary>
    ''' Reads the whole file into memory first, so the file on disk stays unlocked after loading.
    ''' The memory stream is left open, as Image.FromStream needs it for the image's lifetime.
    ''' </summary>
    Public Shared Function FromFileNoLock(path As String) As Image
        Dim toLoad() As Byte = File.ReadAllBytes(path)
        Dim ms = New MemoryStream(toLoad)
        Return Image.FromStream(ms)
    End Function
End Class
