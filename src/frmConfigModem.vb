' Edits the modem's GPRS, FTP, script-path and e-mail settings, which are held in shared variables
' outside this form, and can send them to the modem over the serial port. Load copies those shared
' values into the controls, OK copies the controls back and then calls SalvaImpiantoModem, and
' Cancel closes without copying anything. The download button writes the shared values, not any
' unsaved edits in the text boxes, as key=value lines to a file. It then uploads that file byte by
' byte after an AT#WSCRIPT command and sends AT#STARTMODESCR, waiting for a modem reply before
' each next step. The three authentication check boxes enable their username and password boxes
' and blank them when cleared.
Imports System.IO
Imports System.IO.Ports

Imports ComponentFactory.Krypton.Toolkit

Public Class frmConfigModem

    ''' <summary>
    ''' Commits the form: every control value is written into its shared variable and only then is
    ''' SalvaImpiantoModem called, so that call runs after the full set of new values is assigned.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        Dim Salva As Boolean = False

        If GPRS_APN = cmbGPRS_APN.Text Then
            If GPRS_Username = txtGPRS_Username.Text Then
                If GPRS_Password = txtGPRS_Password.Text Then
                    If FTP_Server = txtFTP_Server.Text Then
                        If FTP_Username = txtFTP_Username.Text Then
                            If FTP_Password = txtFTP_Password.Text Then
                                If PathFileScript = txtPercorsoFile.Text Then
                                    If NomeFileScript = txtNomeFile.Text Then
                                        If SMTP_SERVER = txtSMTP_Server.Text Then
                                            If SMTP_Username = txtSMTP_Username.Text Then
                                                If SMTP_Password = txtSMTP_Password.Text Then
                                                    If FROM_Email_Addr = txtFromEmail.Text Then
                                                        If TO_Email_Addr = txtToEmail.Text Then
                                                            If MAIL_SUBJECT = txtSubject.Text Then
                                                                If APN_Authentication = chkAPNAuthenticationRequired.Checked Then
                                                                    If FTP_Authentication = chkFTPAuthenticationRequired.Checked Then
                                                                        If SMTP_Authentication = chkSMTPAuthenticationRequired.Checked Then
                                                                        Else
                                                                            Salva = True
                                                                        End If
                                                                    Else
                                                                        Salva = True
                                                                    End If
                                                                Else
                                                                    Salva = True
                                                                End If
                                                            Else
                                                                Salva = True
                                                            End If
                                                        Else
                                                            Salva = True
                                                        End If
                                                    Else
                                                        Salva = True
                                                    End If
                                                Else
                                                    Salva = True
                                                End If
                                            Else
                                                Salva = True
                                            End If
                                        Else
                                            Salva = True
                                        End If
                                    Else
                                        Salva = True
                                    End If
                                Else
                                    Salva = True
                                End If
                            Else
                                Salva = True
                            End If
                        Else
                            Salva = True
                        End If
                    Else
                        Salva = True
                    End If
                Else
                    Salva = True
                End If
            Else
                Salva = True
            End If
        Else
            Salva = True
        End If

        ' These assignments run on every OK press, whether or not any value differs from the one
        ' already stored.
        GPRS_APN = cmbGPRS_APN.Text
        GPRS_Username = txtGPRS_Username.Text
        GPRS_Password = txtGPRS_Password.Text
        FTP_Server = txtFTP_Server.Text
        FTP_Username = txtFTP_Username.Text
        FTP_Password = txtFTP_Password.Text
        PathFileScript = txtPercorsoFile.Text
        NomeFileScript = txtNomeFile.Text
        SMTP_SERVER = txtSMTP_Server.Text
        SMTP_Username = txtSMTP_Username.Text
        SMTP_Password = txtSMTP_Password.Text
        FROM_Email_Addr = txtFromEmail.Text
        TO_Email_Addr = txtToEmail.Text
        MAIL_SUBJECT = txtSubject.Text

        APN_Authentication = chkAPNAuthenticationRequired.Checked
        FTP_Authentication = chkFTPAuthenticationRequired.Checked
        SMTP_Authentication = chkSMTPAuthenticationRequired.Checked

        ' Must stay after the assignments above; moving it earlier would run it before the shared
        ' variables hold the edited values.
        SalvaImpiantoModem()

        Me.Close()

    End Sub

    ''' <summary>
    ''' Closing here copies nothing back, so edits made in the form are dropped and the shared
    ''' variables keep their previous values.
    ''' </summary>
    Private Sub btnAnnulla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnnulla.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Uploads the current configuration to the modem as a script, in this order: write the file,
    ''' wait for the modem to be ready, announce the file name and size, stream the bytes, wait for
    ''' the acknowledgement, then send the start command. A failure at any step shows a message and
    ''' stops there.
    ''' </summary>
    Private Sub btnDownloadConfig_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDownloadConfig.Click

        ' Size of the file on disk in bytes, announced to the modem in the AT#WSCRIPT command.
        Dim TotaleByte As Integer
        Dim PathFileConfig As String = String.Empty
        Dim CopiaFileOK As Boolean
        ' Starts as Nothing so the Finally block can tell whether the file was ever opened.
        Dim FileConfig As FileStream = Nothing

        Try

            ' If the user answers No nothing is written or sent, but the Finally block still runs
            ' Termina and the wait-form check.
            If MessageBox.Show(ResourcesLang(82), ResourcesLang(66), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then

                'Salvo tutti i parametri di configurazione del modem in un file

                PathFileConfig = Application.StartupPath & "\ConfigModem.bin"
                ' The StreamWriter constructor overwrites any ConfigModem.bin already in the
                ' startup folder, so each upload sends only the values written below.
                FileWriter = New System.IO.StreamWriter(PathFileConfig)

                FileWriter.WriteLine("GPRS_APN=" & GPRS_APN)
                FileWriter.WriteLine("GPRS_Username=" & GPRS_Username)
                FileWriter.WriteLine("GPRS_Password=" & GPRS_Password)
                FileWriter.WriteLine("FTP_Server=" & FTP_Server)
                FileWriter.WriteLine("FTP_Username=" & FTP_Username)
                FileWriter.WriteLine("FTP_Password=" & FTP_Password)
                FileWriter.WriteLine("PathFileScript=" & PathFileScript)
                FileWriter.WriteLine("NomeFileScript=" & NomeFileScript)
                FileWriter.WriteLine("SMTP_SERVER=" & SMTP_SERVER)
                FileWriter.WriteLine("SMTP_Username=" & SMTP_Username)
                FileWriter.WriteLine("SMTP_Password=" & SMTP_Password)
                FileWriter.WriteLine("FROM_Email_Addr=" & FROM_Email_Addr)
                FileWriter.WriteLine("TO_Email_Addr=" & TO_Email_Addr)
                FileWriter.WriteLine("MAIL_SUBJECT=" & MAIL_SUBJECT)

                ' Adds one blank line at the end; its line terminator is part of the byte count
                ' sent to the modem.
                FileWriter.WriteLine(String.Empty)

                FileWriter.Close()

                ' The length is read only after Close so that all buffered text is flushed; it is
                ' taken from the disk rather than from the strings because the writer's UTF-8
                ' encoding can use more than one byte per character.
                Dim infoReader = My.Computer.FileSystem.GetFileInfo(PathFileConfig)
                TotaleByte = CInt(infoReader.Length)

                ' When the readiness wait fails, Exit Sub still passes through Finally, so the
                ' port is closed and the wait form is hidden.
                CopiaFileOK = WaitModemStartReg()

                If Not (CopiaFileOK) Then
                    CloseAndMessage(ResourcesLang(57), ResourcesLang(4), MessageBoxIcon.Exclamation)
                    Exit Sub
                End If

                'Attendo necessario per l'avvio della procedura, il dato non lo ricevo subito ma ci mette un po
                System.Threading.Thread.Sleep(1000)

                ' Drops anything received during the one-second pause, so that bytes left from
                ' earlier traffic are not matched against the next expected reply.
                ComRS232.DiscardInBuffer()

                'Aumento il timeout : il download delle configurazione ci mette piu tempo
                ComRS232.ReadTimeout = 10000

                'Devo passare il nome del file senza la path "Formato 8.3"
                Dim sep As Integer = PathFileConfig.LastIndexOf("\")
                ' With a 300 byte file this sends AT#WSCRIPT="ConfigModem.bin",300 followed by a
                ' carriage return. Chr(34) is the quote and vbCr ends the command.
                Dim cmd = "AT#WSCRIPT=" & Chr(34) & PathFileConfig.Substring(sep + 1) & Chr(34) & "," & TotaleByte.ToString & vbCr
                ' The result is treated as success only when the modem answers with the ">>>"
                ' prompt; until then no byte of the file is sent.
                CopiaFileOK = AttesaRispostaModem(cmd, ">>>", ResourcesLang(71), 20)

                'Attendo la risposta >> indica il prompt della modalita in cui inserire lo script
                If CopiaFileOK Then

                    ' Refresh is needed because this handler blocks the UI thread, so the wait
                    ' form would not repaint its label on its own.
                    With frmWait

                        .lblInfo.Text = ResourcesLang(58)
                        .Refresh()

                        System.Threading.Thread.Sleep(500)

                        .lblInfo.Text = ResourcesLang(64)
                        .Refresh()

                    End With


                    ' The file is reopened for reading only after the writer has closed it, so
                    ' every byte counted in TotaleByte is present.
                    FileConfig = File.OpenRead(PathFileConfig)

                    Dim Risposta As String = String.Empty
                    Dim Totale As Integer = 0
                    Dim bytes(0) As Byte

                    ' The modem was told TotaleByte bytes, and this loop sends the file's bytes
                    ' one at a time as they are on disk, so the two counts agree.
                    Do While FileConfig.Position < FileConfig.Length
                        ' ReadByte returns -1 only at end of stream, which the loop condition
                        ' already excludes, so the CByte conversion always receives a value from 0
                        ' to 255.
                        bytes(0) = CByte(FileConfig.ReadByte())
                        Totale += 1
                        ' Shows a running count; after the third byte the label reads the resource
                        ' text followed by " 3".
                        frmWait.lblInfo.Text = ResourcesLang(64) & " " & Totale.ToString
                        frmWait.Refresh()
                        ' Paces the upload at no more than one byte per millisecond on top of the
                        ' label repaint.
                        System.Threading.Thread.Sleep(1)
                        ComRS232.Write(bytes, 0, 1)
                        ' Reads whatever the modem sends during the upload so that it does not
                        ' build up in the port's input buffer.
                        If ComRS232.BytesToRead > 0 Then Risposta += ComRS232.ReadExisting
                    Loop

                    FileConfig.Close()

                    ' The code takes this reply as the modem's acknowledgement of the complete
                    ' script; only then is the start command sent.
                    CopiaFileOK = AttesaRispostaModem(String.Empty, "OK", ResourcesLang(64), 10)

                    If CopiaFileOK Then

                        'Aspetto un secondo prima di inviare il comando successivo
                        System.Threading.Thread.Sleep(1000)

                        ' Clears replies left over from the upload so that an earlier "OK" cannot
                        ' satisfy the wait for the start command.
                        ComRS232.DiscardInBuffer()

                        cmd = "AT#STARTMODESCR=1,40" & vbCr

                        ' Its result alone decides which of the two closing messages is shown.
                        CopiaFileOK = AttesaRispostaModem(cmd, "OK", ResourcesLang(65), 10)


                        If CopiaFileOK Then
                            CloseAndMessage(ResourcesLang(68), ResourcesLang(66), MessageBoxIcon.Information)
                        Else
                            CloseAndMessage(ResourcesLang(69), ResourcesLang(66), MessageBoxIcon.Exclamation)
                        End If

                    Else
                        CloseAndMessage(ResourcesLang(83), ResourcesLang(66), MessageBoxIcon.Exclamation)
                    End If

                Else
                    CloseAndMessage(ResourcesLang(57), ResourcesLang(4), MessageBoxIcon.Exclamation)
                End If

            End If


        Catch ex As Exception
            ' This catch also receives any exception from the file or the port, so the upload ends
            ' partway through after a message.
            MessageBox.Show(ex.Message, ResourcesLang(4), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' The script file is closed here too when the upload stops partway.
            If FileConfig IsNot Nothing Then FileConfig.Close()
            'Chiudo la connessione com se e aperta
            Termina()
            ' The wait form is closed only if it is showing, which also covers the paths that end
            ' before it was ever updated.
            If frmWait.Visible Then
                frmWait.Close()
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Shows one settings panel by bringing its group box to the front; a checked button with any
    ''' other name leaves the panels as they are.
    ''' </summary>
    Private Sub CheckSetConfigModem_CheckedButtonChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckSetConfigModem.CheckedButtonChanged

        'Selezione del pannello
        Select Case CheckSetConfigModem.CheckedButton.Name

            Case "CheckButtonFTP"
                GroupBoxFTPServer.BringToFront()

            Case "CheckButtonEmail"
                GroupBoxEmail.BringToFront()

        End Select

    End Sub

    ''' <summary>
    ''' Captions are set first, then every control is filled from the shared variables. Each
    ''' authentication box is set before its username and password boxes are enabled or blanked.
    ''' </summary>
    Private Sub frmConfigModem_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Icon = My.Resources.VALNOTRA

        AggiornaTestiConfigModem()


        'AGGIORNAMENTO VALORI ALL'INTERNO DELLE CASELLE DI TESTO
        'aggiornamento del valore della variabili avvenuta dentro funzioneprogramma
        cmbGPRS_APN.Text = GPRS_APN
        txtGPRS_Username.Text = GPRS_Username
        txtGPRS_Password.Text = GPRS_Password

        txtFTP_Server.Text = FTP_Server
        txtFTP_Username.Text = FTP_Username
        txtFTP_Password.Text = FTP_Password


        txtPercorsoFile.Text = PathFileScript
        txtNomeFile.Text = NomeFileScript

        txtSMTP_Server.Text = SMTP_SERVER
        txtSMTP_Username.Text = SMTP_Username
        txtSMTP_Password.Text = SMTP_Password

        txtFromEmail.Text = FROM_Email_Addr
        txtToEmail.Text = TO_Email_Addr
        txtSubject.Text = MAIL_SUBJECT


        'AGGIORNAMENTO DEI PARAMETRI CONTOLLO ALL'INTERNO DEI CHECKBOX
        'aggiornamento del valore della variabili avvenuta dentro funzioneprogramma
        chkAPNAuthenticationRequired.Checked = APN_Authentication

        ' Setting Checked raises CheckedChanged only when the value actually changes, so these
        ' lines repeat the handler's work for the case where the box already held the stored
        ' value.
        txtGPRS_Username.Enabled = chkAPNAuthenticationRequired.Checked
        txtGPRS_Password.Enabled = chkAPNAuthenticationRequired.Checked

        ' A stored username or password whose authentication flag is False is shown blank, and
        ' pressing OK then stores the blank value. For example, APN_Authentication False with a
        ' saved GPRS username loads an empty box, and OK saves an empty GPRS_Username.
        If Not (chkAPNAuthenticationRequired.Checked) Then
            txtGPRS_Username.Text = String.Empty
            txtGPRS_Password.Text = String.Empty
        End If

        chkFTPAuthenticationRequired.Checked = FTP_Authentication

        txtFTP_Username.Enabled = chkFTPAuthenticationRequired.Checked
        txtFTP_Password.Enabled = chkFTPAuthenticationRequired.Checked

        If Not (chkFTPAuthenticationRequired.Checked) Then
            txtFTP_Username.Text = String.Empty
            txtFTP_Password.Text = String.Empty
        End If

        chkSMTPAuthenticationRequired.Checked = SMTP_Authentication
        txtSMTP_Username.Enabled = chkSMTPAuthenticationRequired.Checked
        txtSMTP_Password.Enabled = chkSMTPAuthenticationRequired.Checked

        If Not (chkSMTPAuthenticationRequired.Checked) Then
            txtSMTP_Username.Text = String.Empty
            txtSMTP_Password.Text = String.Empty
        End If
    End Sub

    ''' <summary>
    ''' Sets captions from ResourcesLang by fixed index. The three check-box captions share one
    ''' resource text and differ only by their "APN", "FTP" or "SMTP" prefix.
    ''' </summary>
    Private Sub AggiornaTestiConfigModem()

        Me.Text = ResourcesLang(74)

        lblTitolo.Text = ResourcesLang(74)
        lblPercorsoFile.Text = ResourcesLang(37) & " : "
        lblNomeFile.Text = ResourcesLang(75) & " : "

        btnAnnulla.Text = ResourcesLang(41)
        btnDownloadConfig.Text = ResourcesLang(66)

        GroupBoxFTPServer.Text = ResourcesLang(77)
        GroupBoxEmail.Text = ResourcesLang(78)
        lblSubject.Text = ResourcesLang(79)

        lblFromEmail.Text = ResourcesLang(80)
        lblToEmail.Text = ResourcesLang(81)

        chkAPNAuthenticationRequired.Text = "APN : " & ResourcesLang(76)
        chkFTPAuthenticationRequired.Text = "FTP : " & ResourcesLang(76)
        chkSMTPAuthenticationRequired.Text = "SMTP : " & ResourcesLang(76)

    End Sub

    ''' <summary>
    ''' Unchecking blanks both boxes at once, so checking the box again does not bring back the
    ''' earlier text; the user must type it again before OK.
    ''' </summary>
    Private Sub chkAPNAuthenticationRequired_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAPNAuthenticationRequired.CheckedChanged

        txtGPRS_Username.Enabled = chkAPNAuthenticationRequired.Checked
        txtGPRS_Password.Enabled = chkAPNAuthenticationRequired.Checked

        If Not (chkAPNAuthenticationRequired.Checked) Then
            txtGPRS_Username.Text = String.Empty
            txtGPRS_Password.Text = String.Empty
        End If

    End Sub

    ''' <summary>
    ''' Same rule as the APN box, applied to the FTP username and password.
    ''' </summary>
    Private Sub chkFTPAuthenticationRequired_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkFTPAuthenticationRequired.CheckedChanged

        txtFTP_Username.Enabled = chkFTPAuthenticationRequired.Checked
        txtFTP_Password.Enabled = chkFTPAuthenticationRequired.Checked

        If Not (chkFTPAuthenticationRequired.Checked) Then
            txtFTP_Username.Text = String.Empty
            txtFTP_Password.Text = String.Empty
        End If

    End Sub

    ''' <summary>
    ''' Same rule again, for the SMTP username and password.
    ''' </summary>
    Private Sub chkSMTPAuthenticationRequired_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSMTPAuthenticationRequired.CheckedChanged

        txtSMTP_Username.Enabled = chkSMTPAuthenticationRequired.Checked
        txtSMTP_Password.Enabled = chkSMTPAuthenticationRequired.Checked

        If Not (chkSMTPAuthenticationRequired.Checked) Then
            txtSMTP_Username.Text = String.Empty
            txtSMTP_Password.Text = String.Empty
        End If

    End Sub
End Class
