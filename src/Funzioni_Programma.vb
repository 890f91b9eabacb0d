Imports System.IO
Imports System.IO.Ports
Imports System.Text

''' <summary>
''' Helpers for a Windows Forms application that read and write meter registers over a serial port
''' or a TCP connection, build per-band consumption series from archived CSV files, upload CSV
''' reports by FTP, and load or save language, theme, modem and contact settings. ReadAddress and
''' WriteAddress carry all register traffic, framing hex text with STX, a checksum and ETX. The
''' Read_/Write_ routines chain them in a fixed order: select the meter node, set the data address
''' register, write a command, poll WaitZero, then read or write the data block. The link lives in
''' the shared ComRS232 or ClientSocket/ServerStream fields, chosen by My.Settings.Ser_Rem;
''' InizializzaSerRem opens it before register calls and ChiudiSerRem closes it. The consumption
''' routines read DataIni, DataFin, Id_Periodo_Sel and Id_Utenza from shared state, and every
''' message title comes from ResourcesLang, so AggiornaLingua has to run first.
''' </summary>
Module Funzioni_Programma
    ''' <summary>
    ''' Path of the monthly user archive. CalcolaConsumiFasce sets it before each Somma_Tutto call,
    ''' and Somma_Tutto reads nothing else to know which file to open.
    ''' </summary>
    Dim NomeFileUtenza As String
    ''' <summary>
    ''' Four rows by 31 columns (indices 0..3 and 0..30), zeroed by Clear_Y_Day_FTP before the
    ''' weekly and the monthly FTP pass.
    ''' </summary>
    Dim Y_FTP_Days(3, 30) As Double
    ''' <summary>
    ''' Fields of the archive line being parsed; Split refills it for each row in Somma_Tutto.
    ''' </summary>
    Dim Valori(0) As String
    ''' <summary>
    ''' Per-band lowest value among the in-range rows of one yearly pass. Somma_Tutto starts it at
    ''' 1.0E+27 so that the first reading replaces it.
    ''' </summary>
    Dim Min_Annuale(3) As Double
    ''' <summary>
    ''' Per-band highest value among the in-range rows. CalcolaConsumiFasce takes Max minus Min as
    ''' one month's consumption.
    ''' </summary>
    Dim Max_Annuale(3) As Double
    ''' <summary>
    ''' The four band values of the latest row for the current day in non-yearly passes. They are
    ''' flushed into the Y_Fascia arrays when the day changes and at the end of the file.
    ''' </summary>
    Dim Parziale_Fascia(3) As Double
    ''' <summary>
    ''' SaveFileFTP writes here the reason a transfer stopped, and UploadFileFTP shows it.
    ''' UploadFileFTP also fills it itself when a live meter read fails.
    ''' </summary>
    Private MsgError As String
    ''' <summary>
    ''' Pause in milliseconds placed between consecutive register steps in the meter command
    ''' sequences and before the first poll of WaitZero.
    ''' </summary>
    Const ATTESA As Integer = 200
    ''' <summary>
    ''' Picks the language file from My.Settings.LinguaPC, loads it into ResourcesLang and relabels
    ''' the main form. A value outside the four known languages falls back to the German file.
    ''' </summary>
    Public Sub AggiornaLingua()
        Dim FilePath As String
        Select Case My.Settings.LinguaPC
            Case IDLINGUA.ITALIANO
                FilePath = WorkDirectory & "\Languages\" & "Italiano.txt"
            Case IDLINGUA.INGLESE
                FilePath = WorkDirectory & "\Languages\" & "Inglese.txt"
            Case IDLINGUA.POLACCO
                FilePath = WorkDirectory & "\Languages\" & "Polacco.txt"
            Case Else
                FilePath = WorkDirectory & "\Languages\" & "Tedesco.txt"
        End Select
        ' The message text is fixed English because ResourcesLang may not be filled yet; on this
        ' exit ResourcesLang keeps its previous contents.
        If Not IO.File.Exists(FilePath) Then
            MessageBox.Show(String.Format("The file '{0}' does not exists! ", FilePath), "File Not Found!", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ' Encoding.Default reads the file in the system ANSI code page, so non-ASCII letters in
        ' the language files must be stored in that code page.
        Dim FileReadAll As New StreamReader(FilePath, System.Text.Encoding.Default)
        Try
            Dim Line As String
            Dim Conta As Integer
            Conta = 0
            ' A fresh dictionary is built so no string of the previously loaded language survives.
            ResourcesLang = New System.Collections.Generic.Dictionary(Of Integer, String)
            ResourcesLang.Clear()
            While Not FileReadAll.EndOfStream
                Line = FileReadAll.ReadLine

                ' Blank lines are skipped without taking a number, so a line's key is the count of
                ' nonempty lines above it. For example, with one blank line at the top, the third
                ' line of the file becomes ResourcesLang(1). Inserting or removing a nonempty line
                ' shifts every later key.
                If Line.Length > 0 Then
                    ResourcesLang(Conta) = Line
                    Conta = Conta + 1
                End If
            End While
            With MDIMain
                ' Keys 0 to 3 hold the four language names. A LinguaPC value matching none of
                ' these cases leaves the status icon and text as they were.
                Select Case My.Settings.LinguaPC
                    Case IDLINGUA.ITALIANO
                        .tssLinguaPC.Image = My.Resources.Italiano32
                        .tssLinguaPC.Text = ResourcesLang(0)
                    Case IDLINGUA.INGLESE
                        .tssLinguaPC.Image = My.Resources.Inglese32
                        .tssLinguaPC.Text = ResourcesLang(1)
                    Case IDLINGUA.POLACCO
                        .tssLinguaPC.Image = My.Resources.Polacco32
                        .tssLinguaPC.Text = ResourcesLang(2)
                    Case IDLINGUA.TEDESCO
                        .tssLinguaPC.Image = My.Resources.Tedesco32
                        .tssLinguaPC.Text = ResourcesLang(3)
                End Select
                ' The highest key used here is 219, so the file needs at least 220 nonempty lines.
                ' A shorter file makes a lookup throw KeyNotFoundException, which the Catch
                ' reports; labels set before that point keep their new text.
                .Text = NOME_PROGETTO & " : " & ResourcesLang(22)
                .btnConfigImpianto.Text = ResourcesLang(5) & " [ F1 ]"
                .btnAreaRiservata.Text = ResourcesLang(99) & " [ F2 ]"
                .btnRubricaClienti.Text = ResourcesLang(181) & " [ F3 ]"
                .btnStatApprovvigionamento.Text = ResourcesLang(6) & " [ F4 ]"
                .btnContabilita.Text = ResourcesLang(8) & " [ F5 ]"
                .btnCostiCredito.Text = ResourcesLang(101) & " [ F6 ]"
                .btnStatConsumo.Text = ResourcesLang(7) & " [ F7 ]"
                .btnManutenzione.Text = ResourcesLang(11) & " [ F8 ]"
                .btnScarica.Text = ResourcesLang(100) & " [ F9 ]"
                .btnOpzioni.Text = ResourcesLang(10) & " [ F10 ]"
                .btnImpostazioniModem.Text = ResourcesLang(12) & " [ CTRL+F10 ]"
                .btnInfoProgetto.Text = ResourcesLang(9) & " [ F11 ]"
                .btnInfo.Text = ResourcesLang(14) & " [ CTRL+F11 ]"
                .btnEsci.Text = ResourcesLang(15) & " [ F12 ]"
                .lblProgramma.Text = ResourcesLang(16)
                .lblGenerali.Text = ResourcesLang(17)
                .lblGestioneDati.Text = ResourcesLang(18)
                .lblImpInfo.Text = ResourcesLang(19)
                .lblUtenze.Text = ResourcesLang(20)
                .lblCalendario.Text = ResourcesLang(21)
                .lblImpianto.Text = ResourcesLang(219)
            End With
            ' Close appears in both the Try and the Catch, so the reader is released after success
            ' and after a caught error.
            FileReadAll.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message, ResourcesLang(4), MessageBoxButtons.OK, MessageBoxIcon.Error)
            FileReadAll.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Applies the saved theme to the global palette manager, then mirrors it into the options form
    ''' and the settings through SalvaTemaScelto. The flag passed as True is the one matching the
    ''' theme.
    ''' </summary>
    Public Sub AggiornaTemaSelezionato()
        Select Case My.Settings.Tema
            Case TEMI.BLUE
                MDIMain.VALNOTRA_Manager.GlobalPaletteMode = ComponentFactory.Krypton.Toolkit.PaletteModeManager.Office2010Blue
                SalvaTemaScelto(True, False, False, False, False, False, False, False, TEMI.BLUE)
            Case TEMI.BLACK
                MDIMain.VALNOTRA_Manager.GlobalPaletteMode = ComponentFactory.Krypton.Toolkit.PaletteModeManager.Office2010Black
                SalvaTemaScelto(False, False, True, False, False, False, False, False, TEMI.BLACK)
            Case TEMI.SPARKLEORANGE
                MDIMain.VALNOTRA_Manager.GlobalPaletteMode = ComponentFactory.Krypton.Toolkit.PaletteModeManager.SparkleOrange
                SalvaTemaScelto(False, False, False, True, False, False, False, False, TEMI.SPARKLEORANGE)
            Case TEMI.SPARKLEPURPLE
                MDIMain.VALNOTRA_Manager.GlobalPaletteMode = ComponentFactory.Krypton.Toolkit.PaletteModeManager.SparklePurple
                SalvaTemaScelto(False, False, False, False, True, False, False, False, TEMI.SPARKLEPURPLE)
            Case TEMI.SPARKLEBLUE
                MDIMain.VALNOTRA_Manager.GlobalPaletteMode = ComponentFactory.Krypton.Toolkit.PaletteModeManager.SparkleBlue
                SalvaTemaScelto(False, False, False, False, False, True, False, False, TEMI.SPARKLEBLUE)
            Case TEMI.SYSTEM
                MDIMain.VALNOTRA_Manager.GlobalPaletteMode = ComponentFactory.Krypton.Toolkit.PaletteModeManager.ProfessionalSystem
                SalvaTemaScelto(False, False, False, False, False, False, True, False, TEMI.SYSTEM)
            Case TEMI.PROFESSIONAL
                MDIMain.VALNOTRA_Manager.GlobalPaletteMode = ComponentFactory.Krypton.Toolkit.PaletteModeManager.ProfessionalOffice2003
                SalvaTemaScelto(False, False, False, False, False, False, False, True, TEMI.PROFESSIONAL)
            ' Case Else covers TEMI.SILVER itself and any unrecognised value; an unrecognised
            ' value is rewritten as SILVER in the settings.
            Case Else
                MDIMain.VALNOTRA_Manager.GlobalPaletteMode = ComponentFactory.Krypton.Toolkit.PaletteModeManager.Office2010Silver
                SalvaTemaScelto(False, True, False, False, False, False, False, False, TEMI.SILVER)
        End Select
    End Sub
    ''' <summary>
    ''' The first True flag, in the order Blue, Silver, Black, SparkleOrange, SparklePurple,
    ''' SparkleBlue, ProfessionalSystem, picks combo index 0 to 6. No True flag at all selects index
    ''' 7, whatever FlgCustom holds. IdTema is the value that gets persisted.
    ''' </summary>
    Public Sub SalvaTemaScelto(ByVal FlgOffice2010Blue As Boolean, ByVal FlgOffice2010Silver As Boolean, ByVal FlgOffice2010Black As Boolean, ByVal FlgSparkleOrange As Boolean, ByVal FlgSparklePurple As Boolean, ByVal FlgSparkleBlue As Boolean, ByVal FlgProfessionalSystem As Boolean, ByVal FlgCustom As Boolean, ByVal IdTema As Integer)
        With frmOpzioni
            ' The combo is touched only once it holds at least seven entries. Calling this before
            ' frmOpzioni has filled its list still saves the setting.
            If .cmbTemaProgramma.Items.Count > 6 Then
                If FlgOffice2010Blue Then
                    .cmbTemaProgramma.SelectedIndex = 0
                    .lblTemaScelto.Values.Image = My.Resources.Tema_Blue
                ElseIf FlgOffice2010Silver Then
                    .cmbTemaProgramma.SelectedIndex = 1
                    .lblTemaScelto.Values.Image = My.Resources.Tema_Silver
                ElseIf FlgOffice2010Black Then
                    .cmbTemaProgramma.SelectedIndex = 2
                    .lblTemaScelto.Values.Image = My.Resources.Tema_Black
                ElseIf FlgSparkleOrange Then
                    .cmbTemaProgramma.SelectedIndex = 3
                    .lblTemaScelto.Values.Image = My.Resources.Tema_DarkOrange
                ElseIf FlgSparklePurple Then
                    .cmbTemaProgramma.SelectedIndex = 4
                    .lblTemaScelto.Values.Image = My.Resources.Tema_DarkPurple
                ElseIf FlgSparkleBlue Then
                    .cmbTemaProgramma.SelectedIndex = 5
                    .lblTemaScelto.Values.Image = My.Resources.Tema_DarkBlue
                ElseIf FlgProfessionalSystem Then
                    .cmbTemaProgramma.SelectedIndex = 6
                    .lblTemaScelto.Values.Image = My.Resources.Tema_System
                Else
                    .cmbTemaProgramma.SelectedIndex = 7
                    .lblTemaScelto.Values.Image = My.Resources.Tema_Professional
                End If
            End If
        End With
        ' Runs whether or not the combo was updated; Save writes the user settings at once.
        My.Settings.Tema = IdTema
        My.Settings.Save()
    End Sub
    ''' <summary>
    ''' Loads key=value lines from ImpiantoModem.txt into the shared modem, FTP and SMTP variables.
    ''' A missing file silently leaves them unchanged.
    ''' </summary>
    Public Sub ApriImpiantoModem()
        Dim Conta As Integer = 0
        Dim Line As String
        Dim Value As String = String.Empty
        Dim ReadFile As StreamReader = Nothing
        Try
            If Not File.Exists(WorkDirectory & "\ImpiantoModem.txt") Then Exit Sub
            ReadFile = New StreamReader(WorkDirectory & "\ImpiantoModem.txt", Encoding.Default)
            While (Not ReadFile.EndOfStream)
                Line = ReadFile.ReadLine
                ' Splits on the first "=" only, so a value may itself contain "=":
                ' "FTP_Password=a=b" gives key FTP_Password and value "a=b". A line without "="
                ' has Conta -1 and is skipped by the test below.
                Conta = Line.IndexOf("=")
                Value = Line.Substring(Conta + 1)
                If Conta >= 0 Then
                    ' Keys are matched case-sensitively, and unknown keys are ignored.
                    Select Case Line.Substring(0, Conta)
                        Case "InfoImpianto"
                            InfoImpianto = Value
                        Case "InfoGestore"
                            InfoGestore = Value
                        Case "InfoNote"
                            InfoNote = Value
                        Case "GPRS_APN"
                            GPRS_APN = Value
                        Case "GPRS_Username"
                            GPRS_Username = Value
                        Case "GPRS_Password"
                            GPRS_Password = Value
                        Case "FTP_Server"
                            FTP_Server = Value
                        Case "FTP_Username"
                            FTP_Username = Value
                        Case "FTP_Password"
                            FTP_Password = Value
                        Case "PathFileScript"
                            PathFileScript = Value
                        Case "NomeFileScript"
                            NomeFileScript = Value
                        Case "SMTP_SERVER"
                            SMTP_SERVER = Value
                        Case "SMTP_Username"
                            SMTP_Username = Value
                        Case "SMTP_Password"
                            SMTP_Password = Value
                        Case "FROM_Email_Addr"
                            FROM_Email_Addr = Value
                        Case "TO_Email_Addr"
                            TO_Email_Addr = Value
                        Case "MAIL_SUBJECT"
                            MAIL_SUBJECT = Value
                        Case "APN_Authentication"
                            ' Flags go through Check_True, which accepts the "True"/"False" text
                            ' that SalvaImpiantoModem writes.
                            APN_Authentication = Check_True(Value)
                        Case "FTP_Authentication"
                            FTP_Authentication = Check_True(Value)
                        Case "SMTP_Authentication"
                            SMTP_Authentication = Check_True(Value)
                    End Select
                End If
            End While

        Catch ex As Exception
            ' Values assigned before the failing line stay in effect.
            MessageBox.Show(ex.Message, ResourcesLang(4), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            If ReadFile IsNot Nothing Then ReadFile.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Rewrites ImpiantoModem.txt in the key=value format that ApriImpiantoModem reads, one key per
    ''' line. The file is overwritten, not appended.
    ''' </summary>
    Public Sub SalvaImpiantoModem()
        Try
            FileWriter = New StreamWriter(WorkDirectory & "\ImpiantoModem.txt")
            FileWriter.WriteLine("InfoImpianto=" & InfoImpianto)
            FileWriter.WriteLine("InfoGestore=" & InfoGestore)
            FileWriter.WriteLine("InfoNote=" & InfoNote)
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
            ' Concatenating a Boolean produces "True" or "False", which Check_True maps back when
            ' the file is read.
            FileWriter.WriteLine("APN_Authentication=" & APN_Authentication)
            FileWriter.WriteLine("FTP_Authentication=" & FTP_Authentication)
            FileWriter.WriteLine("SMTP_Authentication=" & SMTP_Authentication)

        Catch ex As Exception
            MessageBox.Show(ex.Message, ResourcesLang(4), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' FileWriter is a shared field. Closing it flushes the text, and clearing it leaves
            ' the field Nothing for the next writer, such as SalvaRubrica.
            If FileWriter IsNot Nothing Then FileWriter.Close()
            FileWriter = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' Upper-cases the text and compares it with a list of words for "true" in several languages,
    ''' so "true", "Vero" and "wahr" all give True. Any other text, "1" and an empty string
    ''' included, gives False.
    ''' </summary>
    Public Function Check_True(ByVal StrCheck As String) As Boolean
        Select Case StrCheck.ToUpper
            Case "VERO", "TRUE", "VERDAD", "ZUTREFFEND", "VERDADEIRO", "VERDADERO", "WAAR", "WAHR", "ISTINIT", "TOTTA", "GWIR", "IGAZ", "FIOR", "PATIESS", "ADEVARAT", "PRAVDIVY", "PRAWDZIWY", "VRAI"
                Return True
            Case Else
                Return False
        End Select
    End Function
    ''' <summary>
    ''' Rebuilds the status bar texts for link mode and theme, and sets item visibility from the
    ''' modem setting and Admin_User. An exception, such as a BaudRate setting outside 0..5, is
    ''' shown and leaves the remaining items untouched.
    ''' </summary>
    Public Sub AggiornaStatusStripMain()
        Try
            With MDIMain
                ' The index order matches the BaudRate setting: 0 is 4800 and 5 is 115200, the
                ' same mapping InizializzaSerRem applies, with index 2 being 19200.
                Dim StringaBaudRate As String() = {"4800", "9600", "19200", "38400", "57600", "115200"}
                If My.Settings.Ser_Rem Then 'Seriale
                    ' PortaComPC is zero-based, so a setting of 2 is shown as COM 3, the same port
                    ' SettingPort opens.
                    .tssSelCOM.Text = ResourcesLang(34) & " : COM " & CStr(My.Settings.PortaComPC + 1)
                    .tssSelCOM.Image = My.Resources.Porta_COM
                    .tssBaudRateOnline.Text = ResourcesLang(33) & " : " & StringaBaudRate(My.Settings.BaudRate)
                Else 'Remoto
                    ' Remote mode shows the four stored octets joined by dots and then the port,
                    ' which is the endpoint ConnessioneRemota dials.
                    .tssSelCOM.Text = ResourcesLang(84) & " = " & My.Settings.IP_Addr_0 & "." & My.Settings.IP_Addr_1 & "." & My.Settings.IP_Addr_2 & "." & My.Settings.IP_Addr_3 & " : " & My.Settings.IP_Port
                    .tssSelCOM.Image = My.Resources.Remote
                    .tssBaudRateOnline.Text = ResourcesLang(133)
                End If
                Select Case My.Settings.Tema
                    Case TEMI.BLUE
                        .tssTema.Text = ResourcesLang(23) & " : " & ResourcesLang(24)
                    Case TEMI.SILVER
                        .tssTema.Text = ResourcesLang(23) & " : " & ResourcesLang(25)
                    Case TEMI.BLACK
                        .tssTema.Text = ResourcesLang(23) & " : " & ResourcesLang(26)
                    Case TEMI.SPARKLEORANGE
                        .tssTema.Text = ResourcesLang(23) & " : " & ResourcesLang(27)
                    Case TEMI.SPARKLEPURPLE
                        .tssTema.Text = ResourcesLang(23) & " : " & ResourcesLang(28)
                    Case TEMI.SPARKLEBLUE
                        .tssTema.Text = ResourcesLang(23) & " : " & ResourcesLang(29)
                    Case TEMI.SYSTEM
                        .tssTema.Text = ResourcesLang(23) & " : " & ResourcesLang(30)
                    Case Else
                        .tssTema.Text = ResourcesLang(23) & " : " & ResourcesLang(31)
                End Select
                ' The modem status items need both Impianto_Modem and Admin_User = 0, while the
                ' modem settings button depends on Impianto_Modem alone. The COM and baud items
                ' are hidden for any Admin_User other than 0.
                Dim abilitato As Boolean = My.Settings.Impianto_Modem And (Admin_User = 0)
                .tssSeparator4.Visible = abilitato
                .tssModem.Visible = abilitato
                .btnImpostazioniModem.Enabled = My.Settings.Impianto_Modem
                .tssSeparator1.Visible = Admin_User = 0
                .tssSelCOM.Visible = Admin_User = 0
                .tssSeparator2.Visible = Admin_User = 0
                .tssBaudRateOnline.Visible = Admin_User = 0
            End With
        Catch ex As Exception
            MessageBox.Show(ex.Message, ResourcesLang(4), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Writes the month's day count into the shared MaxDay instead of returning it. April, June,
    ''' September and November give 30; February gives 28, or 29 when Date.IsLeapYear says so. Every
    ''' other value, out-of-range numbers such as 13 included, gives 31.
    ''' </summary>
    Public Sub FindMaxDay(ByVal SelMonth As Integer, ByVal SelYear As Integer)
        Select Case SelMonth
            Case 4, 6, 9, 11
                MaxDay = 30
            Case 2
                MaxDay = If(Date.IsLeapYear(SelYear), 29, 28)
            Case Else
                MaxDay = 31
        End Select
    End Sub
    ''' <summary>
    ''' Tries up to 20 rounds to get "OK" from the modem in answer to AT#LSCRIPT at 115200 baud,
    ''' waiting at most 1 s per round. Returns True on OK, and False on ERROR, on NO CARRIER or once
    ''' the 20 rounds are spent.
    ''' </summary>
    Public Function WaitModemStartReg() As Boolean
        frmWait.Show()
        frmWait.lblInfo.Text = ResourcesLang(51)
        frmWait.Refresh()
        frmWait.BringToFront()
        Dim FlgSetting As Boolean = True
        Dim ReadTot As String = String.Empty
        ' The port is reopened after each round that ends without a recognised reply or with an
        ' exception: Termina drops the SerialPort, and FlgSetting forces SettingPort and Open
        ' again.
        For idCount As Integer = 1 To 20
            If FlgSetting Then
                SettingPort(115200)
                frmWait.lblMessaggio.Text = DatiCOM
                ' RTS handshake and a CR-LF newline apply to this modem session; Termina resets
                ' the handshake to None when it closes the port.
                ComRS232.NewLine = vbCrLf
                ComRS232.Handshake = Handshake.RequestToSend
                ComRS232.Open()
                ComRS232.DiscardInBuffer()
                ' ReadTimeout affects only blocking reads. AttesaRS232Stringa polls BytesToRead
                ' and enforces its own 1000 ms limit.
                ComRS232.ReadTimeout = 10000
                FlgSetting = False
            End If
            Try
                ReadTot = String.Empty
                ' The command is re-sent every third round (1, 4, 7, 10, 13, 16); the rounds in
                ' between only reopen the port and listen. ReadTot is emptied at the start of each
                ' round, so a reply has to arrive whole within one round.
                If (idCount = 1 Or idCount = 4 Or idCount = 7 _
                    Or idCount = 10 Or idCount = 13 Or idCount = 16) Then
                    ComRS232.Write("AT#LSCRIPT" & vbCr)
                End If
                ' With FlgMessage True, a failure inside the wait returns the exception text. That
                ' text contains none of the expected words, so it falls into the retry branch.
                ReadTot &= AttesaRS232Stringa("OK", True, 1000)
                If ReadTot.Contains("OK") Then
                    ' On both the True and the False answers the port is left open for the caller,
                    ' and frmWait stays visible.
                    Return True
                ElseIf ReadTot.Contains("ERROR") Then
                    Return False
                ElseIf ReadTot.Contains("NO CARRIER") Then
                    Return False
                Else
                    frmWait.lblInfo.Text = ResourcesLang(49) & " " & idCount.ToString & " sec."
                    frmWait.Refresh()
                    Termina()
                    FlgSetting = True
                End If
            Catch ex As Exception
                Termina()
                FlgSetting = True
            End Try
        Next
        Return False
    End Function
    ''' <summary>
    ''' Optionally sends CmdToSend, then waits up to MaxId rounds of 2 s for RispToWait; returns
    ''' False on ERROR, NO CARRIER, an exception, or when the rounds run out. Unlike
    ''' WaitModemStartReg, it keeps the port open and lets the text build up across rounds, so a
    ''' reply split over two waits still matches.
    ''' </summary>
    Public Function AttesaRispostaModem(ByVal CmdToSend As String, ByVal RispToWait As String, ByVal MessageToWait As String, ByVal MaxId As Integer) As Boolean
        Dim ReadTot As String = String.Empty
        For idCount As Integer = 1 To MaxId
            Try
                ' An empty CmdToSend only listens. Otherwise the command goes out in rounds 1, 4,
                ' 7, 10, 13 and 16: MaxId 10 sends it four times and waits about 20 s at most. Any
                ' line terminator must already be part of CmdToSend.
                If CmdToSend <> String.Empty AndAlso (idCount = 1 Or idCount = 4 Or idCount = 7 _
                    Or idCount = 10 Or idCount = 13 Or idCount = 16) Then
                    ComRS232.Write(CmdToSend)
                End If
                ReadTot &= AttesaRS232Stringa(RispToWait, True, 2000)
                If ReadTot.Contains(RispToWait) Then
                    Return True
                ElseIf ReadTot.Contains("ERROR") Then
                    Return False
                ElseIf ReadTot.Contains("NO CARRIER") Then
                    Return False
                Else
                    ' The label shows the round number followed by "sec.", although each round can
                    ' last up to 2 s.
                    frmWait.lblInfo.Text = MessageToWait & " " & idCount.ToString & " sec."
                    frmWait.Refresh()
                End If
            Catch ex As Exception
                Return False
            End Try
        Next
        Return False
    End Function
    ''' <summary>
    ''' Shows the message on the wait form, closes the serial port through Termina, then repeats the
    ''' message in a modal box; frmWait itself stays open here.
    ''' </summary>
    Public Sub CloseAndMessage(ByVal MsgModem As String, ByVal TitoloModem As String, ByVal MsgBoxIcon As MessageBoxIcon)
        frmWait.lblInfo.Text = MsgModem
        frmWait.Refresh()
        frmWait.BringToFront()
        Termina()
        MessageBox.Show(MsgModem, TitoloModem, MessageBoxButtons.OK, MsgBoxIcon)
    End Sub
    ''' <summary>
    ''' Clears handshake and RTS before closing, then sets ComRS232 to Nothing so the next
    ''' SettingPort builds a new SerialPort. Errors while closing are ignored.
    ''' </summary>
    Public Sub Termina()
        Try
            If ComRS232 IsNot Nothing Then
                ComRS232.Handshake = Handshake.None
                ComRS232.RtsEnable = False
                ComRS232.Close()
                ComRS232 = Nothing
            End If
        Catch ex As Exception
        End Try

    End Sub
    ''' <summary>
    ''' Shows the wait form and opens the configured link: the serial port at the speed given by the
    ''' BaudRate index, or a TCP connection when Ser_Rem is False. Exceptions from Open or Connect
    ''' are not caught here; UploadFileFTP catches them around its call.
    ''' </summary>
    Public Sub InizializzaSerRem(ByVal MsgWait As String)
        frmWait.lblMessaggio.Text = MsgWait
        ' An empty MsgWait hides the message label.
        frmWait.lblMessaggio.Visible = Not (MsgWait = String.Empty)
        frmWait.lblInfo.Text = String.Empty
        frmWait.lblInfo.Visible = False
        frmWait.Show()
        frmWait.BringToFront()
        If My.Settings.Ser_Rem Then
            ' Index 2 and any value outside 0..5 fall into Case Else and get 19200, the same as
            ' index 2 of the status bar table.
            Select Case My.Settings.BaudRate
                Case 0 'Baud 4800
                    SettingPort(4800)
                Case 1 'Baud 9600
                    SettingPort(9600)
                Case 3 'Baud 38400
                    SettingPort(38400)
                Case 4 'Baud 57600
                    SettingPort(57600)
                Case 5 'Baud 115200
                    SettingPort(115200)
                Case Else
                    SettingPort(19200)
            End Select
            ComRS232.Open()
        Else
            ConnessioneRemota()
        End If
        ' Reached only when the link opened, since a failure above throws before this point.
        frmWait.lblMessaggio.Text = ResourcesLang(240)
        frmWait.Refresh()
    End Sub
    ''' <summary>
    ''' Creates ComRS232 on first use and sets 8 data bits, no parity, one stop bit, with DTR and
    ''' RTS low; it does not open the port. An open port is closed first because SerialPort refuses
    ''' a PortName change while open.
    ''' </summary>
    Public Sub SettingPort(ByVal SetBaud As Integer)
        If ComRS232 Is Nothing Then ComRS232 = New SerialPort
        If ComRS232.IsOpen Then ComRS232.Close()
        ComRS232.PortName() = "COM" & (My.Settings.PortaComPC + 1).ToString
        ComRS232.BaudRate = SetBaud
        ComRS232.Parity = Parity.None
        ComRS232.DataBits = 8
        ComRS232.StopBits = StopBits.One
        ComRS232.DtrEnable = False
        ComRS232.RtsEnable = False
        ' DatiCOM holds a readable summary: port index 2 at 9600 gives "COM3 : 9600 , None , 8 ,
        ' One". WaitModemStartReg shows it on the wait form.
        DatiCOM = ComRS232.PortName & " : " & ComRS232.BaudRate.ToString & " , " & ComRS232.Parity.ToString() & " , " & ComRS232.DataBits.ToString() & " , " & ComRS232.StopBits.ToString()
    End Sub
    ''' <summary>
    ''' Sums the character codes of the whole string, keeps the sum modulo 256 and returns it as two
    ''' upper-case hex digits. "AB" is 65 + 66 = 131, giving "83"; a sum of 300 becomes 44, giving
    ''' "2C". A string of length 0 or 1 returns "00" without summing.
    ''' </summary>
    Public Function CalcolaCheck(ByVal LineCheck As String) As String
        Dim Sum As Integer = 0
        Dim Val As Integer
        Dim Idx As Integer
        Dim Result As String = String.Empty
        If LineCheck.Length > 1 Then
            For Idx = 0 To (LineCheck.Length - 1)
                Val = Asc(LineCheck.Substring(Idx, 1))
                Sum = Sum + Val
            Next Idx
            Sum = Sum Mod 256
            Result = Convert.ToString(Sum, 16)
            Result = Result.PadLeft(2, "0")
            Return Result.ToUpper
        End If
        Return "00"
    End Function
    ''' <summary>
    ''' Builds a read frame, sends it over the active link, and returns the payload as hex text with
    ''' its words reordered, or "Read Error". Dimension sets the word count: WORD 1, LONG 2, DOUBLE
    ''' 4, EIGHT 8, anything else 16 (hex "10"). FlgErrorDebug reflects the outcome on every return
    ''' path.
    ''' </summary>
    Public Function ReadAddress(ByVal Address As String, ByVal Dimension As String) As String
        Dim valueRead As String = String.Empty
        Try
            Dim StrAddress As String
            Dim QtaWord As String = "01"
            If Dimension = "WORD_WIDE" Then
                QtaWord = "01"
            ElseIf Dimension = "LONG_WIDE" Then
                QtaWord = "02"
            ElseIf Dimension = "DOUBLE_WIDE" Then
                QtaWord = "04"
            ElseIf Dimension = "EIGHT_WIDE" Then
                QtaWord = "08"
            Else
                QtaWord = "10"
            End If
            ' Hex turns the numeric Address text into hex, padded to four digits: Address "1036"
            ' with LONG_WIDE gives "00d040C02". The checksum covers this body only, not STX or
            ' ETX.
            StrAddress = "00d" & Hex(Address).PadLeft(4, "0") & QtaWord
            StrAddress = ChrW(STX) & StrAddress & CalcolaCheck(StrAddress) & ChrW(ETX)

            ' Remote mode waits up to 10 s for ETX. Serial mode waits 3 s over a modem connection
            ' and 1 to 1.5 s on a direct line. DiscardInBuffer drops stale bytes so that the ETX
            ' seen belongs to this reply.
            If My.Settings.Ser_Rem = False Then
                Dim bytes As Byte() = Encoding.ASCII.GetBytes(StrAddress)
                ServerStream.Write(bytes, 0, bytes.Length)
                ServerStream.Flush()
                valueRead = AttesaStringaRemoto(ChrW(ETX), True, 10000, String.Empty)
            Else
                ComRS232.DiscardInBuffer()
                ComRS232.ReadTimeout = If(FlgModemConnesso, 3000, 1000)
                ComRS232.WriteTimeout = If(FlgModemConnesso, 3000, 1000)
                ComRS232.Write(StrAddress)
                valueRead = AttesaRS232Stringa(ChrW(ETX), True, If(FlgModemConnesso, 3000, 1500))
            End If

            ' Each minimum length is STX plus the payload plus two checksum characters plus ETX: 8
            ' for one word, 12 for two, 20 for four, 36 for eight and 68 for sixteen. The check
            ' runs against the whole reply, not from the STX position.
            Dim Posizione As Integer = valueRead.IndexOf(Convert.ToChar(STX))
            If Posizione < 0 Then
                valueRead = "Read Error"
            ElseIf Dimension = "WORD_WIDE" Then
                valueRead = If(valueRead.Length >= 8, valueRead.Substring(Posizione + 1, 4), "Read Error")
            ElseIf Dimension = "LONG_WIDE" Then
                If valueRead.Length >= 12 Then
                    valueRead = valueRead.Substring(Posizione + 1, 8)
                    ' The two words are swapped so the word received second comes first: payload
                    ' "11112222" becomes "22221111".
                    valueRead = valueRead.Substring(4, 4) & valueRead.Substring(0, 4)
                Else
                    valueRead = "Read Error"
                End If
            ElseIf Dimension = "DOUBLE_WIDE" Then
                If valueRead.Length >= 20 Then
                    valueRead = valueRead.Substring(Posizione + 1, 16)
                    ' The four words are reversed, so "AAAABBBBCCCCDDDD" becomes
                    ' "DDDDCCCCBBBBAAAA", the order FloatingPoint_To_Double expects.
                    valueRead = valueRead.Substring(12, 4) & valueRead.Substring(8, 4) & valueRead.Substring(4, 4) & valueRead.Substring(0, 4)
                Else
                    valueRead = "Read Error"
                End If
            ElseIf Dimension = "EIGHT_WIDE" Then
                If valueRead.Length >= 36 Then
                    ' Eight- and sixteen-word payloads are returned in received order and skip the
                    ' hex check below; callers reorder each block themselves.
                    valueRead = valueRead.Substring(Posizione + 1, 32)
                Else
                    valueRead = "Read Error"
                End If
                FlgErrorDebug = (valueRead = "Read Error")
                Return valueRead
            Else
                If valueRead.Length >= 68 Then
                    valueRead = valueRead.Substring(Posizione + 1, 64)
                Else
                    valueRead = "Read Error"
                End If
                FlgErrorDebug = (valueRead = "Read Error")
                Return valueRead
            End If
            ' Only one-, two- and four-word results reach this check; text that is not hex becomes
            ' "Read Error".
            Try
                Convert.ToInt64(valueRead, 16)
            Catch ex As Exception
                valueRead = "Read Error"
            End Try
        Catch ex As ArgumentOutOfRangeException
            valueRead = "Read Error"
            MessaggioDebug = ex.Message
            TitoloDebug = ResourcesLang(4) & " [1]"
            ChiudiSerRem()
        Catch ex As InvalidOperationException
            valueRead = "Read Error"
            MessaggioDebug = ex.Message
            TitoloDebug = ResourcesLang(4) & " [6]"
            ChiudiSerRem()
        Catch ex As UnauthorizedAccessException
            valueRead = "Read Error"
            MessaggioDebug = ex.Message
            TitoloDebug = ResourcesLang(4) & " [7]"
            ChiudiSerRem()
        Catch ex As Exception
            valueRead = "Read Error"
        End Try
        FlgErrorDebug = (valueRead = "Read Error")
        Return valueRead
    End Function
    ''' <summary>
    ''' Sends a write frame carrying the value as hex and returns "Write OK" only when the reply
    ''' contains ACK. Otherwise, or on any exception, it returns "Write Error". WORD_WIDE sends 4
    ''' hex digits, LONG_WIDE 8, and anything else 16.
    ''' </summary>
    Public Function WriteAddress(ByVal Address As String, ByVal Dimension As String, ByVal WRValue As Long) As String
        Try
            Dim StrAddress As String
            Dim QtaWord As Integer = 4
            If Dimension = "WORD_WIDE" Then
                QtaWord = 4
            ElseIf Dimension = "LONG_WIDE" Then
                QtaWord = 8
            Else
                QtaWord = 16
            End If
            Dim valueStr As String = Hex(WRValue).PadLeft(QtaWord, "0")
            ' Only the 16-digit form is word-reversed: the value hex "0123456789ABCDEF" is sent as
            ' "CDEF89AB45670123", the inverse of the DOUBLE_WIDE ordering in ReadAddress. The
            ' 8-digit form goes out as it is.
            If QtaWord = 16 Then
                valueStr = valueStr.Substring(12, 4) & valueStr.Substring(8, 4) & valueStr.Substring(4, 4) & valueStr.Substring(0, 4)
            End If
            ' The write frame uses an upper-case "D" where ReadAddress uses "d", and closes the
            ' body with EOT. The checksum covers address, value and EOT.
            StrAddress = "00D" & Hex(Address).PadLeft(4, "0") & valueStr & ChrW(EOT)
            StrAddress = ChrW(STX) & StrAddress & CalcolaCheck(StrAddress) & ChrW(ETX)
            Dim ReadString As String
            If My.Settings.Ser_Rem = False Then
                Dim bytes As Byte() = Encoding.ASCII.GetBytes(StrAddress)
                ServerStream.Write(bytes, 0, bytes.Length)
                ServerStream.Flush()
                ReadString = AttesaStringaRemoto(ChrW(ETX), True, 10000, String.Empty)
            Else
                ' The serial wait here is fixed at 1.5 s, without the longer modem timings that
                ' ReadAddress uses.
                ComRS232.DiscardInBuffer()
                ComRS232.ReadTimeout = 1000
                ComRS232.Write(StrAddress)
                ReadString = AttesaRS232Stringa(ChrW(ETX), True, 1500)
            End If

            ReadString = If(ReadString.Contains(ChrW(ACK)), "Write OK", "Write Error")
            Return ReadString
        Catch ex As Exception
            Return "Write Error"
        End Try
    End Function
    ''' <summary>
    ''' Sends an already framed string and returns whatever arrived up to ETX or the timeout. It
    ''' adds no framing or checksum, opens a closed serial port, and lets write exceptions reach the
    ''' caller.
    ''' </summary>
    Public Function SendString(ByVal sTmp As String) As String
        Dim ReadData As String = String.Empty
        If My.Settings.Ser_Rem = False Then
            Dim bytes As Byte() = Encoding.ASCII.GetBytes(sTmp)
            ServerStream.Write(bytes, 0, bytes.Length)
            ServerStream.Flush()
            ReadData = AttesaStringaRemoto(ChrW(ETX), True, 10000, String.Empty)
        Else
            If Not ComRS232.IsOpen Then ComRS232.Open()
            ComRS232.DiscardInBuffer()
            ComRS232.ReadTimeout = If(FlgModemConnesso, 3000, 1000)
            ComRS232.WriteTimeout = If(FlgModemConnesso, 3000, 1000)
            ComRS232.Write(sTmp)
            ReadData = AttesaRS232Stringa(ChrW(ETX), True, If(FlgModemConnesso, 3000, 1500))
        End If
        Return ReadData
    End Function
    ''' <summary>
    ''' Polls the serial port, appending text, until CheckRisp appears or TimeOutAttesa milliseconds
    ''' pass. One millisecond is 10,000 ticks, so 1500 allows 15,000,000 ticks. After an exception,
    ''' FlgMessage True returns the exception text in place of the data; False returns what was read
    ''' so far.
    ''' </summary>
    Public Function AttesaRS232Stringa(ByVal CheckRisp As String, ByVal FlgMessage As Boolean, ByVal TimeOutAttesa As Integer) As String
        Dim ReadData As String = String.Empty
        Dim DurataAttesa As Long = Now.Ticks
        Try
            ' Encoding.Default decodes the received bytes in the system code page.
            ComRS232.Encoding = System.Text.Encoding.Default
            Do
                ' Mono's ReadExisting waits out ReadTimeout, and then throws, when no byte is there.
                If ComRS232.BytesToRead > 0 Then ReadData &= ComRS232.ReadExisting()
                ' Setting FlgAnnulla ends the wait by throwing. With FlgMessage True, the Catch
                ' then returns the ResourcesLang(107) text as the data.
                If FlgAnnulla Then Throw New ApplicationException(ResourcesLang(107))
            Loop Until (((Now.Ticks - DurataAttesa) >= (TimeOutAttesa * 10000)) OrElse ReadData.Contains(CheckRisp))
        Catch ex As Exception
            If FlgMessage Then ReadData = ex.Message
        End Try
        Return ReadData
    End Function
    ''' <summary>
    ''' The same wait over the TCP stream, with each byte turned into a char of code 0..255. When
    ''' Messagge is not empty, LabelStato shows it and, after the first second, the elapsed whole
    ''' seconds, unless the text already contains "...". For example, "Reading" at 3.4 s gives
    ''' "Reading... 3 sec.".
    ''' </summary>
    Public Function AttesaStringaRemoto(ByVal CheckRisp As String, ByVal FlgMessage As Boolean, ByVal TimeOutAttesa As Integer, ByVal Messagge As String) As String
        Dim ReadData As String = String.Empty
        Dim DurataAttesa As Long
        DurataAttesa = Now.Ticks
        ServerStream.ReadTimeout = 10000
        Try
            Do
                If Messagge <> String.Empty Then
                    If (Now.Ticks - DurataAttesa) \ 10000000 = 0 Then
                        LabelStato = Messagge
                    Else
                        LabelStato = Messagge & If(Not Messagge.Contains("..."), "... " & ((Now.Ticks - DurataAttesa) \ 10000000).ToString & " sec.", String.Empty)
                    End If
                End If
                ' ReadByte is called only while DataAvailable is True, so it does not wait for
                ' bytes to arrive.
                Do While ServerStream.DataAvailable
                    Dim b As Integer = ServerStream.ReadByte()
                    ReadData &= Convert.ToChar(b)
                Loop
            Loop Until (((Now.Ticks - DurataAttesa) >= (TimeOutAttesa * 10000)) OrElse ReadData.Contains(CheckRisp))
        Catch ex As Exception
            If FlgMessage Then ReadData = ex.Message
        End Try
        Return ReadData
    End Function
    ''' <summary>
    ''' Returns False for text that is not hex, "Read Error" included; otherwise it decodes the text
    ''' into the shared Val_Float and returns True. On False, Val_Float keeps its previous value, so
    ''' callers test the result before reading it.
    ''' </summary>
    Public Function AnalizzaRisposta(ByVal ReadData As String) As Boolean
        Try
            Convert.ToInt64(ReadData, 16)
            Val_Float = FloatingPoint_To_Double(ReadData)
        Catch ex As Exception
            ReadData = "Read Error"
        End Try
        If ReadData = "Read Error" Then Return False
        Return True
    End Function
    ''' <summary>
    ''' Closes whichever link Ser_Rem selects, then the wait form. Every exception is swallowed, so
    ''' error paths can call it freely.
    ''' </summary>
    Public Sub ChiudiSerRem()
        Try
            If My.Settings.Ser_Rem Then 'Seriale
                If ComRS232 IsNot Nothing Then
                    ComRS232.Handshake = Handshake.None
                    ComRS232.Close()
                    ComRS232 = Nothing
                End If
            Else
                Disconnetti()
            End If
            frmWait.Close()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Connects synchronously to the address and port stored in the settings; a failure throws to
    ''' the caller before ServerStream is replaced.
    ''' </summary>
    Public Sub ConnessioneRemota()
        ServerAddress = My.Settings.IP_Addr_0 & "." & My.Settings.IP_Addr_1 & "." & My.Settings.IP_Addr_2 & "." & My.Settings.IP_Addr_3
        PortNumber = CInt(My.Settings.IP_Port)
        ClientSocket = New Net.Sockets.TcpClient
        ClientSocket.Connect(ServerAddress, PortNumber)
        ServerStream = ClientSocket.GetStream()
    End Sub
    ''' <summary>
    ''' Closes the stream before the socket and clears both fields, so later "IsNot Nothing" checks
    ''' see no connection.
    ''' </summary>
    Public Sub Disconnetti()
        If ServerStream IsNot Nothing Then ServerStream.Close()
        If ClientSocket IsNot Nothing Then ClientSocket.Close()
        ServerStream = Nothing
        ClientSocket = Nothing
    End Sub
    ''' <summary>
    ''' Runs four passes: weekly band files, monthly band files, an optional live read of every
    ''' meter, then one data file per user. Id_Utenza serves as a flat user counter during the
    ''' passes and is restored at the end or on any failure. A failure shows MsgError tagged [A] to
    ''' [D] and stops.
    ''' </summary>
    Public Sub UploadFileFTP()
        Dim SaveIdUtenza As Integer = Id_Utenza
        frmWait.lblMessaggio.Text = String.Empty
        frmWait.lblMessaggio.Visible = True
        frmWait.lblInfo.Text = String.Empty
        frmWait.lblInfo.Visible = True
        frmWait.Show()
        frmWait.BringToFront()
        Dim RowFTP As String
        ' The week ends yesterday and spans seven days: if today is day 10, DataIni is day 3 and
        ' DataFin is day 9.
        DataFin = Today.AddDays(-1)
        DataIni = DataFin.AddDays(-6)
        Id_Periodo_Sel = PERIODO_SEL.SETTIMANALE
        Clear_Y_Day_FTP()
        Id_Utenza = 0
        ' Id_Utenza counts users across all meters, so meters with 4 and 2 users give 0..5.
        ' CreateRowFTP works on this shared counter through CalcolaConsumiFasce, not on its c and
        ' u arguments.
        For IdCont As Integer = 0 To ElencoContatori.Count - 1 'indici dell'impianto
            For IdUten = 0 To ElencoContatori(IdCont).Num_Utenze - 1 'indici dell'impianto
                RowFTP = CreateRowFTP(IdCont, IdUten, 7)
                If SaveFileFTP(Id_Utenza, RowFTP, FTP_FILES.WEEK) = False Then
                    Id_Utenza = SaveIdUtenza
                    frmWait.Close()
                    MessageBox.Show(MsgError, ResourcesLang(4) & " [A]", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
                Id_Utenza += 1
            Next
        Next
        ' The month pass covers the whole current month, days still to come included. FindMaxDay
        ' sets MaxDay, which also fixes the number of rows.
        DataIni = New Date(Today.Year, Today.Month, 1)
        FindMaxDay(Today.Month, Today.Year)
        DataFin = New Date(Today.Year, Today.Month, MaxDay)

        Id_Periodo_Sel = PERIODO_SEL.MENSILE
        Clear_Y_Day_FTP()
        Id_Utenza = 0
        For IdCont As Integer = 0 To ElencoContatori.Count - 1 'indici dell'impianto
            For IdUten = 0 To ElencoContatori(IdCont).Num_Utenze - 1 'indici dell'impianto
                RowFTP = CreateRowFTP(IdCont, IdUten, MaxDay)
                If SaveFileFTP(Id_Utenza, RowFTP, FTP_FILES.MONTH) = False Then
                    Id_Utenza = SaveIdUtenza
                    frmWait.Close()
                    MessageBox.Show(MsgError, ResourcesLang(4) & " [B]", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
                Id_Utenza += 1
            Next
        Next
        ' The live read is optional; answering No uploads data files built from the values already
        ' in memory.
        If MessageBox.Show(ResourcesLang(232), ResourcesLang(229), MessageBoxButtons.YesNo, _
                        MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            Try
                InizializzaSerRem(String.Empty)
            Catch ex As Exception
                ChiudiSerRem()
                MessageBox.Show(ex.Message, ResourcesLang(4), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End Try
            Id_Utenza = 0
            ' One Read_All runs per meter. Id_Utenza steps by 4 because Read_All picks the meter
            ' with Nodo \ 4 + 1, so 0, 4 and 8 select nodes 1, 2 and 3. The 500 ms pause spaces
            ' the meters apart.
            For IdCont = 0 To ElencoContatori.Count - 1 'indici dell'impianto
                frmWait.lblMessaggio.Text = ResourcesLang(112) & " : " & Id_Utenza.ToString
                frmWait.lblInfo.Text = ResourcesLang(238)
                frmWait.Refresh()
                frmWait.BringToFront()
                If Read_All(Id_Utenza) = False Then
                    MsgError = "Errore nella lettura dei valori : " & (Id_Utenza + 1).ToString
                    ChiudiSerRem()
                    Id_Utenza = SaveIdUtenza
                    frmWait.Close()
                    MessageBox.Show(MsgError, ResourcesLang(4) & " [C]", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
                Threading.Thread.Sleep(500)
                Id_Utenza += 4
            Next
            ChiudiSerRem()
            MessageBox.Show(ResourcesLang(236), ResourcesLang(229), MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
        Id_Utenza = 0
        For IdCont = 0 To ElencoContatori.Count - 1 'indici dell'impianto
            For IdUtenza = 0 To ElencoContatori(IdCont).Num_Utenze - 1 'indici dell'impianto
                frmWait.lblMessaggio.Text = ResourcesLang(112) & " : " & Id_Utenza.ToString
                frmWait.lblInfo.Text = ResourcesLang(239)
                frmWait.Refresh()
                frmWait.BringToFront()
                ' The data file has a header and one line for today: credit followed by the
                ' currency name, power in W, and energy in kWh.
                RowFTP = "Day;Credit;Power;Energy" & vbCrLf
                RowFTP &= Today.ToShortDateString & ";"
                RowFTP &= ElencoContatori(IdCont).ElencoUtenze(IdUtenza).Credito.ToString
                Dim Nomevaluta As String
                ' A Valuta index beyond the loaded list falls back to the ResourcesLang(169) text.
                If My.Settings.Valuta <= Valute.Count - 1 Then
                    Nomevaluta = Valute(My.Settings.Valuta)
                Else
                    Nomevaluta = ResourcesLang(169)
                End If
                RowFTP &= " " & Nomevaluta & ";"
                RowFTP &= ElencoContatori(IdCont).ElencoUtenze(IdUtenza).Potenza.ToString
                RowFTP &= " W;"
                RowFTP &= ElencoContatori(IdCont).ElencoUtenze(IdUtenza).Energia.ToString
                RowFTP &= " kWh" & vbCrLf
                ' Decimal commas become dots first, then semicolons become commas; the reverse
                ' order would turn the field separators into dots. "12,5;3" becomes "12.5,3".
                RowFTP = RowFTP.Replace(",", ".")
                RowFTP = RowFTP.Replace(";", ",")
                If SaveFileFTP(Id_Utenza, RowFTP, FTP_FILES.DATI) = False Then
                    Id_Utenza = SaveIdUtenza
                    frmWait.Close()
                    MessageBox.Show(MsgError, ResourcesLang(4) & " [D]", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
                Id_Utenza += 1
            Next
        Next
        Id_Utenza = SaveIdUtenza
        frmWait.Close()
        MessageBox.Show(ResourcesLang(105), ResourcesLang(100), MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub
    ''' <summary>
    ''' Zeroes all 4×31 cells of Y_FTP_Days.
    ''' </summary>
    Private Sub Clear_Y_Day_FTP()
        For Utenza As Integer = 0 To 3
            For GiorniMese As Integer = 0 To 30
                Y_FTP_Days(Utenza, GiorniMese) = 0
            Next
        Next
    End Sub
    ''' <summary>
    ''' Recomputes the bands for the current shared Id_Utenza over DataIni..DataFin, then writes a
    ''' header and Max_Day_FTP lines, each a date plus four band values rounded to 3 decimals. Row i
    ''' is DataIni + i days and reads Y_Fascia index i, the index Somma_Tutto gives that day.
    ''' </summary>
    Private Function CreateRowFTP(ByVal c As Integer, ByVal u As Integer, ByVal Max_Day_FTP As Integer) As String
        Dim RowFTP As String = "Day;"
        Dim idRow As Integer
        frmWait.lblInfo.Text = ResourcesLang(112) & " : " & Id_Utenza.ToString
        CalcolaConsumiFasce()
        For idNomForni As Integer = 0 To 3
            ' The header holds "Day" and four labels numbered 1 to 4; the last one ends the line.
            RowFTP &= ResourcesLang(147) & " " & (idNomForni + 1).ToString & If(idNomForni < 3, ";", vbCrLf)
        Next
        For idRow = 0 To Max_Day_FTP - 1
            RowFTP &= DataIni.AddDays(idRow).ToShortDateString & ";"
            RowFTP &= Math.Round(Y_Fascia_1(idRow), 3).ToString & ";"
            RowFTP &= Math.Round(Y_Fascia_2(idRow), 3).ToString & ";"
            RowFTP &= Math.Round(Y_Fascia_3(idRow), 3).ToString & ";"
            RowFTP &= Math.Round(Y_Fascia_4(idRow), 3).ToString
            RowFTP &= vbCrLf
        Next
        ' Same separator swap as in the data file: decimal commas to dots, then semicolons to
        ' commas.
        RowFTP = RowFTP.Replace(",", ".")
        RowFTP = RowFTP.Replace(";", ",")
        Return RowFTP
    End Function
    'Function per Inviare il File tramite il protocollo FTP
    Private Function SaveFileFTP(ByVal u As Integer, ByVal RowFTP As String, ByVal FtpFiles As Integer) As Boolean
        ' Uploads RowFTP to two targets in turn (idr 0 and 1), built from the user's stored path
        ' and a file name with the user number. Returns False with MsgError set when the week or
        ' month path is empty, or when a target fails both of its attempts.
        MsgError = String.Empty
        Dim res As Boolean = False
        Dim idCount As Integer = 1
        ' The outer loop does not repeat: after the For, either res is True or idCount has reached
        ' 3, and the path checks leave through Exit Do.
        Do
            Dim B() As Byte
            For idr = 0 To 1
                Dim TransferData As String = "ftp://" & My.Settings.FTP_Server
                Dim Request As Net.FtpWebRequest
                Dim Stream As Stream
                ' A Nothing path becomes "", so the emptiness test below treats unset and blank
                ' paths alike.
                If FtpFiles = FTP_FILES.WEEK AndAlso FTPWeek_Utenza(u) Is Nothing Then
                    FTPWeek_Utenza(u) = ""
                End If
                If FtpFiles = FTP_FILES.MONTH AndAlso FTPMonth_Utenza(u) Is Nothing Then
                    FTPMonth_Utenza(u) = ""
                End If
                If FtpFiles = FTP_FILES.WEEK AndAlso FTPWeek_Utenza(u) = "" Then
                    MsgError = "WEEK : User n." & (u + 1).ToString & " " & ResourcesLang(235)
                    Exit Do
                ElseIf FtpFiles = FTP_FILES.MONTH AndAlso FTPMonth_Utenza(u) = "" Then
                    MsgError = "MONTH : User n." & (u + 1).ToString & " " & ResourcesLang(235)
                    Exit Do
                End If
                ' The file name carries u + 1, so user 0 goes to ".../cem04_1_week.csv". A slash
                ' is added when the stored path lacks a trailing one.
                If FtpFiles = FTP_FILES.WEEK Then
                    TransferData &= FTPWeek_Utenza(u) & If(Not FTPWeek_Utenza(u).EndsWith("/"), "/", String.Empty) & "cem04_" & (u + 1).ToString & "_week.csv"
                ElseIf FtpFiles = FTP_FILES.MONTH Then
                    TransferData &= FTPMonth_Utenza(u) & If(Not FTPMonth_Utenza(u).EndsWith("/"), "/", String.Empty) & "cem04_" & (u + 1).ToString & "_month.csv"
                Else
                    TransferData &= FTPMonth_Utenza(u) & If(Not FTPMonth_Utenza(u).EndsWith("/"), "/", String.Empty) & "cem04_" & (u + 1).ToString & "_dati.csv"
                    Select Case u
                        Case 0
                            TransferData = TransferData.Replace("14339", "14340")
                        Case 1
                            TransferData = TransferData.Replace("14444", "14440")
                        Case 2
                            TransferData = TransferData.Replace("13637", "13630")
                        Case 3
                            TransferData = TransferData.Replace("13737", "13730")
                        Case 4
                            TransferData = TransferData.Replace("13837", "13831")
                        Case 5
                            TransferData = TransferData.Replace("13937", "13931")
                        Case 6
                            TransferData = TransferData.Replace("14037", "14031")
                        Case 7
                            TransferData = TransferData.Replace("14137", "14131")
                        Case 8
                            TransferData = TransferData.Replace("14237", "14231")
                        Case 9
                            TransferData = TransferData.Replace("14337", "14331")
                        Case 10
                            TransferData = TransferData.Replace("14437", "14431")
                        Case 11
                            TransferData = TransferData.Replace("15445", "14531")
                        Case 12
                            TransferData = TransferData.Replace("14637", "14631")
                        Case 13
                            TransferData = TransferData.Replace("14737", "14731")
                        Case 14
                            TransferData = TransferData.Replace("14837", "14831")
                        Case 15
                            TransferData = TransferData.Replace("14937", "14931")
                    End Select
                End If
                ' The second target rewrites "web/plugin" as "web/en/plugin". For users 0, 1 and
                ' 11 it also replaces further fixed numbers, depending on the file kind.
                If idr = 1 Then
                    TransferData = TransferData.Replace("web/plugin", "web/en/plugin")
                    Select Case u
                        Case 0
                            If FtpFiles = FTP_FILES.WEEK Then
                                TransferData = TransferData.Replace("14338", "13427")
                            ElseIf FtpFiles = FTP_FILES.MONTH Then
                                TransferData = TransferData.Replace("14339", "13426")
                            Else
                                TransferData = TransferData.Replace("14340", "13429")
                            End If
                        Case 1
                            If FtpFiles = FTP_FILES.WEEK Then
                                TransferData = TransferData.Replace("14442", "13535")
                            ElseIf FtpFiles = FTP_FILES.MONTH Then
                                TransferData = TransferData.Replace("14444", "13537")
                            Else
                                TransferData = TransferData.Replace("14440", "13530")
                            End If
                        Case 11
                            If FtpFiles = FTP_FILES.MONTH Then
                                TransferData = TransferData.Replace("15445", "14537")
                            End If
                    End Select
                End If
                frmWait.lblMessaggio.Text = ResourcesLang(112) & " : " & (u + 1).ToString
                frmWait.lblInfo.Text = TransferData
                frmWait.lblInfo.Visible = True
                frmWait.Refresh()
                frmWait.BringToFront()
                ' The bytes use Encoding.Default, so the CSV reaches the server in the local ANSI
                ' code page.
                B = System.Text.Encoding.Default.GetBytes(RowFTP)
                ' Each target gets at most two attempts: failures move idCount from 1 to 2 to 3,
                ' with a 1 s pause after each. Success resets idCount to 1 so the next target
                ' starts fresh. res turns True once the request stream is written and closed.
                Do
                    Try
                        Request = System.Net.WebRequest.Create(TransferData)
                        Request.Credentials = New Net.NetworkCredential(My.Settings.FTP_Username, My.Settings.FTP_Password)
                        Request.Method = Net.WebRequestMethods.Ftp.UploadFile
                        Request.Timeout = 10000
                        Stream = Request.GetRequestStream()
                        Stream.Write(B, 0, B.Length)
                        Stream.Close()
                        Stream.Dispose()
                        res = True
                        idCount = 1
                    Catch ex As Exception
                        MsgError = ex.Message
                        res = False
                        idCount += 1
                        System.Threading.Thread.Sleep(1000)
                    End Try
                Loop While Not res AndAlso idCount < 3
                ' A target that failed every try ends the upload, whatever the next one does.
                If Not res Then Exit For
            Next
        Loop While Not res AndAlso idCount < 3
        Return res
    End Function
    ''' <summary>
    ''' Adds the hex-coded values of the daily plant total files for the selected period into
    ''' Totale_Orario. The files are named "Archive\Totals\YYYY\MM_DD.csv". Finally rounds the total
    ''' into Totale_Double to 2 decimals, even after an error.
    ''' </summary>
    Public Function CalcolaConsumiTotaliImpianto() As Boolean
        Dim FilesTotal As String
        Dim Files As String()
        Try
            FilesTotal = String.Empty
            Totale_Orario = 0
            If Id_Periodo_Sel = PERIODO_SEL.ANNUALE Then
                FilesTotal = WorkDirectory & "\Archive\Totals\" & (DataIni.Year.ToString.PadLeft(4, "0") & "\")
                ' The yearly period reads every file in the year folder; a missing folder throws,
                ' is shown, and makes the function return False.
                Files = Directory.GetFiles(FilesTotal)
                For IdFile = 0 To Files.Count - 1
                    Somma_Totale(Files(IdFile))
                Next
            ElseIf Id_Periodo_Sel = PERIODO_SEL.MENSILE Then
                ' The monthly period tries days 01..31 of DataIni's month. Names of days the month
                ' lacks are just missing files, which Somma_Totale skips.
                For IdDay As Integer = 1 To 31
                    FilesTotal = WorkDirectory & "\Archive\Totals\" & (DataIni.Year.ToString.PadLeft(4, "0") & "\")
                    FilesTotal &= (DataIni.Month.ToString.PadLeft(2, "0")) & "_" & IdDay.ToString.PadLeft(2, "0") & ".csv"
                    Somma_Totale(FilesTotal)
                Next
            ElseIf Id_Periodo_Sel = PERIODO_SEL.SETTIMANALE Then
                Dim CurrentDate As Date
                ' The weekly period walks seven dates from DataIni, so a week across a month or
                ' year end reads from both folders.
                For IdWeek As Integer = 0 To 6
                    CurrentDate = DataIni.AddDays(IdWeek)
                    FilesTotal = WorkDirectory & "\Archive\Totals\" & (CurrentDate.Year.ToString.PadLeft(4, "0") & "\")
                    FilesTotal &= (CurrentDate.Month.ToString.PadLeft(2, "0")) & "_" & CurrentDate.Day.ToString.PadLeft(2, "0") & ".csv"
                    Somma_Totale(FilesTotal)
                Next
            Else
                ' Any other period reads the single day DataIni.
                FilesTotal = WorkDirectory & "\Archive\Totals\" & (DataIni.Year.ToString.PadLeft(4, "0") & "\")
                FilesTotal &= (DataIni.Month.ToString.PadLeft(2, "0")) & "_" & DataIni.Day.ToString.PadLeft(2, "0") & ".csv"
                Somma_Totale(FilesTotal)
            End If
            Return True
        Catch ex As Exception
            MessageBox.Show(ex.Message, ResourcesLang(4), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        Finally
            Totale_Double = Math.Round(Totale_Orario, 2)
        End Try
    End Function
    ''' <summary>
    ''' Adds to Totale_Orario every line exactly 16 characters long, read as the hex of a Double.
    ''' Other lines, headers for example, and missing files add nothing.
    ''' </summary>
    Public Sub Somma_Totale(ByVal NomeFileGiorno As String)
        If IO.File.Exists(NomeFileGiorno) Then
            LineeFileUtenza = IO.File.ReadAllLines(NomeFileGiorno)
            For I As Integer = 0 To LineeFileUtenza.Count - 1
                If LineeFileUtenza(I).Length = 16 Then Totale_Orario += FloatingPoint_To_Double(LineeFileUtenza(I))
            Next
        End If
    End Sub
    'Carica il Singolo File della Utenza associata ad ogni Grafico compilandone i Valori
    'In questo caso andremo a recuperare tutti i valori del singolo utenza e li memorizzeremo in quattro array distinti a seconda del tipo di dato 
    Public Function CalcolaConsumiFasce() As Boolean
        Try
            ' Resets the X axes to 0..MAX_PT_X_GRAFICI and every Y value to 0, so slots without
            ' data plot as zero.
            NomeFileUtenza = String.Empty
            For Day As Integer = 0 To MAX_PT_X_GRAFICI
                X_Fascia_1(Day) = Day
                X_Fascia_2(Day) = Day
                X_Fascia_3(Day) = Day
                X_Fascia_4(Day) = Day
                Y_Fascia_1(Day) = 0
                Y_Fascia_2(Day) = 0
                Y_Fascia_3(Day) = 0
                Y_Fascia_4(Day) = 0
            Next
            ' Yearly: month m goes to index m - 1 as Max minus Min over that month's rows inside
            ' DataIni..DataFin. A month whose file is missing or has no rows in range leaves Max
            ' at 0 and Min at 1.0E+27, so its value is -1.0E+27.
            If Id_Periodo_Sel = PERIODO_SEL.ANNUALE Then
                For mese As Integer = 1 To 12
                    NomeFileUtenza = WorkDirectory & "\Archive\Utenza_" & Id_Utenza.ToString.PadLeft(3, "0") & "\"
                    NomeFileUtenza &= DataIni.Year.ToString & "_" & mese.ToString.PadLeft(2, "0") & ".csv"
                    Call Somma_Tutto()
                    Y_Fascia_1(mese - 1) = Max_Annuale(0) - Min_Annuale(0)
                    Y_Fascia_2(mese - 1) = Max_Annuale(1) - Min_Annuale(1)
                    Y_Fascia_3(mese - 1) = Max_Annuale(2) - Min_Annuale(2)
                    Y_Fascia_4(mese - 1) = Max_Annuale(3) - Min_Annuale(3)
                    For IdZ As Integer = 0 To 3
                        Min_Annuale(IdZ) = Max_Annuale(IdZ)
                        Max_Annuale(IdZ) = 0
                    Next
                Next
            Else
                ' Other periods read the file for DataIni's month and, when DataFin falls in a
                ' different month, that month's file as well. A range spanning more than two
                ' months reads only the first and last of them.
                NomeFileUtenza = WorkDirectory & "\Archive\Utenza_" & Id_Utenza.ToString.PadLeft(3, "0") & "\"
                NomeFileUtenza &= DataIni.Year.ToString & "_" & DataIni.Month.ToString.PadLeft(2, "0") & ".csv"
                Call Somma_Tutto()
                If DataIni.Month <> DataFin.Month Then
                    NomeFileUtenza = WorkDirectory & "\Archive\Utenza_" & Id_Utenza.ToString.PadLeft(3, "0") & "\"
                    NomeFileUtenza &= DataFin.Year.ToString & "_" & DataFin.Month.ToString.PadLeft(2, "0") & ".csv"
                    Call Somma_Tutto()
                End If
            End If
            Return True
        Catch ex As Exception
            MessageBox.Show(ex.Message, ResourcesLang(4), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Parses the file named by NomeFileUtenza. Lines look like "date;v1;v2;v3;v4", optionally with
    ''' a sixth field, and the values are 16-digit hex doubles. Only rows dated inside
    ''' DataIni..DataFin count. Non-yearly periods write per-day values into Y_Fascia_1..4; the
    ''' yearly period updates Min_Annuale and Max_Annuale.
    ''' </summary>
    Public Sub Somma_Tutto()
        For IDz = 0 To 3
            Parziale_Fascia(IDz) = 0
            ' 1.0E+27 starts the minimum high so that the first in-range row sets it.
            Min_Annuale(IDz) = 1.0E+27
            Max_Annuale(IDz) = 0
        Next
        If IO.File.Exists(NomeFileUtenza) Then
            'File letto interamente nell'array di stringhe LineeFileUtenza() 
            LineeFileUtenza = IO.File.ReadAllLines(NomeFileUtenza)
            Dim MonthSave As Integer = -1
            Dim IdFascia As Integer = 0
            Dim NelPeriodo As Boolean
            For Riga As Integer = 0 To LineeFileUtenza.Count - 1
                Valori = LineeFileUtenza(Riga).Split(";")
                ' Lines with any other field count, such as headers or blanks, are skipped.
                If Valori.Count = 5 OrElse Valori.Count = 6 Then
                    NelPeriodo = False
                    ' The day is written "dd / MM / yyyy" and read so whatever the culture.
                    Dim Giorno As Date = Date.ParseExact(Valori(0), "dd / MM / yyyy", Globalization.CultureInfo.InvariantCulture)
                    ' Both ends of the range are inclusive.
                    If Giorno >= DataIni AndAlso Giorno <= DataFin Then NelPeriodo = True
                    If NelPeriodo Then
                        If Id_Periodo_Sel <> PERIODO_SEL.ANNUALE Then
                            'Memorizzo il giorno per le proiezioni in linea con il periodo estratto dal file
                            Dim MonthNew As Integer = Valori(0).Substring(0, 2)
                            ' A new slot starts when the day number changes, or on every row when
                            ' the period is daily.
                            If MonthNew <> MonthSave OrElse Id_Periodo_Sel = PERIODO_SEL.GIORNALIERO Then
                                If MonthSave <> -1 Then
                                    Y_Fascia_1(IdFascia) = Parziale_Fascia(0)
                                    Y_Fascia_2(IdFascia) = Parziale_Fascia(1)
                                    Y_Fascia_3(IdFascia) = Parziale_Fascia(2)
                                    Y_Fascia_4(IdFascia) = Parziale_Fascia(3)
                                    For IdZ As Integer = 0 To 3
                                        Parziale_Fascia(IdZ) = 0
                                    Next
                                    If Id_Periodo_Sel <> PERIODO_SEL.GIORNALIERO Then
                                        ' The index advances by the gap in day numbers: day 05
                                        ' followed by day 07 moves it by 2 and leaves the skipped
                                        ' day's slot at 0.
                                        IdFascia += MonthNew - MonthSave
                                    Else
                                        IdFascia += 1
                                    End If
                                Else
                                    ' For the first row in range, the index becomes its distance
                                    ' in days from DataIni. A first row 3 days after DataIni gives
                                    ' (3 - 1) = 2, then +1 = 3; a first row on DataIni itself
                                    ' gives -1 + 1 = 0.
                                    If DataIni.AddDays(1) <> Giorno Then
                                        IdFascia = (Giorno - DataIni.AddDays(1)).Days
                                    End If
                                    IdFascia += 1
                                End If
                                MonthSave = MonthNew
                            End If
                        End If
                        ' Non-yearly passes overwrite instead of adding, so the last row of a day
                        ' supplies that day's values.
                        For IdFornit As Integer = 0 To 3
                            If Id_Periodo_Sel <> PERIODO_SEL.ANNUALE Then
                                Parziale_Fascia(IdFornit) = FloatingPoint_To_Double(Valori(IdFornit + 1))
                            Else
                                Dim F_Double As Double
                                F_Double = FloatingPoint_To_Double(Valori(IdFornit + 1))
                                If F_Double < Min_Annuale(IdFornit) Then Min_Annuale(IdFornit) = F_Double
                                If F_Double > Max_Annuale(IdFornit) Then Max_Annuale(IdFornit) = F_Double
                            End If
                        Next
                    End If
                End If
            Next
            ' The last day's values are stored after the loop, because no day change follows them.
            If Id_Periodo_Sel <> PERIODO_SEL.ANNUALE Then
                Y_Fascia_1(IdFascia) = Parziale_Fascia(0)
                Y_Fascia_2(IdFascia) = Parziale_Fascia(1)
                Y_Fascia_3(IdFascia) = Parziale_Fascia(2)
                Y_Fascia_4(IdFascia) = Parziale_Fascia(3)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Sets the shared PtX and PtY. Values above 1.0E+14 or below 0 count as 0. The yearly period
    ''' takes the start value; others take end minus start, rounded to 2 decimals, so start 100.5
    ''' and end 103.257 give 2.76. A negative result or a start of 0 yields 0.
    ''' </summary>
    Public Sub CalcolaPuntiGrafico(ByVal TmpX As Double, ByVal TmpY_Ini As Double, ByVal TmpY_Fin As Double)
        PtX = TmpX
        TmpY_Ini = If(TmpY_Ini > 1.0E+14 OrElse TmpY_Ini < 0, 0, TmpY_Ini)
        If Id_Periodo_Sel = PERIODO_SEL.ANNUALE Then
            PtY = Math.Round(TmpY_Ini, 2)
        Else
            TmpY_Fin = If(TmpY_Fin > 1.0E+14 OrElse TmpY_Fin < 0, 0, TmpY_Fin)
            PtY = Math.Round(TmpY_Fin - TmpY_Ini, 2)
        End If
        If PtY < 0 OrElse TmpY_Ini = 0 Then PtY = 0
    End Sub
    ''' <summary>
    ''' An Italian interface loads Valute_ITA.txt and every other language loads Valute_ENG.txt. A
    ''' read error shows the message, and End then terminates the application.
    ''' </summary>
    Public Sub Carica_Valute()
        Try
            Valute = IO.File.ReadAllLines(WorkDirectory & If(My.Settings.LinguaPC = IDLINGUA.ITALIANO, "\Valute_ITA.txt", "\Valute_ENG.txt"))
        Catch ex As Exception
            MessageBox.Show(ex.Message, ResourcesLang(4), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End
        End Try
    End Sub
    ''' <summary>
    ''' Rebuilds the contact list and fills the per-user maps from Rubrica.csv; a missing file
    ''' leaves the list empty. NUM_CONTATTI must come before any contact line, because it creates
    ''' the empty entries those lines fill. Lines that match no key, such as the title and blank
    ''' lines, are ignored.
    ''' </summary>
    Public Sub CaricaRubrica()
        Dim Line As String
        Dim Conta As Integer
        Dim Contatto As Integer
        Dim Valore As String
        Dim FileReadAll As StreamReader = Nothing
        Line = String.Empty
        RubricaClienti = New List(Of StrutturaContatto)
        RubricaClienti.Clear()
        If Not IO.File.Exists(WorkDirectory & "\Rubrica.csv") Then Exit Sub
        FileReadAll = New StreamReader(WorkDirectory & "\Rubrica.csv", System.Text.Encoding.Default)
        While Not FileReadAll.EndOfStream
            Line = FileReadAll.ReadLine
            Conta = Line.IndexOf("=")
            Valore = Line.Substring(Conta + 1)
            If Line.StartsWith("ClienteUtenza_") Then
                ' The index sits between the 14-character prefix and the "=":
                ' "ClienteUtenza_003=5" gives user 3 and value 5.
                Contatto = Convert.ToInt32(Line.Substring(14, Line.IndexOf("=", 14) - 14))
                Cliente_Utenza(Contatto) = CInt(Valore)
            ElseIf Line.StartsWith("FTPWeekUtenza_") Then
                Contatto = Convert.ToInt32(Line.Substring(14, Line.IndexOf("=", 14) - 14))
                FTPWeek_Utenza(Contatto) = Valore
            ElseIf Line.StartsWith("FTPMonthUtenza_") Then
                ' This prefix is 15 characters long, one more than the other two.
                Contatto = Convert.ToInt32(Line.Substring(15, Line.IndexOf("=", 15) - 15))
                FTPMonth_Utenza(Contatto) = Valore
            ElseIf Line.StartsWith("NUM_CONTATTI") Then
                For idCount = 0 To Convert.ToInt32(Valore) - 1
                    RubricaClienti.Add(New StrutturaContatto)
                Next
            ElseIf (Conta >= 0 AndAlso Line.Substring(0, Conta).Contains("Contatto_")) Then
                ' The contact number runs from character 9 up to the next "_", so
                ' "Contatto_12_Nome=X" gives 12. A number at or above the NUM_CONTATTI count
                ' throws ArgumentOutOfRangeException, which this method does not catch.
                Contatto = Convert.ToInt32(Line.Substring(9, Line.IndexOf("_", 9) - 9))
                If Line.Contains("_Nome") Then
                    RubricaClienti(Contatto).Nome = Valore
                ElseIf Line.Contains("_Cognome") Then
                    RubricaClienti(Contatto).Cognome = Valore
                ElseIf Line.Contains("_CodiceFiscale") Then
                    RubricaClienti(Contatto).CodiceFiscale = Valore
                ElseIf Line.Contains("_Indirizzo") Then
                    RubricaClienti(Contatto).Indirizzo = Valore
                ElseIf Line.Contains("_CAP") Then
                    RubricaClienti(Contatto).CAP = Valore
                ElseIf Line.Contains("_Citta") Then
                    RubricaClienti(Contatto).Citta = Valore
                ElseIf Line.Contains("_Telefono") Then
                    RubricaClienti(Contatto).Telefono = Valore
                ElseIf Line.Contains("_Email") Then
                    RubricaClienti(Contatto).Email = Valore
                End If
            End If
        End While
        FileReadAll.Close()
    End Sub
    ''' <summary>
    ''' Writes the format CaricaRubrica reads: the title, NUM_CONTATTI, one block per contact
    ''' numbered from 0, then MAX_NUM_UTENZE lines for each of the three per-user maps, with indices
    ''' padded to three digits. An FTP path that is Nothing is written as an empty value.
    ''' </summary>
    Public Sub SalvaRubrica()
        Try
            FileWriter = New StreamWriter(WorkDirectory & "\Rubrica.csv")
            FileWriter.WriteLine("Rubrica Clienti")
            FileWriter.WriteLine("NUM_CONTATTI=" & RubricaClienti.Count)
            Dim Contatti As Integer = 0
            For Each Contatto As StrutturaContatto In RubricaClienti
                FileWriter.WriteLine(String.Empty)
                FileWriter.WriteLine("Contatto_" & Contatti & "_Nome=" & Contatto.Nome)
                FileWriter.WriteLine("Contatto_" & Contatti & "_Cognome=" & Contatto.Cognome)
                FileWriter.WriteLine("Contatto_" & Contatti & "_CodiceFiscale=" & Contatto.CodiceFiscale)
                FileWriter.WriteLine("Contatto_" & Contatti & "_Indirizzo=" & Contatto.Indirizzo)
                FileWriter.WriteLine("Contatto_" & Contatti & "_CAP=" & Contatto.CAP)
                FileWriter.WriteLine("Contatto_" & Contatti & "_Citta=" & Contatto.Citta)
                FileWriter.WriteLine("Contatto_" & Contatti & "_Telefono=" & Contatto.Telefono)
                FileWriter.WriteLine("Contatto_" & Contatti & "_Email=" & Contatto.Email)
                Contatti += 1
            Next
            For Utenza As Integer = 0 To MAX_NUM_UTENZE - 1
                FileWriter.WriteLine("ClienteUtenza_" & Utenza.ToString.PadLeft(3, "0") & "=" & Cliente_Utenza(Utenza))
            Next
            For Utenza As Integer = 0 To MAX_NUM_UTENZE - 1
                FileWriter.WriteLine("FTPWeekUtenza_" & Utenza.ToString.PadLeft(3, "0") & "=" & FTPWeek_Utenza(Utenza))
            Next
            For Utenza As Integer = 0 To MAX_NUM_UTENZE - 1
                FileWriter.WriteLine("FTPMonthUtenza_" & Utenza.ToString.PadLeft(3, "0") & "=" & FTPMonth_Utenza(Utenza))
            Next
        Catch ex As Exception
            MessageBox.Show(ex.Message, ResourcesLang(22), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            If FileWriter IsNot Nothing Then FileWriter.Close()
            FileWriter = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' Selects the meter as node Nodo \ 4 + 1 (Nodo 5 gives 2), points the read address register at
    ''' DATA_METER_D_ADDR, issues command 3, and waits for the command register to return to zero.
    ''' It then reads 16 words and decodes four band costs into the settings. Each step runs only
    ''' after the previous one succeeded, and the first failure shows a message tagged [A] to [D].
    ''' The settings are saved even on failure.
    ''' </summary>
    Public Function Read_Costs(ByVal Nodo As Integer) As Boolean
        Dim FlgOK As Boolean = True
        If WriteAddress(E_METER_NODE.ToString, "WORD_WIDE", ((Nodo \ 4) + 1)) = "Write Error" Then
            MessageBox.Show(ResourcesLang(69) & " [A]", ResourcesLang(233) & " : " & ResourcesLang(4), MessageBoxButtons.OK, MessageBoxIcon.Error)
            FlgOK = False
        End If
        If FlgOK Then
            Threading.Thread.Sleep(ATTESA)
            If WriteAddress(E_METER_D_ADDR.ToString, "WORD_WIDE", DATA_METER_D_ADDR) = "Write Error" Then
                MessageBox.Show(ResourcesLang(69) & " [B]", ResourcesLang(233) & " : " & ResourcesLang(4), MessageBoxButtons.OK, MessageBoxIcon.Error)
                FlgOK = False
            End If
        End If
        If FlgOK Then
            Threading.Thread.Sleep(ATTESA)
            If WriteAddress(E_METER_COMMAND.ToString, "WORD_WIDE", 3) = "Write Error" Then
                MessageBox.Show(ResourcesLang(69) & " [C]", ResourcesLang(233) & " : " & ResourcesLang(4), MessageBoxButtons.OK, MessageBoxIcon.Error)
                FlgOK = False
            Else
                FlgOK = WaitZero()
            End If
        End If
        If FlgOK Then
            Threading.Thread.Sleep(ATTESA)
            Dim ReadData As String = ReadAddress(DATA_METER_D_ADDR.ToString, "ALL")
            TrovaIdContatore(Nodo)
            Dim Posizione As String
            For idFascia As Integer = 0 To 3 'Fino a 4 Fasce
                ' Band i uses characters 16i..16i+15, with the words reversed into
                ' FloatingPoint_To_Double order: block "0000000000003FF0" becomes
                ' "3FF0000000000000", which is 1.0. A "Read Error" passes through unchanged so
                ' that AnalizzaRisposta rejects it.
                Posizione = If(ReadData = "Read Error", ReadData, ReadData.Substring(12 + (16 * idFascia), 4) & ReadData.Substring(8 + (16 * idFascia), 4) & ReadData.Substring(4 + (16 * idFascia), 4) & ReadData.Substring(0 + (16 * idFascia), 4))
                If (AnalizzaRisposta(Posizione) = False) Then
                    MessageBox.Show(ResourcesLang(69) & " [D]", ResourcesLang(211) & " : " & ResourcesLang(4), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    FlgOK = False
                    Exit For
                Else
                    If idFascia = 0 Then
                        My.Settings.Costo_Fascia_1 = Math.Round(Val_Float, 2)
                    ElseIf idFascia = 1 Then
                        My.Settings.Costo_Fascia_2 = Math.Round(Val_Float, 2)
                    ElseIf idFascia = 2 Then
                        My.Settings.Costo_Fascia_3 = Math.Round(Val_Float, 2)
                    Else
                        My.Settings.Costo_Fascia_4 = Math.Round(Val_Float, 2)
                    End If
                End If
            Next
        End If
        My.Settings.Save()
        Return FlgOK
    End Function
    ''' <summary>
    ''' Same opening as Read_Costs but on the write address register. It then writes the four band
    ''' costs as DOUBLE_WIDE values at DATA_METER_W_ADDR + 4i, four words each, so band 2 lands at
    ''' +8. Finally it issues command 4 and calls WaitZero.
    ''' </summary>
    Public Function Write_Costs(ByVal Nodo As Integer) As Boolean
        Dim FlgOK As Boolean = True
        If WriteAddress(E_METER_NODE.ToString, "WORD_WIDE", ((Nodo \ 4) + 1)) = "Write Error" Then
            MessageBox.Show(ResourcesLang(69) & " [E]", ResourcesLang(234) & " : " & ResourcesLang(4), MessageBoxButtons.OK, MessageBoxIcon.Error)
            FlgOK = False
        End If
        If FlgOK Then
            Threading.Thread.Sleep(ATTESA)
            If WriteAddress(E_METER_W_ADDR.ToString, "WORD_WIDE", DATA_METER_W_ADDR) = "Write Error" Then
                MessageBox.Show(ResourcesLang(69) & " [F]", ResourcesLang(234) & " : " & ResourcesLang(4), MessageBoxButtons.OK, MessageBoxIcon.Error)
                FlgOK = False
            End If
        End If
        If FlgOK Then
            For idFascia As Integer = 0 To 3
                Threading.Thread.Sleep(ATTESA)
                ' Double_To_FloatingPoint drops leading zeros, so the hex is parsed back to a Long
                ' and WriteAddress pads it again to 16 digits.
                Dim StringaCostiHex As String = "0000000000000000"
                Select Case idFascia
                    Case 0
                        StringaCostiHex = Double_To_FloatingPoint(My.Settings.Costo_Fascia_1)
                    Case 1
                        StringaCostiHex = Double_To_FloatingPoint(My.Settings.Costo_Fascia_2)
                    Case 2
                        StringaCostiHex = Double_To_FloatingPoint(My.Settings.Costo_Fascia_3)
                    Case 3
                        StringaCostiHex = Double_To_FloatingPoint(My.Settings.Costo_Fascia_4)
                End Select
                If WriteAddress((DATA_METER_W_ADDR + (idFascia * 4)).ToString, "DOUBLE_WIDE", Convert.ToInt64(StringaCostiHex, 16)) = "Write Error" Then
                    MessageBox.Show(ResourcesLang(69) & " [G]", ResourcesLang(234) & " : " & ResourcesLang(4), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    FlgOK = False
                    Exit For
                End If
            Next
        End If
        If FlgOK Then
            Threading.Thread.Sleep(ATTESA)
            If WriteAddress(E_METER_COMMAND.ToString, "WORD_WIDE", 4) = "Write Error" Then
                MessageBox.Show(ResourcesLang(69) & " [H]", ResourcesLang(234) & " : " & ResourcesLang(4), MessageBoxButtons.OK, MessageBoxIcon.Error)
                FlgOK = False
            Else
                FlgOK = WaitZero()
            End If
        End If
        Return FlgOK
    End Function
    ''' <summary>
    ''' Same sequence as Read_Costs, but with command 1. The 16-word block holds one double per user
    ''' of the meter found by TrovaIdContatore, stored rounded to 2 decimals as Credito.
    ''' </summary>
    Public Function Read_Credit(ByVal Nodo As Integer) As Boolean
        Dim FlgOk As Boolean = True
        If WriteAddress(E_METER_NODE.ToString, "WORD_WIDE", ((Nodo \ 4) + 1)) = "Write Error" Then
            MessageBox.Show(ResourcesLang(69) & " [A]", ResourcesLang(211) & " : " & ResourcesLang(4), MessageBoxButtons.OK, MessageBoxIcon.Error)
            FlgOk = False
        End If
        If FlgOk Then
            Threading.Thread.Sleep(ATTESA)
            If WriteAddress(E_METER_D_ADDR.ToString, "WORD_WIDE", DATA_METER_D_ADDR) = "Write Error" Then
                MessageBox.Show(ResourcesLang(69) & " [B]", ResourcesLang(211) & " : " & ResourcesLang(4), MessageBoxButtons.OK, MessageBoxIcon.Error)
                FlgOk = False
            End If
        End If
        If FlgOk Then
            Threading.Thread.Sleep(ATTESA)
            If WriteAddress(E_METER_COMMAND.ToString, "WORD_WIDE", 1) = "Write Error" Then
                MessageBox.Show(ResourcesLang(69) & " [C]", ResourcesLang(211) & " : " & ResourcesLang(4), MessageBoxButtons.OK, MessageBoxIcon.Error)
                FlgOk = False
            Else
                FlgOk = WaitZero()
            End If
        End If
        If FlgOk Then
            Threading.Thread.Sleep(ATTESA)
            Dim ReadData As String = ReadAddress(DATA_METER_D_ADDR.ToString, "ALL")
            TrovaIdContatore(Nodo)
            Dim Posizione As String
            For idUtenza As Integer = 0 To ElencoContatori(IdCnt).Num_Utenze - 1
                Posizione = If(ReadData = "Read Error", ReadData, ReadData.Substring(12 + (16 * idUtenza), 4) & ReadData.Substring(8 + (16 * idUtenza), 4) & ReadData.Substring(4 + (16 * idUtenza), 4) & ReadData.Substring(0 + (16 * idUtenza), 4))
                If (AnalizzaRisposta(Posizione) = False) Then
                    MessageBox.Show(ResourcesLang(69) & " [D]", ResourcesLang(211) & " : " & ResourcesLang(4), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    FlgOk = False
                    Exit For
                Else
                    ElencoContatori(IdCnt).ElencoUtenze(idUtenza).Credito = Math.Round(Val_Float, 2)
                End If
            Next
        End If
        Return FlgOk
    End Function
    ''' <summary>
    ''' Selects the meter, the write address register and the channel Nodo Mod 4 (Nodo 6 gives node
    ''' 2, channel 2). It writes AddCredit as a double at DATA_METER_W_ADDR, then issues command 5
    ''' and waits for the command register to clear.
    ''' </summary>
    Public Function Write_Credit(ByVal Nodo As Integer, ByVal AddCredit As Double) As Boolean
        Dim FlgOk As Boolean = True
        If WriteAddress(E_METER_NODE.ToString, "WORD_WIDE", ((Nodo \ 4) + 1)) = "Write Error" Then
            MessageBox.Show(ResourcesLang(69) & " [E]", ResourcesLang(212) & " : " & ResourcesLang(4), MessageBoxButtons.OK, MessageBoxIcon.Error)
            FlgOk = False
        End If
        If FlgOk Then
            Threading.Thread.Sleep(ATTESA)
            If WriteAddress(E_METER_W_ADDR.ToString, "WORD_WIDE", DATA_METER_W_ADDR) = "Write Error" Then
                MessageBox.Show(ResourcesLang(69) & " [F]", ResourcesLang(212) & " : " & ResourcesLang(4), MessageBoxButtons.OK, MessageBoxIcon.Error)
                FlgOk = False
            End If
        End If
        If FlgOk Then
            Threading.Thread.Sleep(ATTESA)
            If WriteAddress(E_METER_CHAN.ToString, "WORD_WIDE", Nodo Mod 4) = "Write Error" Then
                MessageBox.Show(ResourcesLang(69) & " [F]", ResourcesLang(212) & " : " & ResourcesLang(4), MessageBoxButtons.OK, MessageBoxIcon.Error)
                FlgOk = False
            End If
        End If
        If FlgOk Then
            TrovaIdContatore(Nodo)
            Threading.Thread.Sleep(ATTESA)
            Dim StringaHex As String = Double_To_FloatingPoint(AddCredit)
            If WriteAddress(DATA_METER_W_ADDR.ToString, "DOUBLE_WIDE", Convert.ToInt64(StringaHex, 16)) = "Write Error" Then
                MessageBox.Show(ResourcesLang(69) & " [G]", ResourcesLang(212) & " : " & ResourcesLang(4), MessageBoxButtons.OK, MessageBoxIcon.Error)
                FlgOk = False
            End If
        End If
        If FlgOk Then
            Threading.Thread.Sleep(ATTESA)
            If WriteAddress(E_METER_COMMAND.ToString, "WORD_WIDE", 5) = "Write Error" Then
                MessageBox.Show(ResourcesLang(69) & " [H]", ResourcesLang(212) & " : " & ResourcesLang(4), MessageBoxButtons.OK, MessageBoxIcon.Error)
                FlgOk = False
            Else
                FlgOk = WaitZero()
            End If
        End If
        Return FlgOk
    End Function
    ''' <summary>
    ''' Counts users across the meters in list order and stores in IdCnt the meter holding the n-th
    ''' user. With meters of 4 and 2 users, n = 5 gives IdCnt 1. An n beyond the total leaves IdCnt
    ''' unchanged.
    ''' </summary>
    Public Sub TrovaIdContatore(ByVal n As Integer) 'Trova la posizione dell'array ElencoContatori con il Numero Nodo
        Dim p As Integer = 0
        For NumContatore As Integer = 0 To ElencoContatori.Count - 1
            For NumUtenza = 0 To ElencoContatori(NumContatore).Num_Utenze - 1
                If p = n Then
                    IdCnt = NumContatore
                    Exit Sub
                End If
                p = p + 1
            Next
        Next
    End Sub
    ''' <summary>
    ''' Runs three command cycles on one meter: credit (command 1, one double per user), power
    ''' (command 6, four words) and energy (command 7, one double per user). A failing step shows
    ''' its message and skips all the steps after it.
    ''' </summary>
    Public Function Read_All(ByVal Nodo As Integer) As Boolean
        Dim FlgOK As Boolean = True
        If WriteAddress(E_METER_NODE.ToString, "WORD_WIDE", ((Nodo \ 4) + 1)) = "Write Error" Then
            MessageBox.Show(ResourcesLang(69) & " [A]", ResourcesLang(211) & " : " & ResourcesLang(4), MessageBoxButtons.OK, MessageBoxIcon.Error)
            FlgOK = False
        End If
        If FlgOK Then
            Threading.Thread.Sleep(ATTESA)
            If WriteAddress(E_METER_D_ADDR.ToString, "WORD_WIDE", DATA_METER_D_ADDR) = "Write Error" Then
                MessageBox.Show(ResourcesLang(69) & " [B]", ResourcesLang(211) & " : " & ResourcesLang(4), MessageBoxButtons.OK, MessageBoxIcon.Error)
                FlgOK = False
            End If
        End If
        If FlgOK Then
            Threading.Thread.Sleep(ATTESA)
            If WriteAddress(E_METER_COMMAND.ToString, "WORD_WIDE", 1) = "Write Error" Then
                MessageBox.Show(ResourcesLang(69) & " [C]", ResourcesLang(211) & " : " & ResourcesLang(4), MessageBoxButtons.OK, MessageBoxIcon.Error)
                FlgOK = False
            Else
                FlgOK = WaitZero()
            End If
        End If
        If FlgOK Then
            Threading.Thread.Sleep(ATTESA)
            Dim ReadData As String = ReadAddress(DATA_METER_D_ADDR.ToString, "ALL")
            TrovaIdContatore(Nodo)
            Dim Posizione As String
            For idUtenza As Integer = 0 To ElencoContatori(IdCnt).Num_Utenze - 1
                Posizione = If(ReadData = "Read Error", ReadData, ReadData.Substring(12 + (16 * idUtenza), 4) & ReadData.Substring(8 + (16 * idUtenza), 4) & ReadData.Substring(4 + (16 * idUtenza), 4) & ReadData.Substring(0 + (16 * idUtenza), 4))
                If (AnalizzaRisposta(Posizione) = False) Then
                    MessageBox.Show(ResourcesLang(69) & " [D]", ResourcesLang(211) & " : " & ResourcesLang(4), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    FlgOK = False
                    Exit For
                Else
                    ElencoContatori(IdCnt).ElencoUtenze(idUtenza).Credito = Math.Round(Val_Float, 2)
                End If
            Next
        End If
        'Comando Risalita Potenza Utenza--------------------------------------------------
        If FlgOK Then
            Threading.Thread.Sleep(ATTESA)
            If WriteAddress(E_METER_COMMAND.ToString, "WORD_WIDE", 6) = "Write Error" Then
                MessageBox.Show(ResourcesLang(69) & " [C]", ResourcesLang(222) & " : " & ResourcesLang(4), MessageBoxButtons.OK, MessageBoxIcon.Error)
                FlgOK = False
            Else
                FlgOK = WaitZero()
            End If
        End If
        If FlgOK Then
            Threading.Thread.Sleep(ATTESA)
            Dim ReadData2 As String = ReadAddress(DATA_METER_D_ADDR.ToString, "DOUBLE_WIDE")
            If ReadData2 = "Read Error" Then
                MessageBox.Show(ResourcesLang(69) & " [D]", ResourcesLang(222) & " : " & ResourcesLang(4), MessageBoxButtons.OK, MessageBoxIcon.Error)
                FlgOK = False
            Else
                TrovaIdContatore(Nodo)
                For idUtenza As Integer = 0 To ElencoContatori(IdCnt).Num_Utenze - 1 'Fino a 4 Utenze
                    ' ReadAddress has already reversed the four words, so user i takes characters
                    ' 12 - 4i and user 0 gets the last word. Power is that word as an integer
                    ' divided by 10: "01F4" = 500 gives 50.0.
                    ElencoContatori(IdCnt).ElencoUtenze(idUtenza).Potenza = Math.Round((Convert.ToInt32(ReadData2.Substring(12 - (4 * idUtenza), 4), 16) / 10), 1)
                Next
            End If
        End If
        'Comando Risalita Energia Utenza--------------------------------------------------
        If FlgOK Then
            Threading.Thread.Sleep(ATTESA)
            If WriteAddress(E_METER_COMMAND.ToString, "WORD_WIDE", 7) = "Write Error" Then
                MessageBox.Show(ResourcesLang(69) & " [C]", ResourcesLang(223) & " : " & ResourcesLang(4), MessageBoxButtons.OK, MessageBoxIcon.Error)
                FlgOK = False
            Else
                FlgOK = WaitZero()
            End If
        End If
        If FlgOK Then
            Threading.Thread.Sleep(ATTESA)
            ' Energy uses the same 16-word layout as credit, one reversed double block per user.
            Dim ReadData3 As String = ReadAddress(DATA_METER_D_ADDR.ToString, "ALL")
            TrovaIdContatore(Nodo)
            For idUtenza As Integer = 0 To ElencoContatori(IdCnt).Num_Utenze - 1
                Dim Posizione3 As String = If(ReadData3 = "Read Error", ReadData3, ReadData3.Substring(12 + (16 * idUtenza), 4) & ReadData3.Substring(8 + (16 * idUtenza), 4) & ReadData3.Substring(4 + (16 * idUtenza), 4) & ReadData3.Substring(0 + (16 * idUtenza), 4))
                If (AnalizzaRisposta(Posizione3) = False) Then
                    MessageBox.Show(ResourcesLang(69) & " [D]", ResourcesLang(223) & " : " & ResourcesLang(4), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    FlgOK = False
                    Exit For
                Else
                    ElencoContatori(IdCnt).ElencoUtenze(idUtenza).Energia = Math.Round(Val_Float, 2)
                End If
            Next
        End If
        Return FlgOK
    End Function
    ''' <summary>
    ''' Reads credit, power and energy directly from fixed register blocks of 32 addresses per
    ''' meter, without the command handshake. Credit sits at 1036 + 32·(Nodo \ 4), power at 1024 +
    ''' 32·(Nodo \ 4), and energy at 1028 + 32·(Nodo \ 4); Nodo 5 therefore uses 1068, 1056 and
    ''' 1060. Returns False at the first failed read.
    ''' </summary>
    Public Function Read_All_VarExt(ByVal Nodo As Integer) As Boolean
        Dim ReadData As String = ReadAddress((1036 + ((Nodo \ 4) * 32)).ToString, "EIGHT_WIDE")
        If ReadData <> "Read Error" Then
            TrovaIdContatore(Nodo)
            For idUtenza As Integer = 0 To ElencoContatori(IdCnt).Num_Utenze - 1 'Fino a 4 Utenze
                ' Each user has two words in received order, low word first. They are swapped and
                ' the result divided by 100: "27100000" becomes "00002710" = 10000, giving 100.00.
                ElencoContatori(IdCnt).ElencoUtenze(idUtenza).Credito = Math.Round(Convert.ToInt64(ReadData.Substring(((8 * idUtenza) + 4), 4) & ReadData.Substring(8 * idUtenza, 4), 16) / 100, 2)
            Next
            Threading.Thread.Sleep(ATTESA)
            Dim ReadData2 As String = ReadAddress((1024 + ((Nodo \ 4) * 32)).ToString, "DOUBLE_WIDE")
            If ReadData2 = "Read Error" Then Return False
            TrovaIdContatore(Nodo)
            For idUtenza As Integer = 0 To ElencoContatori(IdCnt).Num_Utenze - 1 'Fino a 4 Utenze
                ' The power index counts back from the meter's user count: with 2 users, user 0
                ' reads characters 4..7 and user 1 characters 0..3 of the reversed four words.
                ElencoContatori(IdCnt).ElencoUtenze(idUtenza).Potenza = Math.Round((Convert.ToInt32(ReadData2.Substring((4 * (ElencoContatori(IdCnt).Num_Utenze - (idUtenza) - 1)), 4), 16) / 10), 1)
            Next
            Threading.Thread.Sleep(ATTESA)
            Dim ReadData3 As String = ReadAddress((1028 + ((Nodo \ 4) * 32)).ToString, "EIGHT_WIDE")
            If ReadData3 <> "Read Error" Then
                TrovaIdContatore(Nodo)
                For idUtenza As Integer = 0 To ElencoContatori(IdCnt).Num_Utenze - 1 'Fino a 4 Utenze
                    ElencoContatori(IdCnt).ElencoUtenze(idUtenza).Energia = Math.Round(Convert.ToInt64(ReadData3.Substring(((8 * idUtenza) + 4), 4) & ReadData3.Substring(8 * idUtenza, 4), 16) / 100, 2)
                Next
            Else
                Return False
            End If
        Else
            Return False
        End If
        Return True
    End Function
    ''' <summary>
    ''' After a 200 ms pause, polls the command register until it reads "0000", allowing up to 10
    ''' non-zero replies 500 ms apart, and returns False after the tenth. A "Read Error" counts as a
    ''' non-zero reply.
    ''' </summary>
    Public Function WaitZero() As Boolean
        Dim ValReadString As String = String.Empty
        Dim Contatore As Integer = 0
        Dim FlgOk As Boolean = False
        Threading.Thread.Sleep(ATTESA)
        Do
            ValReadString = ReadAddress(E_METER_COMMAND.ToString, "WORD_WIDE")
            If ValReadString = "0000" Then
                FlgOk = True
            Else
                FlgOk = False
                Contatore += 1
                Threading.Thread.Sleep(500)
            End If
        Loop Until ((ValReadString = "0000") OrElse (Contatore >= 10))
        Return FlgOk
    End Function
    ''' <summary>
    ''' Reads 8 hex digits, left-padded with zeros, as a big-endian IEEE single. The bytes are
    ''' stored in reverse so that BitConverter decodes them on a little-endian machine: "3F800000"
    ''' gives 1.0. "FFFFFFFF" and Nothing give 0.
    ''' </summary>
    Public Function FloatingPoint_To_Single(ByVal ValToConvert As String) As Single
        If ValToConvert Is Nothing Then Return 0
        ValToConvert = ValToConvert.PadLeft(8, "0")
        If ValToConvert.ToUpper = "FFFFFFFF" Then Return 0
        Dim Array(3) As Byte
        For id As Integer = 0 To 3
            Array(3 - id) = Convert.ToByte(Convert.ToInt32(ValToConvert.Substring((id * 2), 2), 16))
        Next
        Return BitConverter.ToSingle(Array, 0)
    End Function
    ''' <summary>
    ''' Returns the Single's bit pattern as hex without leading zeros; 1.0 gives "3F800000".
    ''' </summary>
    Public Function Single_To_FloatingPoint(ByVal sDec As Single) As String
        Return Hex(BitConverter.ToInt32(BitConverter.GetBytes(sDec), 0))
    End Function
    ''' <summary>
    ''' The same conversion for 16 hex digits as a Double: "3FF0000000000000" gives 1.0.
    ''' "FFFFFFFFFFFFFFFF" and Nothing give 0, and shorter text is left-padded with zeros.
    ''' </summary>
    Public Function FloatingPoint_To_Double(ByVal ValToConvert As String) As Double
        If ValToConvert Is Nothing Then Return 0
        ValToConvert = ValToConvert.PadLeft(16, "0")
        If ValToConvert.ToUpper = "FFFFFFFFFFFFFFFF" Then Return 0
        Dim Array(7) As Byte
        For id As Integer = 0 To 7
            Array(7 - id) = Convert.ToByte(Convert.ToInt32(ValToConvert.Substring((id * 2), 2), 16))
        Next
        Return BitConverter.ToDouble(Array, 0)
    End Function
    ''' <summary>
    ''' Returns the Double's bit pattern as upper-case hex without leading zeros: 1.0 gives
    ''' "3FF0000000000000" and 0.0 gives "0". Callers pad the result or parse it back.
    ''' </summary>
    Public Function Double_To_FloatingPoint(ByVal sDec As Double) As String
        Return Hex(BitConverter.DoubleToInt64Bits(sDec))
    End Function
End Module
