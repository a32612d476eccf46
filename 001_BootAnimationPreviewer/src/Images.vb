''' <summary>
''' One part of a boot animation: the name of its part folder and its frame files.
''' </summary>
Public Class Images
    Public Folder As String
    Public Image As String()
End Class

''' <summary>
''' The parts that the previewer plays. Each part's frames are kept sorted by file name, the
''' order in which they play, whatever order the file system listed them in.
''' </summary>
Public Class ImagesCollection
    Private ReadOnly parts As New List(Of Images)

    Public Sub Add(part As Images)
        Array.Sort(part.Image, StringComparer.OrdinalIgnoreCase)
        parts.Add(part)
    End Sub

    Default Public ReadOnly Property Item(index As Integer) As Images
        Get
            Return parts(index)
        End Get
    End Property

    Public Function CountImages(frames As String()) As Integer
        Return frames.Length
    End Function

    ''' <summary>
    ''' The frames of the part whose folder is named folderName, as a "p" line of desc.txt names it.
    ''' </summary>
    Public Function GetImageCollection(folderName As String) As String()
        Return parts.Find(Function(part) part.Folder = folderName).Image
    End Function
End Class
