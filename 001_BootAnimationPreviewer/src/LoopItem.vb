''' <summary>
''' One "p" line of desc.txt: the part folder, how many times it plays (0 = endless) and the pause
''' after it, in milliseconds.
''' </summary>
Public Class LoopItem
    Public loopNumber As Integer
    Public loopDelay As Integer
    Public folderName As String
End Class
