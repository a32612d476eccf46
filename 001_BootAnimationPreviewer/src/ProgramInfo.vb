''' <summary>
''' What the software manager is told about this program: SplashScreen1.Save writes it as XML.
''' </summary>
Public Class ProgramInfo
    Public appName As String
    Public dir As String
    Public exe As String
    Public updateFile As String
    Public version As String
    Public versionFile As String
    Public guid As String
End Class
