Imports System.IO

Public NotInheritable Class ImageLoader
    Private Sub New()
    End Sub
    ''' <summary>
    ''' Reads the whole file into memory first, so the file on disk stays unlocked after loading.
    ''' </summary>
    Public Shared Function FromFileNoLock(path As String) As Image
        Dim toLoad() As Byte = File.ReadAllBytes(path)
        Using ms = New MemoryStream(toLoad)
            Return Image.FromStream(ms)
        End Using
    End Function
End Class
