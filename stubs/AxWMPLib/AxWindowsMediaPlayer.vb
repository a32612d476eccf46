''' <summary>
''' Stand-in for the Windows Media Player ActiveX control, a Windows device that is not rebuilt
''' here. It keeps the URL it is given and whether it plays, and writes one line to standard
''' output on each play and stop, naming the file.
''' </summary>
Public Class AxWindowsMediaPlayer
    Inherits Control
    Implements ISupportInitialize

    Public Property OcxState As AxHost.State
    Public Property URL As String = String.Empty
    Public ReadOnly Property Ctlcontrols As PlayerControls

    Public Sub New()
        Ctlcontrols = New PlayerControls(Me)
    End Sub

    Public Sub BeginInit() Implements ISupportInitialize.BeginInit
    End Sub

    Public Sub EndInit() Implements ISupportInitialize.EndInit
    End Sub

    Public Class PlayerControls
        Private ReadOnly player As AxWindowsMediaPlayer

        Public Property Playing As Boolean

        Friend Sub New(owner As AxWindowsMediaPlayer)
            player = owner
        End Sub

        Public Sub play()
            Playing = True
            Console.WriteLine("Media player: play " & player.URL)
        End Sub

        Public Sub [stop]()
            Playing = False
            Console.WriteLine("Media player: stop " & player.URL)
        End Sub
    End Class
End Class
