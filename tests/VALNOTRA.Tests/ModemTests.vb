Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text

''' <summary>The modem jobs (Ctrl+F10) and the device over the serial link, through the serial port stand-in.</summary>
Public Class ModemTests

    ''' <summary>
    ''' Opens the modem settings window through its button and hands that window to act. act runs
    ''' from the timer while the click waits, so the Dialogs is disposed after the click returns and
    ''' handed back for the messages it recorded.
    ''' </summary>
    Private Shared Function ModemWindow(ByVal main As MDIMain, ByVal act As Action(Of frmImpostazioniModem)) As Dialogs
        Dim d As New Dialogs(Sub(f)
                                 If TypeOf f Is frmImpostazioniModem Then act(CType(f, frmImpostazioniModem))
                             End Sub)
        main.btnImpostazioniModem.PerformClick()
        d.Dispose()
        Return d
    End Function

    <Fact>
    Public Sub AScriptIsDownloadedToTheModemByteForByteAndStarted()
        ' A compiled script holds bytes above 127.
        Dim script As String = Path.Combine(Path.GetTempPath(), "report.pyo")
        ' The file is written to the temp folder, and its bytes are later compared with the copy
        ' the modem receives.
        File.WriteAllBytes(script, {3, 243, 13, 10, 200, 255, 128, 65, 0, 10})
        ' The modem setting is saved before the program starts.
        Settings.Impianto_Modem = True
        Settings.Save()
        ' SerialStandIn is given the modem's port, so what the program writes to its serial port
        ' reaches ModemStandIn.
        Using modem As New ModemStandIn(), port As New SerialStandIn(modem.Port)
            Dim main As MDIMain = Start(0)
            Try
                Dim d As Dialogs = ModemWindow(main, Sub(m)
                                                         ' A second Dialogs, nested in the first one's
                                                         ' answer, fills the file dialog titled
                                                         ' ResourcesLang(54) with the script's path. It is
                                                         ' disposed before OK, so its timer stops before the
                                                         ' window closes.
                                                         Using New Dialogs(Sub(f) If f.Text = ResourcesLang(54) Then Dialogs.ChooseFile(f, script))
                                                             m.btnDownloadScript.PerformClick()
                                                         End Using
                                                         m.btnOK.PerformClick()
                                                     End Sub)
                ' The modem's folder must hold the same bytes under the same name, so no byte is
                ' changed on the way.
                Assert.Equal(File.ReadAllBytes(script), File.ReadAllBytes(Path.Combine(modem.Folder, "report.pyo")))
                Assert.Contains("Scarica Script | Script scaricato e avviato", d.Messages)
            Finally
                main.Close()
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub ModemConfigurationIsSavedAndDownloadedToTheModem()
        Settings.Impianto_Modem = True
        Settings.Save()
        Using modem As New ModemStandIn(), port As New SerialStandIn(modem.Port)
            Dim main As MDIMain = Start(0)
            Dim seen As New List(Of String)
            ' MAIL_SUBJECT carries an accented letter, which must reach the modem's file
            ' unchanged.
            MAIL_SUBJECT = "Letture già fatte"
            Try
                Dim d As Dialogs = ModemWindow(main, Sub(m)
                                                         Using New Dialogs(Sub(f)
                                                                               Dim c As frmConfigModem = TryCast(f, frmConfigModem)
                                                                               If c Is Nothing Then Return
                                                                               c.chkFTPAuthenticationRequired.Checked = True
                                                                               ' Ticking authentication enables the user name box,
                                                                               ' giving True.
                                                                               seen.Add(c.txtFTP_Username.Enabled.ToString())
                                                                               c.txtFTP_Username.Text = "utente"
                                                                               c.chkFTPAuthenticationRequired.Checked = False
                                                                               ' Unticking it disables the box and clears the name
                                                                               ' typed in it.
                                                                               seen.Add(c.txtFTP_Username.Enabled & " '" & c.txtFTP_Username.Text & "'")
                                                                               c.CheckButtonEmail.Checked = True
                                                                               Dim panels As Control.ControlCollection = c.GroupBoxEmail.Parent.Controls
                                                                               ' With e-mail ticked, the e-mail group must have a
                                                                               ' lower child index than the FTP server group, which
                                                                               ' in Windows Forms puts it in front. The FTP box
                                                                               ' must also be unticked, giving True False.
                                                                               seen.Add((panels.GetChildIndex(c.GroupBoxEmail) < panels.GetChildIndex(c.GroupBoxFTPServer)) & " " & c.CheckButtonFTP.Checked)
                                                                               c.txtFTP_Server.Text = "ftp.example.com"
                                                                               ' Download sends the configuration to the modem, and
                                                                               ' OK closes the window.
                                                                               c.btnDownloadConfig.PerformClick()
                                                                               c.btnOK.PerformClick()
                                                                           End Sub)
                                                             m.btnConfigModem.PerformClick()
                                                         End Using
                                                         m.btnOK.PerformClick()
                                                     End Sub)
                Assert.Equal({"True", "False ''", "True False"}, seen)
                Assert.Contains("Download Configurazione | Configurazione scaricata nel modem", d.Messages)
                ' The file sent must match, byte for byte, the ConfigModem.bin left in the
                ' program's folder.
                Assert.Equal(File.ReadAllBytes(Path.Combine(Application.StartupPath, "ConfigModem.bin")), File.ReadAllBytes(Path.Combine(modem.Folder, "ConfigModem.bin")))
                Assert.Contains("MAIL_SUBJECT=Letture già fatte", File.ReadAllLines(Path.Combine(modem.Folder, "ConfigModem.bin")))
                ' The server typed above must appear as a line of ImpiantoModem.txt in the
                ' program's folder.
                Assert.Contains("FTP_Server=ftp.example.com", File.ReadAllLines(Path.Combine(Application.StartupPath, "ImpiantoModem.txt")))
            Finally
                main.Close()
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub TheDeviceAnswersOverTheSerialLinkAsOverTcp()
        ' The same DeviceStandIn is reached through SerialStandIn, and the credit read must equal
        ' the 25,5 of the TCP test.
        Using device As New DeviceStandIn(), port As New SerialStandIn(device.Port)
            Dim main As MDIMain = Start(0)
            Dim credit As String = Nothing
            Try
                Using New Dialogs(Sub(f)
                                      If TypeOf f Is frmCostiCredito Then
                                          credit = CType(f, frmCostiCredito).lblValCreditoAttuale.Text
                                          f.Close()
                                      End If
                                  End Sub)
                    main.btnCostiCredito.PerformClick()
                End Using
                Assert.Equal("25,5", credit)
            Finally
                main.Close()
            End Try
        End Using
    End Sub

    ''' <summary>A peer at the other end of the serial port that answers every line with the same text.</summary>
    Private Shared Function Peer(ByVal answer As String, ByVal received As StringBuilder) As TcpListener
        ' Port 0 lets the system choose a free port; callers read it from LocalEndpoint.
        Dim listener As New TcpListener(IPAddress.Loopback, 0)
        listener.Start()
        ' The thread accepts one client and reads byte by byte. It appends under a lock because
        ' the test reads received from its own thread. After each carriage return it writes the
        ' answer, or nothing when the answer is empty, which gives silence.
        Dim worker As New Threading.Thread(Sub()
                                               Try
                                                   Using client As TcpClient = listener.AcceptTcpClient(), stream As NetworkStream = client.GetStream()
                                                       Dim b As Integer = stream.ReadByte()
                                                       While b >= 0
                                                           SyncLock received
                                                               received.Append(ChrW(b))
                                                           End SyncLock
                                                           If b = 13 AndAlso answer <> String.Empty Then
                                                               Dim bytes As Byte() = Encoding.ASCII.GetBytes(answer)
                                                               stream.Write(bytes, 0, bytes.Length)
                                                           End If
                                                           ' ReadByte returns -1 when the other end closes,
                                                           ' which ends the loop.
                                                           b = stream.ReadByte()
                                                       End While
                                                   End Using
                                               Catch ex As Exception
                                               End Try
                                           End Sub) With {.IsBackground = True}
        ' The thread is a background thread, so it does not keep the test process alive. Any
        ' exception, such as the listener stopping before a client connects, ends it quietly.
        worker.Start()
        Return listener
    End Function

    <Fact>
    Public Sub ModemRepliesAreTakenAsOkErrorNoCarrierOrSilence()
        Dim main As MDIMain = Start(0)
        Try
            ' Four replies are tried, and only the one holding OK must make AttesaRispostaModem
            ' return True.
            For Each reply As String In {vbCrLf & "OK" & vbCrLf, vbCrLf & "ERROR" & vbCrLf, vbCrLf & "NO CARRIER" & vbCrLf, String.Empty}
                Dim received As New StringBuilder
                Dim listener As TcpListener = Peer(reply, received)
                Using New SerialStandIn(CType(listener.LocalEndpoint, IPEndPoint).Port)
                    ' The port is set to 115200 and opened before the command is sent, and Termina
                    ' is called before the asserts.
                    SettingPort(115200)
                    ComRS232.Open()
                    Dim answered As Boolean = AttesaRispostaModem("AT#STARTMODESCR=1,40" & vbCr, "OK", "wait", 1)
                    Termina()
                    Assert.Equal(reply.Contains("OK"), answered)
                    ' The command, ending with the carriage return that makes the peer answer,
                    ' must be the first thing the peer received.
                    Assert.StartsWith("AT#STARTMODESCR=1,40" & vbCr, received.ToString())
                End Using
                listener.Stop()
            Next
            For Each reply As String In {vbCrLf & "OK" & vbCrLf, vbCrLf & "NO CARRIER" & vbCrLf}
                Dim received As New StringBuilder
                Dim listener As TcpListener = Peer(reply, received)
                Using New SerialStandIn(CType(listener.LocalEndpoint, IPEndPoint).Port)
                    ' WaitModemStartReg sends AT#LSCRIPT and must give True for OK and False for
                    ' NO CARRIER.
                    Assert.Equal(reply.Contains("OK"), WaitModemStartReg())
                    Termina()
                    Assert.StartsWith("AT#LSCRIPT" & vbCr, received.ToString())
                End Using
                listener.Stop()
            Next
        Finally
            ' The default frmWait instance is closed along with the main window, whatever the
            ' outcome of the loops.
            Forms.frmWait.Close()
            main.Close()
        End Try
    End Sub

End Class
