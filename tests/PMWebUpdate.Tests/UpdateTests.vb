''' <summary>
''' Runs the update as the program does, through frmWebUpd's default instance (Load starts Main),
''' against a pyftpdlib server on loopback.
''' </summary>
Public Class UpdateTests
    Implements IDisposable

    ''' <summary>
    ''' Fresh folders for each test; the local one is never created here, so a test can check
    ''' whether the update made it.
    ''' </summary>
    Private ReadOnly strRemote As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString())
    Private ReadOnly strLocal As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString())
    Private ReadOnly intPort As Integer
    Private ReadOnly prcServer As Process

    Public Sub New()
        Directory.CreateDirectory(strRemote)
        Dim objListener As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        objListener.Start()
        intPort = CType(objListener.LocalEndpoint, Net.IPEndPoint).Port
        objListener.Stop()
        ' pyftpdlib serves strRemote on loopback with a single account, whose name and password
        ' match the config that fktStart writes.
        prcServer = Process.Start(New ProcessStartInfo("/usr/bin/python3",
            "-m pyftpdlib -i 127.0.0.1 -p " & intPort & " -d " & strRemote & " -u pmupdate -P geheim") With {.UseShellExecute = False})
        ' Waits up to about ten seconds for the FTP server to accept connections.
        For intTry As Integer = 1 To 100
            Try
                Using objClient As New Net.Sockets.TcpClient("127.0.0.1", intPort)
                End Using
                Exit For
            Catch ex As Net.Sockets.SocketException
                Threading.Thread.Sleep(100)
            End Try
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' HasExited is checked because the connection test kills the server itself.
        If Not prcServer.HasExited Then prcServer.Kill()
        Directory.Delete(strRemote, True)
        ' The local folder exists only if the update reached Directory.CreateDirectory.
        If Directory.Exists(strLocal) Then Directory.Delete(strLocal, True)
    End Sub

    ''' <summary>Writes the program's config file, then shows the form and returns it.</summary>
    Private Function fktStart(ByVal strPassword As String) As PMWebUpdate.frmWebUpd
        Dim frm As PMWebUpdate.frmWebUpd = PMWebUpdate.My.MyProject.Forms.frmWebUpd
        ' subUpdate opens OpenExeConfiguration with the assembly's location, which reads this
        ' file; the password is encrypted with the same CryptX control that later decrypts it.
        File.WriteAllText(GetType(PMWebUpdate.frmWebUpd).Assembly.Location & ".config",
            "<configuration><appSettings>" &
            "<add key=""FtpHost"" value=""127.0.0.1"" />" &
            "<add key=""FtpPort"" value=""" & intPort & """ />" &
            "<add key=""FtpUser"" value=""pmupdate"" />" &
            "<add key=""FtpPassword"" value=""" & frm.AxCryptX1.Encrypt(strPassword) & """ />" &
            "<add key=""FtpFolder"" value=""/"" />" &
            "<add key=""LocalFolder"" value=""" & strLocal & """ />" &
            "</appSettings></configuration>")
        ' The update thread starts on Shown, so nothing is transferred before this call.
        frm.Show()
        fktStart = frm
    End Function

    ''' <summary>
    ''' Pumps the form's messages until the status holds the text and the progress bar is hidden
    ''' (the update's last use of the form), then closes it.
    ''' </summary>
    Private Shared Function fktStatusAfter(ByVal frm As PMWebUpdate.frmWebUpd, ByVal strText As String) As String
        Dim watch As Stopwatch = Stopwatch.StartNew()
        ' Waiting for the hidden bar as well lets the update's last Invoke finish before the form
        ' closes; after 60 seconds the loop gives up and the caller's assertions fail.
        Do Until (frm.ctlStatus.Text.Contains(strText) AndAlso Not frm.ProgressBar1.Visible) OrElse watch.Elapsed.TotalSeconds > 60
            ' Invoke on the update thread blocks until this thread handles the message, so without
            ' DoEvents both threads would wait forever.
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
        fktStatusAfter = frm.ctlStatus.Text
        frm.Close()
    End Function

    <Fact>
    Public Sub DownloadsTheFilesOfTheRemoteFolder()
        File.WriteAllText(Path.Combine(strRemote, "eins.txt"), "erste Datei")
        File.WriteAllBytes(Path.Combine(strRemote, "zwei.bin"), New Byte(99999) {})
        ' Enough files that the status box has to scroll.
        For intFile As Integer = 1 To 30
            ' Thirty files plus the two above give the 32 that Transfers.Count is expected to
            ' report.
            File.WriteAllText(Path.Combine(strRemote, "datei" & intFile & ".txt"), "Datei " & intFile)
        Next

        Dim strStatus As String = fktStatusAfter(fktStart("geheim"), "Update beendet")

        Assert.Contains("Update beendet: 32 Dateien übertragen.", strStatus)
        Assert.Equal("erste Datei", File.ReadAllText(Path.Combine(strLocal, "eins.txt")))
        ' 100000 zero bytes check that a binary file arrives at full length.
        Assert.Equal(100000, New FileInfo(Path.Combine(strLocal, "zwei.bin")).Length)
    End Sub

    <Fact>
    Public Sub AbbrechenStopsTheTransfer()
        Using objFile As FileStream = File.Create(Path.Combine(strRemote, "gross.bin"))
            ' SetLength gives a 500,000,000-byte file without writing it, so the download is still
            ' running when the click comes.
            objFile.SetLength(500000000)
        End Using
        Dim frm As PMWebUpdate.frmWebUpd = fktStart("geheim")
        Dim watch As Stopwatch = Stopwatch.StartNew()
        ' ctlBpS is only set in subFileTransferProgress, so text in it means bytes are flowing.
        Do While frm.ctlBpS.Text = "" AndAlso watch.Elapsed.TotalSeconds < 30
            Application.DoEvents()
            Threading.Thread.Sleep(5)
        Loop

        ' fktCancelled reports "Update abgebrochen." only when propAbbrechen is true at the moment
        ' the transfer error is caught.
        frm.ctlAbbrechen.PerformClick()
        Dim strStatus As String = fktStatusAfter(frm, "Update abgebrochen.")

        Assert.Contains("Update abgebrochen.", strStatus)
        Assert.DoesNotContain("Update beendet", strStatus)
    End Sub

    <Fact>
    Public Sub WrongPasswordOrMissingServerEndsInAStatusLine()
        ' The server refuses this password, so Open fails and the update stops before creating the
        ' local folder.
        Dim strStatus As String = fktStatusAfter(fktStart("falsch"), "Verbindung fehlgeschlagen")
        Assert.Contains("Verbindung fehlgeschlagen", strStatus)
        Assert.False(Directory.Exists(strLocal))

        ' WaitForExit makes sure the port is closed, so the second run fails only because nothing
        ' is listening.
        prcServer.Kill()
        prcServer.WaitForExit()
        ' The closed form has been disposed, so My.Forms gives a new instance, and fktStart
        ' rewrites the config.
        strStatus = fktStatusAfter(fktStart("geheim"), "Verbindung fehlgeschlagen")
        Assert.Contains("Verbindung fehlgeschlagen", strStatus)
    End Sub

End Class
