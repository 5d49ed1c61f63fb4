''' <summary>
''' WebServices against the query-service stand-in in stubs/ and, for the replies the stand-in
''' never gives, a one-reply loopback server of the test's own. The fixed query host is reached
''' through the default proxy, as http_proxy does for a run.
''' </summary>
Public Class WebServicesTests
    Implements IDisposable

    Private ReadOnly objWebServices As New PMBAS3264650.WebServices()
    ''' <summary>
    ''' Captured when the test object is built, so that Dispose can put back the process-wide
    ''' default proxy that each test replaces; otherwise later tests would still go through a
    ''' loopback port that is gone.
    ''' </summary>
    Private ReadOnly objDefaultProxy As IWebProxy = WebRequest.DefaultWebProxy

    Public Sub Dispose() Implements IDisposable.Dispose
        WebRequest.DefaultWebProxy = objDefaultProxy
    End Sub

    ''' <summary>
    ''' Binding to port 0 lets the system pick an unused port, and the listener is stopped at once
    ''' so that the python process can bind that port.
    ''' </summary>
    Private Shared Function fktFreePort() As Integer
        Dim objListener As New Sockets.TcpListener(IPAddress.Loopback, 0)
        objListener.Start()
        fktFreePort = CType(objListener.LocalEndpoint, IPEndPoint).Port
        objListener.Stop()
    End Function

    ''' <summary>Answers one request on loopback with the status line and body; returns the port.</summary>
    Private Shared Function fktServeOnce(ByVal strStatus As String, ByVal strBody As String) As Integer
        ' The port is read only after Start, and the listener keeps it until the one reply has
        ' been sent, so the caller can connect as soon as this returns.
        Dim objListener As New Sockets.TcpListener(IPAddress.Loopback, 0)
        objListener.Start()
        Threading.Tasks.Task.Run(
            Sub()
                Using objClient As Sockets.TcpClient = objListener.AcceptTcpClient()
                    Dim objStream As Sockets.NetworkStream = objClient.GetStream()
                    Dim bytBuffer(65535) As Byte
                    ' One Read takes whatever part of the request has arrived; the content is
                    ' never looked at and only has to be read before the reply goes out.
                    objStream.Read(bytBuffer, 0, bytBuffer.Length)
                    ' Content-Length is the body's character count, which equals its byte count
                    ' because ASCII writes one byte per character.
                    Dim bytReply As Byte() = Text.Encoding.ASCII.GetBytes("HTTP/1.1 " & strStatus & vbCrLf &
                        "Content-Length: " & strBody.Length & vbCrLf & "Connection: close" & vbCrLf & vbCrLf & strBody)
                    objStream.Write(bytReply, 0, bytReply.Length)
                End Using
                ' After the one reply the port is closed, so any second request is refused.
                objListener.Stop()
            End Sub)
        fktServeOnce = CType(objListener.LocalEndpoint, IPEndPoint).Port
    End Function

    <Fact>
    Public Sub BothCallsReturnTheStandInsAnswerLessItsLastCharacter()
        Dim intPort As Integer = fktFreePort()
        ' Five levels up from the test's output folder is taken as the root that holds stubs/.
        Dim strRoot As String = IO.Path.GetFullPath(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "..", ".."))
        Using prcService As Process = Process.Start(New ProcessStartInfo("/usr/bin/python3",
                IO.Path.Combine(strRoot, "stubs", "queryservice", "queryservice.py") & " " & intPort) With {.UseShellExecute = False})
            Try
                ' Tries up to 100 connections 100 ms apart, about ten seconds, until the python
                ' process listens; if it never does, the assertions below fail.
                For intTry As Integer = 1 To 100
                    Try
                        Using objClient As New Sockets.TcpClient("127.0.0.1", intPort)
                        End Using
                        Exit For
                    Catch ex As Sockets.SocketException
                        Threading.Thread.Sleep(100)
                    End Try
                Next
                ' fktWebQuery takes no URL, so pointing the default proxy at the loopback port is
                ' what sends its fixed query host to the python process.
                WebRequest.DefaultWebProxy = New WebProxy("127.0.0.1", intPort)

                Assert.Equal("1.0.0", objWebServices.fktWebQuery("SELECT version FROM programme WHERE name='PMWebUpdate'"))
                Assert.Equal("ERROR: Empty answer.", objWebServices.fktWebQuery("SELECT version FROM programme WHERE name='none'"))
                ' fktWebPost gets its URL passed in, so it reaches the loopback service directly.
                Assert.Equal("42", objWebServices.fktWebPost("qry=SELECT 6*7", "http://127.0.0.1:" & intPort & "/scripts/queryService.php"))
            Finally
                ' Killed in Finally so that a failed assertion doesn't leave the python process
                ' running.
                prcService.Kill()
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub QueryReportsANotFoundReplyAsUnableToExecute()
        WebRequest.DefaultWebProxy = New WebProxy("127.0.0.1", fktServeOnce("404 Not Found", "nope"))

        Dim strResult As String = objWebServices.fktWebQuery("SELECT 1")

        ' Only the prefix up to the carriage return and the status code are checked.
        Assert.StartsWith("ERROR: Unable to execute URL (1)." & vbCr, strResult)
        Assert.Contains("404", strResult)
    End Sub

    <Fact>
    Public Sub PostToAUrlThatIsNotHttpFailsWithAPlainMessage()
        ' An ftp URL needs no server, and the call should return this message without any details
        ' appended.
        Assert.Equal("ERROR: Unable to execute URL.", objWebServices.fktWebPost("qry=1", "ftp://127.0.0.1/x"))
    End Sub

End Class
