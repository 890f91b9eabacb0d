' Main window of the application. It sets its layout and key shortcuts by profile: Admin_User 0
' sees every tool, and any other value gets a reduced view. It builds ElencoContatori from the
' plant counts in My.Settings and shows that list as a tree, and selecting a node sets the shared
' Id_Utenza. InizializzazioneCntUtenze must run before AggiornaAlberoSelezione, because the tree,
' the Utenza_NNN archive folders and the download all number utenze by one running index over
' ElencoContatori. btnScarica reads stored records slot by slot through CreaStringaToSend, writes
' a daily totals file and per-utenza monthly CSV files, and can then send an erase command.
Imports System.IO
Imports System.Threading

Public Class MDIMain

    ''' <summary>
    ''' Alt or Shift with any key does nothing. Ctrl is accepted only with F10 or F11, where it
    ''' selects a second action. Several keys act only for Admin_User 0, while F6 and F11 switch to
    ''' btnClienteUtenza and btnLogOut for other profiles, which are the buttons MDIMain_Load leaves
    ''' visible to them.
    ''' </summary>
    Private Sub MDIMain_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.Alt Or e.Shift Then Exit Sub
        If e.Control Then If e.KeyCode <> Keys.F10 AndAlso e.KeyCode <> Keys.F11 Then Exit Sub
        Select Case e.KeyCode
            Case Keys.F1 : If Admin_User = 0 Then Me.btnConfigImpianto_Click(sender, e)
            Case Keys.F2 : If Admin_User = 0 Then Me.btnAreaRiservata_Click(sender, e)
            Case Keys.F3 : If Admin_User = 0 Then Me.btnRubricaClienti_Click(sender, e)
            Case Keys.F4 : Me.btnStatApprovvigionamento_Click(sender, e)
            Case Keys.F5 : Me.btnContabilita_Click(sender, e)
            ' F6 opens the cost/credit dialog for profile 0 and the client-utenza dialog
            ' otherwise; MDIMain_Load shows only the matching button.
            Case Keys.F6 : If Admin_User = 0 Then Me.btnCostiCredito_Click(sender, e) Else Me.btnClienteUtenza_Click(sender, e)
            Case Keys.F7 : If Admin_User = 0 Then Me.btnStatConsumo_Click(sender, e)
            ' F8 is caught explicitly and does nothing.
            Case Keys.F8 : Exit Select
            Case Keys.F9 : If Admin_User = 0 Then Me.btnScarica_Click(sender, e)
            Case Keys.F10
                If e.Control Then
                    If Admin_User = 0 Then Me.btnImpostazioniModem_Click(sender, e)
                Else
                    If Admin_User = 0 Then Me.btnOpzioni_Click(sender, e)
                End If
            Case Keys.F11
                If e.Control Then
                    If Admin_User = 0 Then Me.Info_Click(sender, e)
                Else
                    If Admin_User = 0 Then Me.btnInfoProgetto_Click(sender, e) Else Me.btnLogOut_Click(sender, e)
                End If
            Case Keys.F12 : Me.btnEsci_Click(sender, e)
            Case Else
        End Select
    End Sub

    ''' <summary>
    ''' btnLogOut calls this again after a new login, so each visibility and size is set both ways
    ''' from Admin_User, not only hidden.
    ''' </summary>
    Private Sub MDIMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        Me.Icon = My.Resources.VALNOTRA
        frmSplashScreen.Close()
        ' Tot_Utenze is computed in this call, so the clamp on Admin_User below must come after
        ' it.
        InizializzazioneCntUtenze()
        AggiornaStatusStripMain()

        ' A profile number beyond the configured utenze falls back to 1; for example Admin_User 15
        ' with Tot_Utenze 13 becomes 1. Admin_User 0 is never changed here.
        If Admin_User > Tot_Utenze Then
            Admin_User = 1
        End If

        ' The tool groups show only for profile 0. Other profiles get a narrow window in which
        ' group 1 moves to the left and takes group 4's width.
        KryptonGroupBox2.Visible = Admin_User = 0
        KryptonGroupBox3.Visible = Admin_User = 0
        KryptonGroupBox5.Visible = Admin_User = 0
        SplitContainerStrumenti.Visible = Admin_User = 0

        KryptonGroupBox1.Left = If(Admin_User = 0, 595, 12)
        KryptonGroupBox1.Width = If(Admin_User = 0, 389, KryptonGroupBox4.Width)

        PictureBox.Left = If(Admin_User = 0, 195, 370)

        btnCostiCredito.Visible = Admin_User = 0
        btnLogOut.Visible = Not Admin_User = 0
        btnClienteUtenza.Visible = Not Admin_User = 0
        btnClienteUtenza.Text = ResourcesLang(200) & " [ F6 ]"

        ' The window is 1244×694 for profile 0 and 595×500 otherwise. CenterToScreen runs after
        ' the resize, so the window is centered at its final size.
        Me.Width = If(Admin_User = 0, 1244, 595)
        Me.Height = If(Admin_User = 0, 694, 500)
        Me.CenterToScreen()
    End Sub

    ''' <summary>
    ''' Rebuilds ElencoContatori in a fixed order: all CEMC02 (2 utenze each), then CEMC04 (4 each),
    ''' then CEMU01 (1 each). This order gives each utenza its running index. The Clear drops any
    ''' consumption values held in the old list.
    ''' </summary>
    Public Sub InizializzazioneCntUtenze()
        ' Example: 1 CEMC02, 2 CEMC04 and 3 CEMU01 give 2 + 8 + 3 = 13 utenze, so the loop below
        ' ensures folders Utenza_000 to Utenza_012.
        Tot_Utenze = My.Settings.Impianto_NumCEMC02 * 2 + My.Settings.Impianto_NumCEMC04 * 4 + My.Settings.Impianto_NumCEMU01
        For i = 0 To Tot_Utenze - 1
            ' Only missing folders are created and existing ones are left as they are; nothing
            ' here removes folders for utenze no longer configured.
            If Not Directory.Exists(WorkDirectory & "\Archive\Utenza_" & i.ToString.PadLeft(3, "0"c)) Then Directory.CreateDirectory(WorkDirectory & "\Archive\Utenza_" & i.ToString.PadLeft(3, "0"c))
        Next
        ElencoContatori.Clear()
        For n = 1 To My.Settings.Impianto_NumCEMC02
            ElencoContatori.Add(New StrutturaContatore)
            ElencoContatori.Item(ElencoContatori.Count - 1).Nome = "CEMC02"
            ElencoContatori.Item(ElencoContatori.Count - 1).Num_Utenze = 2
            ElencoContatori.Item(ElencoContatori.Count - 1).ElencoUtenze.Clear()
            For i = 0 To ElencoContatori.Item(ElencoContatori.Count - 1).Num_Utenze - 1
                ElencoContatori.Item(ElencoContatori.Count - 1).ElencoUtenze.Add(New StrutturaUtenza)
            Next
        Next
        For n = 1 To My.Settings.Impianto_NumCEMC04
            ElencoContatori.Add(New StrutturaContatore)
            ElencoContatori.Item(ElencoContatori.Count - 1).Nome = "CEMC04"
            ElencoContatori.Item(ElencoContatori.Count - 1).Num_Utenze = 4
            ElencoContatori.Item(ElencoContatori.Count - 1).ElencoUtenze.Clear()
            For i = 0 To ElencoContatori.Item(ElencoContatori.Count - 1).Num_Utenze - 1
                ElencoContatori.Item(ElencoContatori.Count - 1).ElencoUtenze.Add(New StrutturaUtenza)
            Next
        Next
        For n = 1 To My.Settings.Impianto_NumCEMU01
            ElencoContatori.Add(New StrutturaContatore)
            ElencoContatori.Item(ElencoContatori.Count - 1).Nome = "CEMU01"
            ElencoContatori.Item(ElencoContatori.Count - 1).Num_Utenze = 1
            ElencoContatori.Item(ElencoContatori.Count - 1).ElencoUtenze.Clear()
            For i = 0 To ElencoContatori.Item(ElencoContatori.Count - 1).Num_Utenze - 1
                ElencoContatori.Item(ElencoContatori.Count - 1).ElencoUtenze.Add(New StrutturaUtenza)
            Next
        Next
        ' The tree is rebuilt at the end so it matches the new list.
        AggiornaAlberoSelezione()
    End Sub

    Private Sub btnConfigImpianto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConfigImpianto.Click
        ' The list is rebuilt after the dialog, so it follows whatever counts My.Settings holds
        ' when the dialog closes.
        frmConfiguratoreImpianto.ShowDialog()
        InizializzazioneCntUtenze()
    End Sub

    Private Sub btnAreaRiservata_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAreaRiservata.Click
        ' FlgOnLoad is set True before several dialogs; in this file only AggiornaAlberoSelezione
        ' sets it back to False.
        FlgOnLoad = True
        frmAreaRiservata.ShowDialog()
    End Sub

    Private Sub btnRubricaClienti_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRubricaClienti.Click
        frmRubrica.ShowDialog()
    End Sub

    Private Sub btnStatApprovvigionamento_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStatApprovvigionamento.Click
        FlgOnLoad = True
        frmStatisticheApprov.ShowDialog()
    End Sub

    Private Sub btnContabilita_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnContabilita.Click
        FlgOnLoad = True
        frmContabilita.ShowDialog()
    End Sub

    ''' <summary>
    ''' If InizializzaSerRem throws, ChiudiSerRem is still called, the message is shown and the
    ''' dialog is skipped. Otherwise ChiudiSerRem runs after the dialog closes and the tree is
    ''' rebuilt from the current shared data.
    ''' </summary>
    Private Sub btnCostiCredito_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCostiCredito.Click
        Try
            InizializzaSerRem(String.Empty)
        Catch ex As Exception
            ChiudiSerRem()
            MessageBox.Show(ex.Message, ResourcesLang(4), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try
        frmCostiCredito.ShowDialog()
        ChiudiSerRem()
        AggiornaAlberoSelezione()
    End Sub

    Private Sub btnClienteUtenza_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClienteUtenza.Click
        ApriClienteUtenza()
    End Sub

    Private Sub btnStatConsumo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStatConsumo.Click
        FlgOnLoad = True
        frmStatisticheConsumo.ShowDialog()
    End Sub

    Private Sub btnManutenzione_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnManutenzione.Click
        frmManutenzione.ShowDialog()
    End Sub

    ''' <summary>
    ''' Runs only after a Yes. Each pass of the Do loop reads one stored block: a date record found
    ''' by scanning forward, then 24 values, then four values per utenza in ElencoContatori order. A
    ''' block with a valid date is written to disk and the next pass starts. An invalid date, or no
    ''' usable date after 501 rounds of tries, ends the loop. Settings are saved before the link is
    ''' opened.
    ''' </summary>
    Private Sub btnScarica_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnScarica.Click
        If MessageBox.Show(ResourcesLang(102), ResourcesLang(100), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
            FileWriter = Nothing
            My.Settings.Save()
            Try
                InizializzaSerRem(ResourcesLang(100))
                Dim Flg As Boolean = True
                ' Reading starts at the base address. Every CreaStringaToSend call moves
                ' PartialOffset on, and frmWait shows that value as progress.
                PartialOffset = 0
                Dim Err As Boolean = False
                ' Dt(0) and Dt(1) hold the date record, and Dt(2) to Dt(25) hold the 24 values for
                ' the totals file.
                Dim TotR As Integer = 26
                Dim Dt(TotR - 1) As String
                Dim Data_Ora_Ok As Boolean
                Do
                    Data_Ora_Ok = False
                    ' Up to 501 rounds of four tries each search for a reply whose first four hex
                    ' digits give a year from 2015 to the current year. A year out of range ends
                    ' the current round at once, so the next round starts at a later slot.
                    For i = 0 To 500
                        For k = 0 To 3
                            frmWait.lblInfo.Text = ResourcesLang(111) & " : " & PartialOffset.ToString
                            frmWait.lblInfo.Visible = True
                            frmWait.Refresh()
                            frmWait.BringToFront()
                            Dim Tst = CreaStringaToSend(k)
                            ' A reply holding a NACK character or shorter than 12 characters is
                            ' skipped and the next k is tried, which already reads a further slot.
                            If Tst.Contains(Convert.ToChar(NACK)) Or Tst.Length < 12 Then Continue For
                            'controllo data : primo tentativo
                            If Convert.ToInt32(Tst.Substring(1, 4), 16) < 2015 Then Exit For
                            If Convert.ToInt32(Tst.Substring(1, 4), 16) > Now.Year Then Exit For
                            ' Dt(0) takes eight hex digits after the first character: four for the
                            ' year, two for the month and two for the day. Example: "07E30C1F"
                            ' reads as year 2019, month 12, day 31. The next slot is then read
                            ' into Dt(1).
                            Data_Ora_Ok = True
                            'controllo data : secondo tentativo
                            Dt(0) = Tst.Substring(1, 8)
                            Tst = CreaStringaToSend(k)
                            Dt(1) = Tst.Substring(1, 8)
                            Exit For
                        Next
                        If Data_Ora_Ok Then Exit For
                    Next

                    If Data_Ora_Ok Then
                        ' Each of the 24 values gets up to four tries. A slot that keeps failing
                        ' leaves its Dt entry as it was on the previous pass, or Nothing on the
                        ' first pass.
                        For j = 2 To TotR - 1
                            frmWait.lblInfo.Text = ResourcesLang(111) & " : " & PartialOffset.ToString
                            frmWait.lblInfo.Visible = True
                            frmWait.Refresh()
                            frmWait.BringToFront()
                            For k = 0 To 3
                                Dim tmp As String = CreaStringaToSend(k)
                                If tmp.Contains(Convert.ToChar(NACK)) Or tmp.Length < 12 Then Continue For
                                ' The four 4-character groups after the first character are joined
                                ' in reverse order: a reply x AAAA BBBB CCCC DDDD becomes
                                ' DDDDCCCCBBBBAAAA.
                                Dt(j) = tmp.Substring(13, 4) + tmp.Substring(9, 4) + tmp.Substring(5, 4) + tmp.Substring(1, 4)
                                Exit For
                            Next
                        Next

                        'Lettura totali contatori
                        For i = 0 To ElencoContatori.Count - 1
                            ' Each utenza gets four values Consumi(0..3), read in the same running
                            ' order with up to four tries each; n counts the tries and k the
                            ' value.
                            frmWait.lblInfo.Text = ResourcesLang(111) & " : " & PartialOffset.ToString
                            frmWait.lblInfo.Visible = True
                            frmWait.Refresh()
                            frmWait.BringToFront()
                            For j = 0 To ElencoContatori.Item(i).Num_Utenze - 1
                                For k = 0 To 3
                                    For n = 0 To 3
                                        Dim tmp As String = CreaStringaToSend(n)
                                        If tmp.Contains(Convert.ToChar(NACK)) Or tmp.Length < 12 Then Continue For
                                        ElencoContatori.Item(i).ElencoUtenze.Item(j).Consumi(k) = tmp.Substring(13, 4) + tmp.Substring(9, 4) + tmp.Substring(5, 4) + tmp.Substring(1, 4)
                                        Exit For
                                    Next
                                Next
                            Next
                        Next
                        ' TmpData is the date as day / month / year in decimal; for example Dt(0)
                        ' "07E30C1F" gives "31 / 12 / 2019". It starts every per-utenza line and
                        ' is used to find an existing line for that day.
                        TmpData = Convert.ToInt32(Dt(0).Substring(6, 2), 16).ToString.PadLeft(2, "0"c) & " / " & Convert.ToInt32(Dt(0).Substring(4, 2), 16).ToString.PadLeft(2, "0"c) & " / " & Convert.ToInt32(Dt(0).Substring(0, 4), 16).ToString

                        'creazione file consumi totali contatore
                        If Dt(0) <> "00000000" AndAlso Dt(0) <> "FFFFFFFF" AndAlso Convert.ToInt32(Dt(0).Substring(0, 4), 16) >= 2015 AndAlso Convert.ToInt32(Dt(0).Substring(0, 4), 16) <= Now.Year AndAlso Convert.ToInt32(Dt(0).Substring(6, 2), 16) >= 1 AndAlso Convert.ToInt32(Dt(0).Substring(6, 2), 16) <= 31 AndAlso Convert.ToInt32(Dt(0).Substring(4, 2), 16) >= 1 AndAlso Convert.ToInt32(Dt(0).Substring(4, 2), 16) <= 12 Then

                            ' The block is written only when Dt(0) is neither all zeros nor all F
                            ' and its year, month and day are in range. Totals go to
                            ' Totals\<year>\<MM>_<DD>.csv, one value per line, replacing any
                            ' earlier file for that day.
                            Dim Path As String = WorkDirectory & "\Archive\Totals\"
                            Path = Path & Convert.ToInt32(Dt(0).Substring(0, 4), 16).ToString
                            If Not Directory.Exists(Path) Then Directory.CreateDirectory(Path)
                            Path = Path & "\" & Convert.ToInt32(Dt(0).Substring(4, 2), 16).ToString.PadLeft(2, "0"c) & "_" & Convert.ToInt32(Dt(0).Substring(6, 2), 16).ToString.PadLeft(2, "0"c) & ".csv"
                            FileWriter = New StreamWriter(Path, False)
                            For i = 0 To 23
                                FileWriter.WriteLine(Dt(i + 2))
                            Next
                            If Not FileWriter Is Nothing Then FileWriter.Close()
                            FileWriter = Nothing

                            'creazione file consumi utenze
                            Dim cnt As Integer = 0
                            ' cnt restarts at 0 and advances in the same order as
                            ' InizializzazioneCntUtenze, so utenza j of meter i lands in folder
                            ' Utenza_<cnt>. Each month has one file <year>_<MM>.csv holding one
                            ' line per day.
                            For i = 0 To ElencoContatori.Count - 1
                                For j = 0 To ElencoContatori.Item(i).Num_Utenze - 1
                                    Dim fileFound As Boolean
                                    Path = WorkDirectory & "\Archive\Utenza_" & cnt.ToString.PadLeft(3, "0"c) & "\"
                                    Path = Path & Convert.ToInt32(Dt(0).Substring(0, 4), 16).ToString & "_" & Convert.ToInt32(Dt(0).Substring(4, 2), 16).ToString.PadLeft(2, "0"c) & ".csv"
                                    fileFound = False
                                    If File.Exists(Path) Then
                                        LineeFileUtenza = File.ReadAllLines(Path)
                                        For k = 0 To LineeFileUtenza.Count - 1
                                            ' An existing line for the same day is overwritten in
                                            ' place, so downloading the same day twice still
                                            ' leaves one line.
                                            If LineeFileUtenza(k).StartsWith(TmpData & ";") Then
                                                fileFound = AggiungiLineaUtenza(k, i, j)
                                                Exit For
                                            ElseIf k = 0 AndAlso (CInt(LineeFileUtenza(k).Substring(0, 2)) > Convert.ToInt32(Dt(0).Substring(6, 2), 16)) = True Then
                                                ' Lines are kept in day order. At the first line
                                                ' whose two leading digits exceed the new day, the
                                                ' array grows by one, the lines from k on shift
                                                ' down, and the new line takes slot k. Example: days
                                                ' 03 and 10 plus a new day 07 give 03, 07, 10.
                                                Array.Resize(LineeFileUtenza, LineeFileUtenza.Count + 1)
                                                For n = LineeFileUtenza.Count - 2 To k Step -1
                                                    LineeFileUtenza(n + 1) = LineeFileUtenza(n)
                                                Next
                                                fileFound = AggiungiLineaUtenza(k, i, j)
                                                Exit For
                                            ElseIf (CInt(LineeFileUtenza(k).Substring(0, 2)) > Convert.ToInt32(Dt(0).Substring(6, 2), 16)) = True Then
                                                ' This is the same insertion as above, for a
                                                ' position after the first line.
                                                Array.Resize(LineeFileUtenza, LineeFileUtenza.Count + 1)
                                                For n = LineeFileUtenza.Count - 2 To k Step -1
                                                    LineeFileUtenza(n + 1) = LineeFileUtenza(n)
                                                Next
                                                fileFound = AggiungiLineaUtenza(k, i, j)
                                                Exit For
                                            ElseIf k < LineeFileUtenza.Count - 1 AndAlso LineeFileUtenza(k).StartsWith(TmpData) Then
                                                Array.Resize(LineeFileUtenza, LineeFileUtenza.Count + 1)
                                                For n = LineeFileUtenza.Count - 2 To k + 1 Step -1
                                                    LineeFileUtenza(n + 1) = LineeFileUtenza(n)
                                                Next
                                                fileFound = AggiungiLineaUtenza(k, i, j)
                                                Exit For
                                            End If
                                        Next
                                        ' A day later than every existing line is appended at the
                                        ' end.
                                        If Not fileFound Then
                                            Array.Resize(LineeFileUtenza, LineeFileUtenza.Count + 1)
                                            fileFound = AggiungiLineaUtenza(LineeFileUtenza.Count - 1, i, j)
                                        End If
                                        ' The whole file is rewritten from LineeFileUtenza, not
                                        ' appended to.
                                        FileWriter = New StreamWriter(Path, False)
                                        For k = 0 To LineeFileUtenza.Count - 1
                                            FileWriter.WriteLine(LineeFileUtenza(k))
                                        Next
                                    Else
                                        ' A new monthly file starts with the single line for this
                                        ' day.
                                        FileWriter = New StreamWriter(Path, False)
                                        Dim tmp As String = TmpData & ";"
                                        For n = 0 To 3
                                            tmp = tmp & ElencoContatori.Item(i).ElencoUtenze.Item(j).Consumi(n) & If(n < 4, ";", String.Empty)
                                        Next
                                        FileWriter.WriteLine(tmp)
                                    End If
                                    If Not FileWriter Is Nothing Then FileWriter.Close()
                                    FileWriter = Nothing
                                    cnt += 1
                                Next
                            Next
                        Else
                            ' A found record whose date fails the checks leaves the Do loop
                            ' through Exit Do.
                            If Err = False Then
                                Exit Do
                            Else
                                Err = False
                            End If
                        End If
                    End If
                    frmWait.lblInfo.Text = ResourcesLang(111) & " : " & PartialOffset.ToString
                    frmWait.lblInfo.Visible = True
                    frmWait.Refresh()
                    frmWait.BringToFront()
                Loop While Data_Ora_Ok
                If Not FileWriter Is Nothing Then FileWriter.Close()

                Thread.Sleep(100)
                If Flg = False Then
                    MessageBox.Show(ResourcesLang(106), ResourcesLang(100), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
                End If
                ' The erase runs only after the user confirms. A reply of "Write Error" is
                ' reported as a failure and any other reply as success.
                If MessageBox.Show(ResourcesLang(221), ResourcesLang(100), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                    Dim rsp As String = WriteAddress(E_METER_COMMAND.ToString, "WORD_WIDE", CANCELLA_TUTTO)
                    If rsp = "Write Error" Then MessageBox.Show(ResourcesLang(206), ResourcesLang(100), MessageBoxButtons.OK, MessageBoxIcon.Error) Else MessageBox.Show(ResourcesLang(105), ResourcesLang(100), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    MessageBox.Show(ResourcesLang(105), ResourcesLang(100), MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            Catch ex As Exception
                ' Any exception closes the link and shows its message; this includes one from
                ' CreaStringaToSend or a hex conversion of bad reply text. Finally then closes any
                ' open FileWriter and calls ChiudiSerRem again.
                ChiudiSerRem()
                MessageBox.Show(ex.Message, ResourcesLang(4), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Finally
                If Not FileWriter Is Nothing Then FileWriter.Close()
                FileWriter = Nothing
                ChiudiSerRem()
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Each call reads the next slot: the request address is OFFSET_QUAD_FLASH + PartialOffset, and
    ''' PartialOffset grows by 8 whether or not the reply is usable. A retry therefore never
    ''' re-reads the same slot. With PartialOffset 16 the address text is "02000010".
    ''' </summary>
    Private Function CreaStringaToSend(ByVal t As Integer) As String

        'creazione stringa da inviare
        Thread.Sleep(2)
        ' The frame is STX, then the text "00q" with the 8-digit hex address and "04", then the
        ' CalcolaCheck value of that text, then ETX.
        Dim outstr As String
        ' Only t from 0 to 3, the four tries of each loop in btnScarica, is accepted. A larger t
        ' throws before anything is sent, and in btnScarica that lands in its Catch and ends the
        ' download.
        If t > 3 Then Throw New ArgumentException(ResourcesLang(4) & " : " & ResourcesLang(178))
        ' Example: PartialOffset 24 adds hex 18 to OFFSET_QUAD_FLASH. Hex gives the sum in
        ' upper-case digits, padded to eight.
        Dim TmpAddress As String = Hex(OFFSET_QUAD_FLASH + PartialOffset).PadLeft(8, "0"c)
        Dim checkstring = "00q" & TmpAddress & "04"
        outstr = Convert.ToChar(STX) & checkstring & CalcolaCheck(checkstring) & Convert.ToChar(ETX)
        Dim ret As String = SendString(outstr)
        PartialOffset = PartialOffset + 8
        Return ret
    End Function

    ''' <summary>
    ''' Overwrites line i of the shared LineeFileUtenza with TmpData and then Consumi(0..3) of
    ''' utenza u of meter c, each value followed by ';'. The caller must already have made room at
    ''' i. It always returns True, and callers store that in fileFound.
    ''' </summary>
    Private Function AggiungiLineaUtenza(ByVal i As Integer, ByVal c As Integer, ByVal u As Integer) As Boolean
        LineeFileUtenza(i) = TmpData & ";"
        For k = 0 To 3
            LineeFileUtenza(i) = LineeFileUtenza(i) & ElencoContatori.Item(c).ElencoUtenze.Item(u).Consumi(k) & If(k < 4, ";", String.Empty)
        Next
        Return True
    End Function

    ''' <summary>
    ''' The tree is rebuilt after the options dialog closes, so it shows the shared data as it
    ''' stands then.
    ''' </summary>
    Private Sub btnOpzioni_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpzioni.Click
        frmOpzioni.ShowDialog()
        AggiornaAlberoSelezione()
    End Sub

    Private Sub btnImpostazioniModem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImpostazioniModem.Click
        frmImpostazioniModem.ShowDialog()
    End Sub

    Private Sub btnInfoProgetto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInfoProgetto.Click
        frmInfoImpianto.ShowDialog()
    End Sub

    Private Sub btnLogOut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLogOut.Click
        ' FlgOK is cleared first, so a value left over from the earlier login cannot count as a
        ' new one.
        FlgOK = False
        frmSplashScreen.Show()
        ' Mono raises the splash's Shown inside Show, so the login is already done: this window
        ' stays and loads again for the new profile.
        If FlgOK Then MDIMain_Load(sender, e) Else Me.Close()
    End Sub

    Private Sub Info_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnInfo.Click
        frmInfo.ShowDialog()
    End Sub

    ''' <summary>
    ''' End stops the process at once, so FormClosing and the other closing events of open forms
    ''' don't run.
    ''' </summary>
    Private Sub btnEsci_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEsci.Click
        End
    End Sub

    ''' <summary>
    ''' Rebuilds the whole tree: one top node per meter, labelled Id.001 onward, and under each a
    ''' child per utenza numbered by running index plus one. FlgOnLoad stays True throughout, so the
    ''' AfterSelect raised by setting SelectedNode doesn't call back into this method. It is reset
    ''' to False even after an error has been shown.
    ''' </summary>
    Public Sub AggiornaAlberoSelezione()
        FlgOnLoad = True
        Dim nod As TreeNode
        Try
            TreeViewImpianto.Nodes.Clear()
            For c = 0 To ElencoContatori.Count - 1
                TreeViewImpianto.Nodes.Add(ResourcesLang(111) & " " & ElencoContatori.Item(c).Nome & " Id." & (c + 1).ToString.PadLeft(3, "0"c))
                TreeViewImpianto.Nodes.Item(c).ImageIndex = 0
            Next
            Dim cnt As Integer = 0
            For c = 0 To ElencoContatori.Count - 1
                nod = TreeViewImpianto.Nodes.Item(c)
                For u = 0 To ElencoContatori.Item(c).Num_Utenze - 1
                    Dim a As String = ResourcesLang(112) & " n." & (cnt + 1).ToString.PadLeft(3, "0"c)
                    ' Cliente_Utenza holds a 1-based index into RubricaClienti, with 0 meaning no
                    ' client; a value of 3 shows RubricaClienti(2).
                    If Cliente_Utenza(cnt) > 0 Then
                        a = a & " : " & RubricaClienti(Cliente_Utenza(cnt) - 1).Cognome & " " & RubricaClienti(Cliente_Utenza(cnt) - 1).Nome & " - " & RubricaClienti(Cliente_Utenza(cnt) - 1).CodiceFiscale
                    Else
                        a = a & " : " & ResourcesLang(203)
                    End If
                    nod.Nodes.Add(a)
                    ' Only the child whose index equals Id_Utenza gets icon 1 and becomes the
                    ' selected node; every other child gets icon 2.
                    nod.Nodes.Item(u).ImageIndex = If(cnt = Id_Utenza, 1, 2)
                    If cnt = Id_Utenza Then TreeViewImpianto.SelectedNode = nod.Nodes.Item(u)
                    cnt = cnt + 1
                Next
            Next
            ' The label names the current utenza and its client by the same rule.
            lblGestioneDati.Text = ResourcesLang(18) & " " & ResourcesLang(112) & " n." & (Id_Utenza + 1).ToString.PadLeft(3, "0"c)
            If Cliente_Utenza(Id_Utenza) > 0 Then
                lblGestioneDati.Text = lblGestioneDati.Text & " : " & RubricaClienti(Cliente_Utenza(Id_Utenza) - 1).Cognome & " " & RubricaClienti(Cliente_Utenza(Id_Utenza) - 1).Nome & " - " & RubricaClienti(Cliente_Utenza(Id_Utenza) - 1).CodiceFiscale
            Else
                lblGestioneDati.Text = lblGestioneDati.Text & " : " & ResourcesLang(203)
            End If
            TreeViewImpianto.ExpandAll()
            TreeViewImpianto.Update()
        Catch ex As Exception
            MessageBox.Show(ex.Message, ResourcesLang(4), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        FlgOnLoad = False
    End Sub

    ''' <summary>
    ''' Meter nodes have "CEM" in their text and leave Id_Utenza unchanged. For a utenza node, the
    ''' three digits after " n." are read back, so "… n.007 : …" sets Id_Utenza to 6. The tree is
    ''' then rebuilt, which moves the selection back to the current utenza when a meter node was
    ''' clicked.
    ''' </summary>
    Private Sub TreeViewImpianto_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeViewImpianto.AfterSelect
        Try
            If FlgOnLoad Then Exit Sub
            If Not TreeViewImpianto.SelectedNode.Text.Contains("CEM") Then
                Dim id As String = TreeViewImpianto.SelectedNode.Text.Substring(TreeViewImpianto.SelectedNode.Text.IndexOf(" n.") + 3, 3)
                Id_Utenza = CInt(id) - 1
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, ResourcesLang(4), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        AggiornaAlberoSelezione()
    End Sub

    ''' <summary>
    ''' A double-click opens the same client-utenza dialog as btnClienteUtenza and as F6 for other
    ''' profiles.
    ''' </summary>
    Private Sub TreeViewImpianto_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TreeViewImpianto.DoubleClick
        ApriClienteUtenza()
    End Sub

    ''' <summary>
    ''' Works like btnCostiCredito: the link is closed whether opening fails or the dialog ends, and
    ''' the tree is rebuilt only after the dialog closes normally.
    ''' </summary>
    Private Sub ApriClienteUtenza()
        Try
            InizializzaSerRem(String.Empty)
        Catch ex As Exception
            ChiudiSerRem()
            MessageBox.Show(ex.Message, ResourcesLang(4), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try
        frmClienteUtenza.ShowDialog()
        ChiudiSerRem()
        AggiornaAlberoSelezione()
    End Sub

End Class
