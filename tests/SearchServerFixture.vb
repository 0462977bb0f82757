Imports System.Net
Imports System.Net.Sockets

''' <summary>
''' Starts the image-search stand-in (stubs/SearchServer) on 45 "tulip" images made here, a quarter
''' each .jpg, .PNG, .GIF and .bmp, and makes it the proxy of the program's web requests.
''' </summary>
Public Class SearchServerFixture
    Implements IDisposable

    Public ReadOnly Images As String()
    Private ReadOnly server As Process

    Public Sub New()
        Dim folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(folder)
        Dim extensions As String() = {".jpg", ".PNG", ".GIF", ".bmp"}
        Images = Enumerable.Range(1, 45).Select(Function(i) Path.Combine(folder, "tulip " & i.ToString("00") & extensions((i - 1) Mod 4))).ToArray()
        For Each image As String In Images
            File.WriteAllText(image, "the bytes of " & Path.GetFileName(image))
        Next
        Dim port As Integer = FreePort()
        Dim exe As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "SearchServer.exe")
        server = Process.Start(New ProcessStartInfo("mono", String.Format("""{0}"" {1} ""{2}""", exe, port, folder)) With {.UseShellExecute = False})
        WebRequest.DefaultWebProxy = New WebProxy("http://localhost:" & port)
        Ui.WaitUntil(Function() Answers(port))
    End Sub

    ' A port of this machine that nothing listens on.
    Friend Shared Function FreePort() As Integer
        Dim probe As New TcpListener(IPAddress.Loopback, 0)
        probe.Start()
        Dim port As Integer = CType(probe.LocalEndpoint, IPEndPoint).Port
        probe.Stop()
        Return port
    End Function

    Private Shared Function Answers(ByVal port As Integer) As Boolean
        Try
            Using client As New TcpClient("localhost", port)
                Return True
            End Using
        Catch ex As SocketException
            Return False
        End Try
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        server.Kill()
    End Sub

End Class
