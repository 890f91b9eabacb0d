Imports System.Diagnostics
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Reflection

''' <summary>Options (F10), languages, the FTP upload, plant information (F11) and about (Ctrl+F11).</summary>
Public Class OptionsTests

    ''' <summary>
    ''' Opens the options window with the F10 button and passes only the frmOpzioni form to act;
    ''' other forms are ignored by this handler. The Dialogs object is disposed once the click
    ''' returns and then handed back, so callers can read the Messages it gathered while the window
    ''' was open.
    ''' </summary>
    Private Shared Function Options(ByVal main As MDIMain, ByVal act As Action(Of frmOpzioni)) As Dialogs
        Dim d As New Dialogs(Sub(f)
                                 If TypeOf f Is frmOpzioni Then act(CType(f, frmOpzioni))
                             End Sub)
        main.btnOpzioni.PerformClick()
        d.Dispose()
        Return d
    End Function

    <Fact>
    Public Sub OkAppliesAndKeepsTheThemeTheLinkAndTheMailServer()
        Dim main As MDIMain = Start(0)
        Try
            Options(main, Sub(o)
                              ' Theme index 2 is expected to give the Krypton Office2010Black
                              ' palette and the status bar text Office 2010 Nero; choosing
                              ' rbRemoto stores Ser_Rem as False and makes the status bar show an
                              ' IP address and port instead of a COM port.
                              o.cmbTemaProgramma.SelectedIndex = 2
                              o.rbRemoto.Checked = True
                              o.txtSMTP_Server.Text = "smtp.example.com"
                              ' A port field left empty saves 0 with the rest.
                              o.txtSMTP_Port.Text = String.Empty
                              o.btnOK.PerformClick()
                          End Sub)
            Assert.Equal(ComponentFactory.Krypton.Toolkit.PaletteModeManager.Office2010Black, main.VALNOTRA_Manager.GlobalPaletteMode)
            Assert.Equal("Tema : Office 2010 Nero", main.tssTema.Text)
            Assert.Equal("Indirizzo IP = 127.0.0.1 : 10001", main.tssSelCOM.Text)
            ' Reload drops what is held in memory, so the asserts below pass only if OK also saved
            ' the values, not just applied them to the main window.
            Settings.Reload()
            Assert.Equal(2, Settings.Tema)
            Assert.False(Settings.Ser_Rem)
            Assert.Equal("smtp.example.com", Settings.SMTP_Server)
            Assert.Equal(0, Settings.SMTP_Port)
        Finally
            main.Close()
            ' Fixed values are written back and saved, so a later test that reloads settings does
            ' not start from this test's theme, link or mail port.
            Settings.SMTP_Port = 25
            Settings.Tema = 0
            Settings.Ser_Rem = True
            Settings.Save()
        End Try
    End Sub

    <Fact>
    Public Sub TheLanguageChangesEveryCaptionAtOnceInEachLanguage()
        Dim main As MDIMain = Start(0)
        Dim seen As New List(Of String)
        Try
            Options(main, Sub(o)
                              ' Indices 1, 2, 3 and 0 give English, Polish, German and Italian, as
                              ' the expected list shows. Captions are read right after each
                              ' selection, before OK, so the change must reach the main window,
                              ' the dialog title, the status bar and ResourcesLang at once. Ending
                              ' on 0 leaves the Italian captions that the other tests assert.
                              For Each lingua As Integer In {1, 2, 3, 0}
                                  o.cmbLinguaPC.SelectedIndex = lingua
                                  seen.Add(main.btnConfigImpianto.Text & " | " & o.lblTitolo.Text & " | " & main.tssLinguaPC.Text & " | " & ResourcesLang(147))
                              Next
                              ' Cancel only closes the window; the loop has already set index 0 as
                              ' its last step.
                              o.btnAnnulla.PerformClick()
                          End Sub)
            Assert.Equal({"Plant Configurator [ F1 ] | Options | English | Time Band",
                          "Konfigurator Instalacji [ F1 ] | Opcje | Polski | Strefa Taryfowa",
                          "Anlagenkonfigurator [ F1 ] | Optionen | Deutsch | Tarifzone",
                          "Configuratore Impianto [ F1 ] | Opzioni | Italiano | Fascia Oraria"}, seen)
        Finally
            main.Close()
        End Try
    End Sub

    <Fact>
    Public Sub NumberFieldsTakeDigitsOnlyAndClamp()
        Dim main As MDIMain = Start(0)
        Dim seen As New List(Of String)
        Try
            Options(main, Sub(o)
                              ' Typed values are cut back: 1234 in an address field becomes 999
                              ' and 123456 in the port becomes 99999, while 70000 in the SMTP port
                              ' is kept as typed.
                              o.txtIpAddr0.Text = "1234"
                              o.txtPort.Text = "123456"
                              o.txtSMTP_Port.Text = "70000"
                              seen.Add(o.txtIpAddr0.Text & " " & o.txtPort.Text & " " & o.txtSMTP_Port.Text)
                              ' OnKeyDown is protected on Control, so it is invoked through
                              ' reflection on txtPort to run the box's key handling with a made-up
                              ' key; SuppressKeyPress then tells whether that key would be typed.
                              Dim onKeyDown As MethodInfo = GetType(Control).GetMethod("OnKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance)
                              ' Expected results: top-row 5, keypad 5 and Backspace pass; a
                              ' letter, the period and Shift with 5 are suppressed, so a shifted
                              ' digit key does not count as a digit.
                              For Each key As Keys In {Keys.D5, Keys.NumPad5, Keys.Back, Keys.A, Keys.OemPeriod, Keys.D5 Or Keys.Shift}
                                  Dim e As New KeyEventArgs(key)
                                  onKeyDown.Invoke(o.txtPort, {e})
                                  seen.Add(e.SuppressKeyPress.ToString())
                              Next
                              o.btnAnnulla.PerformClick()
                          End Sub)
            Assert.Equal({"999 99999 70000", "False", "False", "False", "True", "True", "True"}, seen)
        Finally
            main.Close()
        End Try
    End Sub

    <Fact>
    Public Sub TheChosenLogoIsCopiedIntoTheLogoFolderAndShown()
        Dim main As MDIMain = Start(0)
        ' A 40 by 20 bitmap is written to the temp folder, so the shown image can be recognised by
        ' its width of 40.
        Dim picked As String = Path.Combine(Path.GetTempPath(), "nuovo_logo.png")
        Using b As New Drawing.Bitmap(40, 20)
            b.Save(picked, Drawing.Imaging.ImageFormat.Png)
        End Using
        Dim copy As String = Path.Combine(Application.StartupPath, "Logo", "nuovo_logo.png")
        Dim shown As New List(Of Boolean)
        ' The current logo setting is kept so the finally block can restore it.
        Dim logo As String = Settings.DirLogo
        Try
            Options(main, Sub(o)
                              ' Chosen a second time, the logo already in the Logo folder is only set.
                              Try
                                  For Each chosen As String In {picked, copy}
                                      ' A new Dialogs is used for each round, so each click on
                                      ' btnLogo is answered with that round's file; only the
                                      ' dialog titled ResourcesLang(134) is answered.
                                      Using New Dialogs(Sub(f) If f.Text = ResourcesLang(134) Then Dialogs.ChooseFile(f, chosen))
                                          o.btnLogo.PerformClick()
                                      End Using
                                      shown.Add(o.PicLogo.Image IsNot Nothing AndAlso o.PicLogo.Image.Width = 40)
                                  Next
                              Finally
                                  o.btnAnnulla.PerformClick()
                              End Try
                          End Sub)
            ' These asserts run after Annulla, so cancelling undoes neither the copy in the Logo
            ' folder nor the DirLogo setting that points to it; the copy must have the same size
            ' as the picked file.
            Assert.Equal({True, True}, shown)
            Assert.Equal(New FileInfo(picked).Length, New FileInfo(copy).Length)
            Assert.Equal(copy, Settings.DirLogo)
        Finally
            main.Close()
            Settings.DirLogo = logo
            Settings.Save()
        End Try
    End Sub

    <Fact>
    Public Sub FtpUploadSendsTheWeekMonthAndDataFilesOfEachUtenza()
        ' A fresh folder for each run under the temp path serves as the FTP root, so files from an
        ' earlier run cannot satisfy the asserts.
        Dim root As String = Path.Combine(Path.GetTempPath(), "ftp-" & Guid.NewGuid().ToString("N"))
        For Each n As String In {"14338", "14339", "14340", "14442", "14444", "14440", "13635", "13637", "13630", "13735", "13737", "13730",
                                 "en/pluginAppObj_13427", "en/pluginAppObj_13426", "en/pluginAppObj_13429", "en/pluginAppObj_13535",
                                 "en/pluginAppObj_13537", "en/pluginAppObj_13530", "en/pluginAppObj_13635", "en/pluginAppObj_13637",
                                 "en/pluginAppObj_13630", "en/pluginAppObj_13735", "en/pluginAppObj_13737", "en/pluginAppObj_13730"}
            ' Plain numbers become web/pluginAppObj_N, and entries starting with en keep their own
            ' path: 14338 gives web/pluginAppObj_14338 and en/pluginAppObj_13427 gives
            ' web/en/pluginAppObj_13427. The asserts read the uploaded files from these folders.
            Directory.CreateDirectory(Path.Combine(root, "web", If(n.StartsWith("en"), n, "pluginAppObj_" & n)))
        Next
        Dim port As Integer = FreePort()
        ' pyftpdlib serves the root on loopback with write access (-w). Its stderr is redirected
        ' and read asynchronously, so its log output cannot fill the pipe and stall the server.
        Dim server As Process = Process.Start(New ProcessStartInfo("/usr/bin/python3", "-m pyftpdlib -i 127.0.0.1 -p " & port & " -w -d " & root) With {.UseShellExecute = False, .RedirectStandardError = True})
        server.BeginErrorReadLine()
        ' Polls up to 50 times, 100 ms apart (about five seconds), until the server accepts a TCP
        ' connection; if it never does, the loop just ends and the upload fails later.
        For i As Integer = 1 To 50
            Try
                Using New TcpClient("127.0.0.1", port)
                End Using
                Exit For
            Catch ex As SocketException
                Threading.Thread.Sleep(100)
            End Try
        Next
        Using device As New DeviceStandIn()
            Dim main As MDIMain = Start(0)
            ' The thread culture is kept so the finally block can restore it after the loop
            ' changes it.
            Dim culture As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
            Try
                ' WriteArchive deletes and rebuilds the archive; WriteDay then adds to utenza 0 a
                ' day exactly one week back, with four band values, the last with a fraction.
                WriteArchive()
                WriteDay(0, Today.AddDays(-7), 10, 20, 30, 40.5)
                ' A machine that writes the month first uploads the same days.
                For Each name As String In {"it-IT", "en-US"}
                    ' ToShortDateString in the expected lines follows the same culture, so each
                    ' round checks the dates in that machine's order.
                    Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo(name)
                    Dim d As Dialogs = Options(main, Sub(o)
                                                         o.txtFTP_Server.Text = "127.0.0.1:" & port
                                                         o.btnDatiFTP.PerformClick()
                                                         o.btnAnnulla.PerformClick()
                                                     End Sub)
                    ' Messages.Last() is the final message box of the run, the notice that the
                    ' download is complete.
                    Assert.Equal("Scarica Dati | Operazione completata", d.Messages.Last())
                    Dim week As String() = File.ReadAllLines(Path.Combine(root, "web", "pluginAppObj_14338", "cem04_1_week.csv"))
                    ' The week file is a header plus one line per day, so 8 lines means 7 days,
                    ' and the first of them is the day written above. 40.5 is expected with a
                    ' point under it-IT too, so the numbers do not follow the culture's decimal
                    ' comma.
                    Assert.Equal("Day,Fascia Oraria 1,Fascia Oraria 2,Fascia Oraria 3,Fascia Oraria 4", week(0))
                    Assert.Equal(Today.AddDays(-7).ToShortDateString() & ",10,20,30,40.5", week(1))
                    Assert.Equal(8, week.Length)
                    ' Two different upload folders must receive identical week files.
                    Assert.Equal(File.ReadAllLines(Path.Combine(root, "web", "pluginAppObj_14338", "cem04_1_week.csv")),
                                 File.ReadAllLines(Path.Combine(root, "web", "en", "pluginAppObj_13427", "cem04_1_week.csv")))
                    ' FindMaxDay sets MaxDay to the length of the current month, so the month file
                    ' must hold a header plus one line per day, for example 31 lines in a 30-day
                    ' month.
                    FindMaxDay(Today.Month, Today.Year)
                    Assert.Equal(MaxDay + 1, File.ReadAllLines(Path.Combine(root, "web", "en", "pluginAppObj_13737", "cem04_4_month.csv")).Length)
                    ' The data file is a header plus a single line for today, with the credit,
                    ' power and energy units written out.
                    Assert.Equal({"Day,Credit,Power,Energy", Today.ToShortDateString() & ",12 Euro,850 W,210.25 kWh"},
                                 File.ReadAllLines(Path.Combine(root, "web", "pluginAppObj_14440", "cem04_2_dati.csv")))
                Next
            Finally
                Threading.Thread.CurrentThread.CurrentCulture = culture
                main.Close()
                ' The FTP server is killed if it is still running, and the FTP address is cleared
                ' and saved, so later tests do not reach for this run's port.
                If Not server.HasExited Then server.Kill()
                Settings.FTP_Server = String.Empty
                Settings.Save()
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub PlantInformationIsKeptAndItsCurrencyShown()
        Dim main As MDIMain = Start(0)
        Try
            Using New Dialogs(Sub(f)
                                  Dim i As frmInfoImpianto = TryCast(f, frmInfoImpianto)
                                  If i Is Nothing Then Return
                                  i.txtImpianto.Text = "Impianto Nord"
                                  i.txtGestore.Text = "Gestore Srl"
                                  i.txtNote.Text = "Contatori in cantina"
                                  ' Currency index 1 is expected to show as Dollari in the
                                  ' reserved area.
                                  i.cmbValuta.SelectedIndex = 1
                                  i.btnOK.PerformClick()
                              End Sub)
                main.btnInfoProgetto.PerformClick()
            End Using
            ' The globals are cleared before ApriImpiantoModem, so the asserts pass only if OK
            ' stored the plant information and that call read it back.
            InfoImpianto = Nothing
            InfoGestore = Nothing
            ApriImpiantoModem()
            Assert.Equal("Impianto Nord", InfoImpianto)
            Assert.Equal("Gestore Srl", InfoGestore)
            Assert.Equal("Contatori in cantina", InfoNote)
            Dim valuta As String = Nothing
            ' The reserved area is opened only to read its currency label, and is then closed.
            Using New Dialogs(Sub(f)
                                  Dim a As frmAreaRiservata = TryCast(f, frmAreaRiservata)
                                  If a Is Nothing Then Return
                                  valuta = a.lblValuta1.Text
                                  a.Close()
                              End Sub)
                main.btnAreaRiservata.PerformClick()
            End Using
            Assert.Equal("Dollari", valuta)
        Finally
            main.Close()
            ' Valuta is set back to 0 and saved for the tests that follow.
            Settings.Valuta = 0
            Settings.Save()
        End Try
    End Sub

    <Fact>
    Public Sub AboutShowsTheProgramsOwnInformation()
        Dim main As MDIMain = Start(0)
        Dim seen As String = Nothing
        Try
            ' The handler records the title of frmInfo and closes it; any other form is passed
            ' over.
            Using New Dialogs(Sub(f)
                                  Dim i As frmInfo = TryCast(f, frmInfo)
                                  If i Is Nothing Then Return
                                  seen = i.Text
                                  i.Close()
                              End Sub)
                main.btnInfo.PerformClick()
            End Using
            ' In the tests My.Application.Info describes the test runner; the program's own assembly
            ' carries what the window shows when the program runs.
            Assert.Equal("Informazioni su SoftwareEnergyManager", seen)
            Dim program As Assembly = GetType(MDIMain).Assembly
            Assert.Equal("1.0.0.0", program.GetName().Version.ToString())
            Assert.Equal("SoftwareEnergyManager", program.GetCustomAttribute(Of AssemblyTitleAttribute)().Title)
            Assert.Equal("Contoso Energia s.r.l.", program.GetCustomAttribute(Of AssemblyCompanyAttribute)().Company)
            Assert.Equal("Software of supervision and energy consumption management", program.GetCustomAttribute(Of AssemblyDescriptionAttribute)().Description)
            Assert.Equal("2017", program.GetCustomAttribute(Of AssemblyCopyrightAttribute)().Copyright)
        Finally
            main.Close()
        End Try
    End Sub

End Class
