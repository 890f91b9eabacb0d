''' <summary>
''' Options dialog that loads program settings into its controls, lets the user edit them, and
''' writes them back to My.Settings. Load fills the combos and text boxes from settings while the
''' shared FlgOnLoad flag is True, so the language combo's handler ignores the selection set there.
''' The digit-only and range handlers are attached only after the values are in place. OK copies
''' every control back into settings, applies the chosen Krypton palette and refreshes the main
''' window, while Annulla simply closes. The language combo, the FTP button and the logo button save
''' their own settings as soon as they are used, so those changes persist even when the dialog is
''' cancelled.
''' </summary>
Public Class frmOpzioni
    Private MinValueText As Integer
    Private MaxValueText As Integer

    Private Sub frmOpzioni_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.VALNOTRA
        FlgOnLoad = True                                                                                            ' Blocco la costituzione del tema della maschera
        Call AggiornaTestiOpzioni()                                                                                 ' Aggiorno i testi della maschera
        Call AggiornaTemaSelezionato()                                                                              ' Aggiorno il tema selezionato
        ' The stored language value is mapped back to the combo order Italian, English, Polish,
        ' German, and any value that is none of the first three falls to German (index 3). Setting
        ' SelectedIndex here raises cmbLinguaPC_SelectedIndexChanged, which returns at once
        ' because FlgOnLoad is True.
        If My.Settings.LinguaPC = IDLINGUA.ITALIANO Then                                                            ' Lingua Italiano
            cmbLinguaPC.SelectedIndex = 0                                                                           ' Imposto la lingua Italiano
            lblLinguaScelta.Values.Image = My.Resources.Italiano16
        ElseIf My.Settings.LinguaPC = IDLINGUA.INGLESE Then                                                         ' Lingua Inglese
            cmbLinguaPC.SelectedIndex = 1                                                                           ' Imposto la lingua Inglese
            lblLinguaScelta.Values.Image = My.Resources.Inglese16
        ElseIf My.Settings.LinguaPC = IDLINGUA.POLACCO Then                                                         ' Lingua Polacco
            cmbLinguaPC.SelectedIndex = 2                                                                           ' Imposto la lingua Polacco
            lblLinguaScelta.Values.Image = My.Resources.Polacco16
        Else                                                                                                        ' Lingua Tedesco
            cmbLinguaPC.SelectedIndex = 3
            lblLinguaScelta.Values.Image = My.Resources.Tedesco16
        End If
        ' Assigning Checked raises rbSeriale_CheckedChanged only when the value actually changes,
        ' so CambiaVisualizzazione is called again at the end of Load to cover the case where it
        ' does not.
        rbSeriale.Checked = My.Settings.Ser_Rem                                                                     ' Dialogo radio seriale
        rbRemoto.Checked = Not My.Settings.Ser_Rem                                                                  ' Dialogo radio remoto
        '   Inizializzazione delle porte seriali 
        cmbPortaCom.Items.Clear()
        ' Items are added in order COM 1 to COM 16, so the stored PortaComPC is a zero-based
        ' index: 0 selects "COM 1" and 15 selects "COM 16". A value outside 0 to 15 makes the
        ' SelectedIndex assignment throw.
        For i = 1 To 16
            cmbPortaCom.Items.Add("COM " & i.ToString)
        Next
        cmbPortaCom.SelectedIndex = My.Settings.PortaComPC
        '   Inizializzazione delle velocità seriali 
        cmbBaudRate.Items.Clear()
        ' BaudRate is likewise stored as a list index, not a speed: 0 means 4800, 2 means 19200
        ' and 5 means 115200. Reordering or inserting entries changes what every saved index
        ' means.
        cmbBaudRate.Items.Add("4800")
        cmbBaudRate.Items.Add("9600")
        cmbBaudRate.Items.Add("19200")
        cmbBaudRate.Items.Add("38400")
        cmbBaudRate.Items.Add("57600")
        cmbBaudRate.Items.Add("115200")
        cmbBaudRate.SelectedIndex = My.Settings.BaudRate
        '   Inizializzazione dell'Indirizzo IP
        txtIpAddr0.Text = My.Settings.IP_Addr_0
        txtIpAddr1.Text = My.Settings.IP_Addr_1
        txtIpAddr2.Text = My.Settings.IP_Addr_2
        txtIpAddr3.Text = My.Settings.IP_Addr_3
        '   Inizializzazione della porta IP
        txtPort.Text = My.Settings.IP_Port
        ' Inizializzazione della configurazione del server FTP
        txtFTP_Server.Text = My.Settings.FTP_Server
        ' Setting Checked raises chkFTPAuthenticationRequired_CheckedChanged only when the value
        ' changes, so the lines below repeat its enable and clear work to get the right state even
        ' when no event fires.
        chkFTPAuthenticationRequired.Checked = My.Settings.FTP_Authentication
        txtFTP_Username.Enabled = chkFTPAuthenticationRequired.Checked
        txtFTP_Password.Enabled = chkFTPAuthenticationRequired.Checked
        ' With authentication off the boxes stay empty, and both OK and the FTP button save these
        ' empty boxes, so the stored username and password are overwritten with empty strings.
        If chkFTPAuthenticationRequired.Checked = False Then                                            ' Check box Disabled - Clear Username and Password
            txtFTP_Username.Text = String.Empty
            txtFTP_Password.Text = String.Empty
        Else
            txtFTP_Username.Text = My.Settings.FTP_Username
            txtFTP_Password.Text = My.Settings.FTP_Password
        End If
        ' Inizializzazione della configurazione del server email
        txtSMTP_Server.Text = My.Settings.SMTP_Server
        txtSMTP_Port.Text = My.Settings.SMTP_Port.ToString
        ' Unlike the FTP handler, the SMTP CheckedChanged handler reloads username and password
        ' from settings when checked, so turning authentication back on restores the last saved
        ' credentials.
        chkSMTPAuthenticationRequired.Checked = My.Settings.SMTP_Authentication
        chkEnableSSL.Checked = My.Settings.EnableSSL
        txtSMTP_Username.Enabled = chkSMTPAuthenticationRequired.Checked
        txtSMTP_Password.Enabled = chkSMTPAuthenticationRequired.Checked
        If chkSMTPAuthenticationRequired.Checked = False Then                                                           ' Check box disabilitato - Azzero username and password
            txtSMTP_Username.Text = String.Empty
            txtSMTP_Password.Text = String.Empty
        Else
            txtSMTP_Username.Text = My.Settings.SMTP_Username
            txtSMTP_Password.Text = My.Settings.SMTP_Password
        End If
        txtFromEmail.Text = My.Settings.FROM_Email_Addr
        txtSubject.Text = My.Settings.Mail_Subject
        ' Handlers are attached after the text boxes are filled, so the loaded values do not pass
        ' through the range clamp or the error message box in Controls_TextChanged.
        Call SetupEventHandlers()
        Try
            ' The stored path may use backslashes, and replacing them with the platform separator
            ' lets the same setting work where the separator differs. On any failure, such as a
            ' missing file or an unreadable image, the catch resets DirLogo to Kernel.png in the
            ' Logo folder under WorkDirectory, saves it and loads that instead. If that load also
            ' fails, the exception leaves Load.
            PicLogo.Image = Image.FromStream(New IO.MemoryStream(IO.File.ReadAllBytes(My.Settings.DirLogo.Replace("\"c, IO.Path.DirectorySeparatorChar))))                                                         ' Immagine percorso completo
        Catch ex As Exception
            My.Settings.DirLogo = WorkDirectory & "\Logo" & "\" & "Kernel.png"
            My.Settings.Save()
            PicLogo.Image = Image.FromStream(New IO.MemoryStream(IO.File.ReadAllBytes(My.Settings.DirLogo.Replace("\"c, IO.Path.DirectorySeparatorChar))))                                                         ' Immagine percorso completo
        End Try
        Call CambiaVisualizzazione()                                                                                    ' Cambia visualizzazione
        ' Cleared last, after every control has its value, so later user changes to the language
        ' combo are handled.
        FlgOnLoad = False
    End Sub

    ''' <summary>
    ''' F1 opens the logo picker, and F2 saves the FTP settings and starts the upload. With Shift or
    ''' Ctrl held nothing happens, and when Alt is down the keys are not examined at all.
    ''' </summary>
    Private Sub frmOpzioni_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.Alt = False Then
            If e.Shift Then Exit Sub
            If e.Control Then Exit Sub
            Select Case e.KeyCode
                Case Keys.F1
                    Call btnLogo_Click(sender, e)
                Case Keys.F2
                    Call btnDatiFTP_Click(sender, e)
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds every caption from ResourcesLang indexes and refills the theme and language combos,
    ''' which drops their current selections to -1. The theme items must keep the order that
    ''' btnOK_Click maps to indexes 0 to 7, and the language items the order Italian, English,
    ''' Polish, German used by Load.
    ''' </summary>
    Private Sub AggiornaTestiOpzioni()
        Me.Text = ResourcesLang(10)
        lblTitolo.Text = ResourcesLang(10)
        btnDatiFTP.Text = ResourcesLang(229)
        btnAnnulla.Text = ResourcesLang(41)
        GroupBoxProgramma.Text = ResourcesLang(98) & " : "
        lblTemaProgramma.Text = ResourcesLang(23) & " : "
        cmbTemaProgramma.Items.Clear()
        cmbTemaProgramma.Items.Add(ResourcesLang(24))
        cmbTemaProgramma.Items.Add(ResourcesLang(25))
        cmbTemaProgramma.Items.Add(ResourcesLang(26))
        cmbTemaProgramma.Items.Add(ResourcesLang(27))
        cmbTemaProgramma.Items.Add(ResourcesLang(28))
        cmbTemaProgramma.Items.Add(ResourcesLang(29))
        cmbTemaProgramma.Items.Add(ResourcesLang(30))
        cmbTemaProgramma.Items.Add(ResourcesLang(31))
        lblLinguaPC.Text = ResourcesLang(32) & " : "
        cmbLinguaPC.Items.Clear()
        cmbLinguaPC.Items.Add(ResourcesLang(0))
        cmbLinguaPC.Items.Add(ResourcesLang(1))
        cmbLinguaPC.Items.Add(ResourcesLang(2))
        cmbLinguaPC.Items.Add(ResourcesLang(3))
        lblPortaComPc.Text = ResourcesLang(34) & " : "
        lblBaudRate.Text = ResourcesLang(33) & " : "
        GroupBoxSerRem.Text = ResourcesLang(131)
        rbSeriale.Text = ResourcesLang(132)
        lblPortaCOM.Text = ResourcesLang(34)
        lblPortaComPc.Text = ResourcesLang(34)
        rbRemoto.Text = ResourcesLang(133)
        lblIPAddress.Text = ResourcesLang(84)
        LabelPorta.Text = ResourcesLang(85)
        lblSMTP_Port.Text = "SMTP " & ResourcesLang(85)
        GroupBoxConfigEmail.Text = ResourcesLang(78)
        lblSubject.Text = ResourcesLang(79)
        lblFromEmail.Text = ResourcesLang(80)
        chkFTPAuthenticationRequired.Text = "FTP : " & ResourcesLang(76)
        GroupBoxFTPServer.Text = ResourcesLang(77)
        chkSMTPAuthenticationRequired.Text = "SMTP : " & ResourcesLang(76)
        btnLogo.Text = ResourcesLang(134) & " [ F1 ]"
        lblLogo.Text = ResourcesLang(135)
    End Sub

    Private Sub cmbLinguaPC_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbLinguaPC.SelectedIndexChanged
        ' The flag blocks both the selection set during Load and the re-entry caused by restoring
        ' SelectedIndex below, which would otherwise run this handler again.
        If FlgOnLoad = True Then Return
        FlgOnLoad = True
        ' The combo index is stored directly as the language and then compared with IDLINGUA
        ' values, while Load maps those values back to indexes 0 to 3, so the two mappings must
        ' agree. The setting is saved right away, whether the dialog later ends with OK or
        ' Annulla.
        My.Settings.LinguaPC = cmbLinguaPC.SelectedIndex
        If My.Settings.LinguaPC = IDLINGUA.ITALIANO Then
            lblLinguaScelta.Values.Image = My.Resources.Italiano16
        ElseIf My.Settings.LinguaPC = IDLINGUA.INGLESE Then
            lblLinguaScelta.Values.Image = My.Resources.Inglese16
        ElseIf My.Settings.LinguaPC = IDLINGUA.POLACCO Then
            lblLinguaScelta.Values.Image = My.Resources.Polacco16
        Else
            lblLinguaScelta.Values.Image = My.Resources.Tedesco16
        End If
        My.Settings.Save()
        AggiornaLingua()
        ' AggiornaTestiOpzioni clears both combos, so the selections are kept here and put back
        ' afterwards. Without this the theme index would be -1, and OK would fall to the last
        ' theme.
        Dim x As Integer = cmbTemaProgramma.SelectedIndex
        Dim y As Integer = cmbLinguaPC.SelectedIndex
        Call AggiornaTestiOpzioni()
        cmbTemaProgramma.SelectedIndex = x
        cmbLinguaPC.SelectedIndex = y
        Call AggiornaStatusStripMain()
        FlgOnLoad = False
    End Sub

    Private Sub txtIpAddr0_TextChanged(sender As Object, e As EventArgs)
        If FlgOnLoad = True Then
            My.Settings.IP_Addr_0 = txtIpAddr0.Text
            My.Settings.Save()
        End If
    End Sub

    Private Sub txtIpAddr1_TextChanged(sender As Object, e As EventArgs)
        If FlgOnLoad = True Then
            My.Settings.IP_Addr_1 = txtIpAddr1.Text
            My.Settings.Save()
        End If
    End Sub

    Private Sub txtIpAddr2_TextChanged(sender As Object, e As EventArgs)
        If FlgOnLoad = True Then
            My.Settings.IP_Addr_2 = txtIpAddr2.Text
            My.Settings.Save()
        End If
    End Sub

    Private Sub txtIpAddr3_TextChanged(sender As Object, e As EventArgs)
        If FlgOnLoad = True Then
            My.Settings.IP_Addr_3 = txtIpAddr3.Text
            My.Settings.Save()
        End If
    End Sub

    Private Sub txtPort_TextChanged(sender As Object, e As EventArgs)
        If FlgOnLoad = True Then
            My.Settings.IP_Port = txtPort.Text
            My.Settings.Save()
        End If
    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        ' Each combo index selects one Krypton palette and passes SalvaTemaScelto eight flags,
        ' with only the matching position True, plus the index itself: for index 2 the third flag
        ' is True and 2 is passed. Index 7, and -1 when nothing is selected, fall to Case Else,
        ' which stores ProfessionalOffice2003 with index 7.
        Select Case cmbTemaProgramma.SelectedIndex                                                                          ' Cambio tema
            Case 0
                MDIMain.VALNOTRA_Manager.GlobalPaletteMode = ComponentFactory.Krypton.Toolkit.PaletteModeManager.Office2010Blue
                Call SalvaTemaScelto(True, False, False, False, False, False, False, False, 0)
            Case 1
                MDIMain.VALNOTRA_Manager.GlobalPaletteMode = ComponentFactory.Krypton.Toolkit.PaletteModeManager.Office2010Silver
                Call SalvaTemaScelto(False, True, False, False, False, False, False, False, 1)
            Case 2
                MDIMain.VALNOTRA_Manager.GlobalPaletteMode = ComponentFactory.Krypton.Toolkit.PaletteModeManager.Office2010Black
                Call SalvaTemaScelto(False, False, True, False, False, False, False, False, 2)
            Case 3
                MDIMain.VALNOTRA_Manager.GlobalPaletteMode = ComponentFactory.Krypton.Toolkit.PaletteModeManager.Office2013White
                Call SalvaTemaScelto(False, False, False, True, False, False, False, False, 3)
            Case 4
                MDIMain.VALNOTRA_Manager.GlobalPaletteMode = ComponentFactory.Krypton.Toolkit.PaletteModeManager.SparkleBlue
                Call SalvaTemaScelto(False, False, False, False, True, False, False, False, 4)
            Case 5
                MDIMain.VALNOTRA_Manager.GlobalPaletteMode = ComponentFactory.Krypton.Toolkit.PaletteModeManager.Office2013
                Call SalvaTemaScelto(False, False, False, False, False, True, False, False, 5)
            Case 6
                MDIMain.VALNOTRA_Manager.GlobalPaletteMode = ComponentFactory.Krypton.Toolkit.PaletteModeManager.ProfessionalSystem
                Call SalvaTemaScelto(False, False, False, False, False, False, True, False, 6)
            Case Else
                MDIMain.VALNOTRA_Manager.GlobalPaletteMode = ComponentFactory.Krypton.Toolkit.PaletteModeManager.ProfessionalOffice2003
                Call SalvaTemaScelto(False, False, False, False, False, False, False, True, 7)
        End Select
        ' Every setting is copied from its control regardless of which panel is visible, so the
        ' serial and the remote values are both saved whichever mode is chosen.
        My.Settings.LinguaPC = cmbLinguaPC.SelectedIndex
        My.Settings.Ser_Rem = rbSeriale.Checked
        My.Settings.PortaComPC = cmbPortaCom.SelectedIndex
        My.Settings.BaudRate = cmbBaudRate.SelectedIndex
        My.Settings.IP_Addr_0 = txtIpAddr0.Text
        My.Settings.IP_Addr_1 = txtIpAddr1.Text
        My.Settings.IP_Addr_2 = txtIpAddr2.Text
        My.Settings.IP_Addr_3 = txtIpAddr3.Text
        My.Settings.IP_Port = txtPort.Text
        Call SalvaConfigurazioneFTP()
        My.Settings.SMTP_Server = txtSMTP_Server.Text
        ' Empty text, or pasted text that is no number, gives port 0.
        My.Settings.SMTP_Port = Val(txtSMTP_Port.Text)
        My.Settings.SMTP_Authentication = chkSMTPAuthenticationRequired.Checked
        My.Settings.EnableSSL = chkEnableSSL.Checked
        My.Settings.SMTP_Username = txtSMTP_Username.Text
        My.Settings.SMTP_Password = txtSMTP_Password.Text
        My.Settings.FROM_Email_Addr = txtFromEmail.Text
        My.Settings.Mail_Subject = txtSubject.Text
        ' One Save persists all the values above, and the main window's status strip and language
        ' are refreshed before the dialog closes.
        My.Settings.Save()
        Call AggiornaStatusStripMain()
        Call AggiornaLingua()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Closing does not undo anything: the language, FTP and logo settings were already saved when
    ''' changed, and only the remaining edits are discarded.
    ''' </summary>
    Private Sub btnAnnulla_Click(sender As Object, e As EventArgs) Handles btnAnnulla.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Persists the current FTP fields before calling UploadFileFTP. This handler is also reached
    ''' from F2.
    ''' </summary>
    Private Sub btnDatiFTP_Click(sender As Object, e As EventArgs) Handles btnDatiFTP.Click
        Call SalvaConfigurazioneFTP()
        Call UploadFileFTP()
    End Sub

    ''' <summary>
    ''' Writes the four FTP values and saves at once. Both btnOK_Click and btnDatiFTP_Click call it.
    ''' </summary>
    Private Sub SalvaConfigurazioneFTP()
        My.Settings.FTP_Server = txtFTP_Server.Text
        My.Settings.FTP_Authentication = chkFTPAuthenticationRequired.Checked
        My.Settings.FTP_Username = txtFTP_Username.Text
        My.Settings.FTP_Password = txtFTP_Password.Text
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' Unchecking clears the boxes, but checking again does not reload them, so the FTP credentials
    ''' must be retyped after toggling.
    ''' </summary>
    Private Sub chkFTPAuthenticationRequired_CheckedChanged(sender As Object, e As EventArgs) Handles chkFTPAuthenticationRequired.CheckedChanged
        txtFTP_Username.Enabled = chkFTPAuthenticationRequired.Checked
        txtFTP_Password.Enabled = chkFTPAuthenticationRequired.Checked
        If chkFTPAuthenticationRequired.Checked = False Then
            '   Check box disabled, clear Username and Password
            txtFTP_Username.Text = String.Empty
            txtFTP_Password.Text = String.Empty
        End If
    End Sub

    Private Sub chkSMTPAuthenticationRequired_CheckedChanged(sender As Object, e As EventArgs) Handles chkSMTPAuthenticationRequired.CheckedChanged
        txtSMTP_Username.Enabled = chkSMTPAuthenticationRequired.Checked
        txtSMTP_Password.Enabled = chkSMTPAuthenticationRequired.Checked
        If chkSMTPAuthenticationRequired.Checked = False Then                                                           ' Check box disabilitato - Azzero username and password
            txtSMTP_Username.Text = String.Empty
            txtSMTP_Password.Text = String.Empty
        Else
            txtSMTP_Username.Text = My.Settings.SMTP_Username
            txtSMTP_Password.Text = My.Settings.SMTP_Password
        End If
    End Sub

    ''' <summary>
    ''' The chosen image is copied into the folder of the current logo, not into WorkDirectory. With
    ''' DirLogo ending in Logo\Kernel.png and the user picking pics\brand.png, Destinazione becomes
    ''' the Logo folder plus brand.png, and DirLogo then points there.
    ''' </summary>
    Private Sub btnLogo_Click(sender As Object, e As EventArgs) Handles btnLogo.Click
        Dim Sorgente As String
        Sorgente = RichiestaNomeFileBmpArchivio()                                                                                       ' Definisco il nome del file bitmap
        ' RichiestaNomeFileBmpArchivio returns an empty string on cancel or when the chosen file
        ' does not exist, leaving the current logo untouched.
        If Sorgente = String.Empty Then Exit Sub
        Dim Directory As String = IO.Path.GetDirectoryName(My.Settings.DirLogo.Replace("\"c, IO.Path.DirectorySeparatorChar))                                                         ' Definisco la directory di lavoro
        Dim Destinazione As String = Directory & IO.Path.DirectorySeparatorChar & IO.Path.GetFileName(Sorgente)                                                    ' Definizione del file da copiare nella directory di lavoro
        ' File.Copy throws when source and destination are the same file, so choosing the logo
        ' already in place skips the copy. With overwrite True, a file of the same name in that
        ' folder is replaced: the logos shown are read into memory, so none holds that file open.
        If Sorgente <> Destinazione Then IO.File.Copy(Sorgente, Destinazione, True)                                                     ' Copia del file scelto all'interno della directory di lavoro
        My.Settings.DirLogo = Destinazione
        My.Settings.Save()
        PicLogo.Image = Image.FromStream(New IO.MemoryStream(IO.File.ReadAllBytes(My.Settings.DirLogo.Replace("\"c, IO.Path.DirectorySeparatorChar))))                                                                             ' Immagine percorso completo
    End Sub

    ''' <summary>
    ''' Shows an open dialog that starts in the current logo's folder and returns the full path of
    ''' an existing image file, or an empty string otherwise. The missing-file case also shows an
    ''' error box.
    ''' </summary>
    Function RichiestaNomeFileBmpArchivio() As String
        Dim OpenFileDialog1 As New OpenFileDialog
        OpenFileDialog1.Title = ResourcesLang(134)
        OpenFileDialog1.InitialDirectory = IO.Path.GetDirectoryName(My.Settings.DirLogo.Replace("\"c, IO.Path.DirectorySeparatorChar))
        OpenFileDialog1.Filter = "File BMP (*.bmp)|*.bmp|File JGP (*.jpg)|*.jpg|File PNG (*.png)|*.png|" & ResourcesLang(138) & " (*.bmp; *.jpg; *.png)|*.bmp; *.jpg; *.png"
        ' FilterIndex is one-based, so 4 preselects the combined bmp, jpg and png filter, which is
        ' the last of the four pairs in Filter.
        OpenFileDialog1.FilterIndex = 4
        OpenFileDialog1.RestoreDirectory = False
        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            If IO.File.Exists(OpenFileDialog1.FileName) = False Then
                Windows.Forms.MessageBox.Show(ResourcesLang(136) & " : " & OpenFileDialog1.FileName, ResourcesLang(137), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return String.Empty
            Else
                Return OpenFileDialog1.FileName
            End If
        Else
            Return String.Empty
        End If
    End Function

    ''' <summary>
    ''' Only rbSeriale's change is handled. CambiaVisualizzazione reads both radios, so the panels
    ''' follow whichever is checked once rbSeriale changes.
    ''' </summary>
    Private Sub rbSeriale_CheckedChanged(sender As Object, e As EventArgs) Handles rbSeriale.CheckedChanged
        Call CambiaVisualizzazione()
    End Sub

    ''' <summary>
    ''' Shows the COM port and baud rate controls for serial mode, and the four IP octet boxes,
    ''' their dots and the port for remote mode. Each control follows one radio, so if neither radio
    ''' is checked both groups are hidden.
    ''' </summary>
    Private Sub CambiaVisualizzazione()
        lblPortaCOM.Visible = rbSeriale.Checked
        lblPortaComPc.Visible = rbSeriale.Checked
        cmbPortaCom.Visible = rbSeriale.Checked
        lblBaudRate.Visible = rbSeriale.Checked
        cmbBaudRate.Visible = rbSeriale.Checked
        lblIPAddress.Visible = rbRemoto.Checked
        txtIpAddr0.Visible = rbRemoto.Checked
        txtIpAddr1.Visible = rbRemoto.Checked
        txtIpAddr2.Visible = rbRemoto.Checked
        txtIpAddr3.Visible = rbRemoto.Checked
        LabelDot1.Visible = rbRemoto.Checked
        LabelDot2.Visible = rbRemoto.Checked
        LabelDot3.Visible = rbRemoto.Checked
        LabelPorta.Visible = rbRemoto.Checked
        txtPort.Visible = rbRemoto.Checked
    End Sub

    ''' <summary>
    ''' The four IP octets and both port boxes share the same select-all, digit-only and range-clamp
    ''' handlers.
    ''' </summary>
    Private Sub SetupEventHandlers()
        AggiungiEventiTextBox(txtIpAddr0)
        AggiungiEventiTextBox(txtIpAddr1)
        AggiungiEventiTextBox(txtIpAddr2)
        AggiungiEventiTextBox(txtIpAddr3)
        AggiungiEventiTextBox(txtPort)
        AggiungiEventiTextBox(txtSMTP_Port)
    End Sub

    ''' <summary>
    ''' Takes a Control, but the handlers cast sender to TextBox, so only text boxes may be passed.
    ''' Select-all is attached to GotFocus, Click and MouseClick so the text ends up selected
    ''' whether focus arrives by keyboard or by a mouse click that would otherwise place the caret.
    ''' </summary>
    Private Sub AggiungiEventiTextBox(ByVal Ctrl As Control)
        AddHandler Ctrl.GotFocus, AddressOf Controls_GotFocus_Click
        AddHandler Ctrl.MouseClick, AddressOf Controls_GotFocus_Click
        AddHandler Ctrl.Click, AddressOf Controls_GotFocus_Click
        AddHandler Ctrl.TextChanged, AddressOf Controls_TextChanged
        AddHandler Ctrl.KeyDown, AddressOf Controls_KeyDown
    End Sub

    Private Sub Controls_GotFocus_Click(sender As Object, e As EventArgs)
        Dim Cont As TextBox = DirectCast(sender, TextBox)
        Cont.SelectAll()
    End Sub

    Private Sub Controls_KeyDown(sender As Object, e As KeyEventArgs)
        ' Ctrl+C and Ctrl+V pass through untouched, so pasting is allowed, and any non-numeric
        ' paste is caught by Controls_TextChanged. Any other combination with Alt, Ctrl or Shift
        ' is suppressed, so Shift+5 does not type a symbol.
        If e.Control And (e.KeyCode = Keys.C Or e.KeyCode = Keys.V) = True Then Exit Sub
        If (e.Alt Or e.Control Or e.Shift) Then e.SuppressKeyPress = True
        ' Keys.D0 to D9 and NumPad0 to NumPad9 are contiguous ranges, so two range checks admit
        ' all digits. Outside them, only Back, Delete, Home, End, Insert, Left and Right keep
        ' their key press.
        If e.KeyCode < Keys.D0 OrElse e.KeyCode > Keys.D9 Then
            If e.KeyCode < Keys.NumPad0 OrElse e.KeyCode > Keys.NumPad9 Then
                If e.KeyCode <> Keys.Back AndAlso _
                        e.KeyCode <> Keys.Delete AndAlso _
                        e.KeyCode <> Keys.Home AndAlso _
                        e.KeyCode <> Keys.End AndAlso _
                        e.KeyCode <> Keys.Insert AndAlso _
                        e.KeyCode <> Keys.Left AndAlso _
                        e.KeyCode <> Keys.Right Then
                    e.SuppressKeyPress = True
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Clamps the value by control name: 99999 for the two port boxes and 999 for the IP octets, so
    ''' renaming txtPort or txtSMTP_Port would drop them to 999. Typing 1000 in an octet gives 1000
    ''' &gt; 999, and the text becomes "999"; this raises TextChanged once more, which stops because
    ''' 999 is not above the limit.
    ''' </summary>
    Private Sub Controls_TextChanged(sender As Object, e As EventArgs)
        Dim Cont As TextBox = DirectCast(sender, TextBox)
        Dim ValoreLimite As Long
        Try
            ' An emptied box is left empty without a message, since Convert.ToInt32 would throw on
            ' it.
            If Cont.Text = String.Empty Then Exit Sub
            If Cont.Name = "txtPort" Then
                ValoreLimite = 99999
            ElseIf Cont.Name = "txtSMTP_Port" Then
                ValoreLimite = 99999
            Else
                ValoreLimite = 999
            End If
            ' Convert.ToInt32 throws on pasted text that is not a whole number or that exceeds the
            ' Int32 range, such as "12a". The catch then shows the exception message and leaves
            ' the text as it is.
            If Cont.Text <> String.Empty Then If Convert.ToInt32(Cont.Text) > ValoreLimite Then Cont.Text = ValoreLimite.ToString
        Catch ex As Exception
            ValoreLimite = 0
            MessageBox.Show(ex.Message, ResourcesLang(22), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

End Class
