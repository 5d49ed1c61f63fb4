''' <summary>
''' The update that frmWebUpd_Load starts: reads the settings from the program's config file,
''' decrypts the password with the CryptX control, opens the WinSCP session and downloads the
''' files of the remote folder into the local folder. It runs on a thread of its own, so the
''' window answers and Abbrechen can stop the transfer.
''' </summary>
Module modMain

    Private strCurrentFile As String = ""
    ' The default instance is per thread: the update thread works on the form that Main got,
    ' and changes its controls through Invoke, on the form's thread.
    Private frmUpdate As frmWebUpd

    Public Sub Main()
        frmUpdate = frmWebUpd
        Dim thrUpdate As New Threading.Thread(AddressOf subUpdate)
        thrUpdate.IsBackground = True
        ' Load runs before the window is shown; starting once it is lets Invoke find the window.
        AddHandler frmUpdate.Shown, Sub() thrUpdate.Start()
    End Sub

    Private Sub subUpdate()
        Dim cfgSettings As KeyValueConfigurationCollection
        Dim objOptions As New WinSCP.SessionOptions
        Dim strPassword As String
        Dim strRemote As String
        Dim strLocal As String
        Dim intFiles As Integer

        strCurrentFile = ""
        subStatus("Webupdate gestartet.")
        Try
            cfgSettings = ConfigurationManager.OpenExeConfiguration(GetType(modMain).Assembly.Location).AppSettings.Settings
            objOptions.Protocol = WinSCP.Protocol.Ftp
            objOptions.HostName = fktSetting(cfgSettings, "FtpHost")
            objOptions.PortNumber = CInt(fktSetting(cfgSettings, "FtpPort"))
            objOptions.UserName = fktSetting(cfgSettings, "FtpUser")
            strPassword = fktSetting(cfgSettings, "FtpPassword")
            strRemote = fktSetting(cfgSettings, "FtpFolder")
            strLocal = fktSetting(cfgSettings, "LocalFolder")
        Catch ex As Exception
            subStatus("Fehler in den Einstellungen: " & ex.Message)
            Exit Sub
        End Try

        Try
            objOptions.Password = frmUpdate.Invoke(New Func(Of String)(Function() frmUpdate.AxCryptX1.Decrypt(strPassword)))
        Catch ex As Exception
            subStatus("Das Kennwort in den Einstellungen kann nicht entschlüsselt werden.")
            Exit Sub
        End Try

        Using objSession As New WinSCP.Session
            AddHandler objSession.FileTransferProgress, AddressOf subFileTransferProgress
            frmUpdate.propWinSCPSession = objSession
            Try
                subStatus("Verbinde mit " & objOptions.HostName & ":" & objOptions.PortNumber & " ...")
                objSession.Open(objOptions)
            Catch ex As Exception
                subStatus(fktCancelled("Verbindung fehlgeschlagen: " & ex.Message))
                Exit Sub
            End Try

            Try
                subStatus("Lade die Dateien aus " & strRemote & " nach " & strLocal & " ...")
                Directory.CreateDirectory(strLocal)
                frmUpdate.Invoke(New MethodInvoker(Sub()
                                                       frmUpdate.ProgressBar1.Value = 0
                                                       frmUpdate.ProgressBar1.Visible = True
                                                   End Sub))
                intFiles = objSession.GetFiles(strRemote, strLocal).Transfers.Count
                subStatus("Update beendet: " & intFiles & " Dateien übertragen.")
            Catch ex As Exception
                subStatus(fktCancelled("Fehler bei der Übertragung: " & ex.Message))
            Finally
                frmUpdate.Invoke(New MethodInvoker(Sub() frmUpdate.ProgressBar1.Visible = False))
            End Try
        End Using
    End Sub

    ''' <summary>
    ''' The value of a setting; a missing or empty one throws with its name.
    ''' </summary>
    Private Function fktSetting(ByVal cfgSettings As KeyValueConfigurationCollection, ByVal strName As String) As String
        If cfgSettings(strName) Is Nothing OrElse cfgSettings(strName).Value = "" Then
            Throw New ConfigurationErrorsException("Die Einstellung '" & strName & "' fehlt.")
        End If
        fktSetting = cfgSettings(strName).Value
    End Function

    Private Function fktCancelled(ByVal strError As String) As String
        If frmUpdate.propAbbrechen Then
            fktCancelled = "Update abgebrochen."
        Else
            fktCancelled = strError
        End If
    End Function

    Private Sub subStatus(ByVal strText As String)
        frmUpdate.Invoke(New MethodInvoker(Sub() frmUpdate.ctlStatus.Text &= strText & vbCrLf))
    End Sub

    Private Sub subFileTransferProgress(ByVal sender As Object, ByVal e As WinSCP.FileTransferProgressEventArgs)
        If e.FileName <> strCurrentFile Then
            strCurrentFile = e.FileName
            subStatus("Lade " & e.FileName)
        End If
        frmUpdate.Invoke(New MethodInvoker(Sub()
                                               frmUpdate.ProgressBar1.Value = CInt(e.FileProgress * 100)
                                               frmUpdate.ctlBpS.Text = e.CPS.ToString
                                           End Sub))
    End Sub

End Module
