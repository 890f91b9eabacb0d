''' <summary>
''' Shows a bill for the current utility (Id_Utenza) over a chosen year, month, week or day,
''' computed from per-band consumption data. On load it fills the year, month and day pickers, loads
''' the logo, reads costs through the remote service and then shows the first bill. Every change of
''' period goes through VisualizzaContabilita, which calls VisualizzaPeriodo to set the shared
''' DataIni, DataFin and Id_Periodo_Sel. CalcolaConsumiFasce then accepts or rejects the period, and
''' ScriviBolletta sums the four bands and writes the text. FlgOnLoad keeps the change handlers
''' quiet while the pickers are filled, and MaxDay must match the selected month before any date is
''' built from it.
''' </summary>
Public Class frmContabilita

    ''' <summary>
    ''' The bill is rebuilt each time the form becomes active again, which includes returning from
    ''' the modal print and email dialogs.
    ''' </summary>
    Private Sub frmContabilita_Activated(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles Me.Activated

        VisualizzaContabilita()

    End Sub

    Private Sub frmContabilita_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles MyBase.Load

        ' While this flag is true, the radio and combo handlers return at once, so setting items
        ' and SelectedIndex below does not trigger a recomputation on half-filled pickers. It is
        ' cleared only at the end of Load.
        FlgOnLoad = True

        Me.Icon = My.Resources.VALNOTRA

        AggiornaTestiContabilita()

        cmbAnno.Items.Clear()

        ' Index 0 is 2017, so the form always opens on that year.
        For i As Integer = 2017 To 2099

            cmbAnno.Items.Add(i.ToString)

        Next

        cmbAnno.SelectedIndex = 0

        cmbMese.Items.Clear()

        ' Month names come from twelve consecutive resource entries starting at 151. Index 0 is
        ' used as month 1 wherever a date is built.
        For i As Integer = 0 To 11

            cmbMese.Items.Add(ResourcesLang(151 + i))

        Next

        cmbMese.SelectedIndex = 0

        ' This must follow the year and month selection, because CaricaGiorni reads both pickers
        ' to size the day list.
        CaricaGiorni()

        Try
            ' On failure the setting is reset to the logo under WorkDirectory and saved, and the
            ' second load has no handler of its own. The logo is read into memory, so its file is
            ' not held open while the window is kept.
            PicLogo.Image = Image.FromStream(New IO.MemoryStream(IO.File.ReadAllBytes(My.Settings.DirLogo.Replace("\"c, IO.Path.DirectorySeparatorChar))))
        Catch ex As Exception
            My.Settings.DirLogo = WorkDirectory & "\Logo\Kernel.png"
            My.Settings.Save()
            PicLogo.Image = Image.FromStream(New IO.MemoryStream(IO.File.ReadAllBytes(My.Settings.DirLogo.Replace("\"c, IO.Path.DirectorySeparatorChar))))
        End Try

        Try

            ' On failure the service is closed, the error is shown and Close is requested, and
            ' Finally closes the service again on both paths. Close does not leave this method, so
            ' the two calls below still run.
            InizializzaSerRem(String.Empty)

            Read_Costs(Id_Utenza)

        Catch Excep As Exception

            ChiudiSerRem()

            MessageBox.Show(Excep.Message, ResourcesLang(4), MessageBoxButtons.OK, MessageBoxIcon.Error)

            Me.Close()

        Finally

            ChiudiSerRem()

        End Try

        ' Visibility is set before the first bill so the pickers match the default radio button.
        AggiornaVisualizzazione()
        VisualizzaContabilita()

        FlgOnLoad = False

    End Sub

    Private Sub frmContabilita_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) _
   Handles Me.KeyDown

        ' F1 to F4 act only with no modifier: Alt skips the whole block, and Shift or Control exit
        ' early. F2 and F3 are ignored while their buttons are hidden, that is, after a period was
        ' rejected.
        If e.Alt = False Then

            If e.Shift = True Then

                Exit Sub

            ElseIf e.Control = True Then

                Exit Sub

            Else

                Select Case e.KeyCode

                    Case Keys.F1

                        btnAggiorna_Click(sender, e)

                    Case Keys.F2

                        If btnStampa.Visible Then
                            btnStampa_Click(sender, e)
                        End If

                    Case Keys.F3

                        If btnInviaEmail.Visible Then
                            btnInviaEmail_Click(sender, e)
                        End If

                    Case Keys.F4

                        btnEsci_Click(sender, e)

                End Select

            End If

        End If

    End Sub


#Region " Aggiornamento testi contabilita "

    ''' <summary>
    ''' The utility number is shown 1-based and padded to three digits, so Id_Utenza 4 gives
    ''' "n.005". Cliente_Utenza holds a 1-based client index where 0 means no client, which is why
    ''' RubricaClienti is read at that value minus 1.
    ''' </summary>
    Private Sub AggiornaTestiContabilita()

        Dim LblUtenza As String

        Me.Text = ResourcesLang(8)
        lblTitolo.Text = ResourcesLang(8)

        GroupBoxView.Text = ResourcesLang(141)
        rbAnnule.Text = ResourcesLang(142)
        rbMensile.Text = ResourcesLang(143)
        rbSettimanale.Text = ResourcesLang(144)
        rbGiornaliero.Text = ResourcesLang(148)

        lblAnno.Text = ResourcesLang(149)
        lblMese.Text = ResourcesLang(150)

        LblUtenza = ResourcesLang(112) & " n." & (Id_Utenza + 1).ToString.PadLeft(3, "0"c)

        If Cliente_Utenza(Id_Utenza) > 0 Then

            LblUtenza = LblUtenza & " : " & RubricaClienti(Cliente_Utenza(Id_Utenza) - 1).Cognome & " " & _
                        RubricaClienti(Cliente_Utenza(Id_Utenza) - 1).Nome & " - " & _
                        RubricaClienti(Cliente_Utenza(Id_Utenza) - 1).CodiceFiscale

        Else

            LblUtenza = LblUtenza & " : " & ResourcesLang(203)

        End If

        lblUtenzaSelezionata.Text = LblUtenza

        lblErrPeriodo.Text = ResourcesLang(163)

        btnAggiorna.Text = ResourcesLang(115) & " [ F1 ]"
        btnStampa.Text = ResourcesLang(123) & " [ F2 ]"
        btnInviaEmail.Text = ResourcesLang(126) & " [ F3 ]"
        btnEsci.Text = ResourcesLang(15) & " [ F4 ]"

    End Sub

#End Region

#Region " Comandi "

    Private Sub btnAggiorna_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles btnAggiorna.Click

        VisualizzaContabilita()

    End Sub


    Private Sub btnStampa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStampa.Click

        frmPrint.ShowDialog()

    End Sub


    Private Sub btnInviaEmail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInviaEmail.Click

        frmInvioEmail.ShowDialog()

    End Sub


    Private Sub btnEsci_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles btnEsci.Click

        Me.Close()

    End Sub

#End Region

#Region " Selezione Visualizzazione "

    ''' <summary>
    ''' This fires both for the button being unchecked and for the one being checked. The Checked
    ''' test lets only the second refresh the view.
    ''' </summary>
    Private Sub Rb_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles rbAnnule.CheckedChanged, rbGiornaliero.CheckedChanged, rbMensile.CheckedChanged, _
            rbSettimanale.CheckedChanged

        If FlgOnLoad Then Exit Sub

        Dim RbSelect As ComponentFactory.Krypton.Toolkit.KryptonRadioButton

        RbSelect = CType(sender, ComponentFactory.Krypton.Toolkit.KryptonRadioButton)

        If RbSelect.Checked = False Then Exit Sub

        AggiornaVisualizzazione()
        VisualizzaContabilita()

    End Sub


    ''' <summary>
    ''' A new month or year rebuilds the day list first, so MaxDay and the day picker match before
    ''' the bill is recomputed. Resetting the day selection can also raise the day picker's own
    ''' handler.
    ''' </summary>
    Private Sub Cmb_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles cmbMese.SelectedIndexChanged, cmbAnno.SelectedIndexChanged


        If FlgOnLoad Then

            Exit Sub

        Else

            CaricaGiorni()

            VisualizzaContabilita()

        End If


    End Sub


    Private Sub cmbIniDay_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles cmbIniDay.SelectedIndexChanged

        If FlgOnLoad Then

            Exit Sub

        Else

            VisualizzaContabilita()

        End If

    End Sub

    ''' <summary>
    ''' The day list runs from 1 to MaxDay, which is read after FindMaxDay is called with the
    ''' 1-based month and the year, and the first day is selected.
    ''' </summary>
    Private Sub CaricaGiorni()

        ' MaxDay is shared state and is read again later by VisualizzaPeriodo and ScriviBolletta
        ' for the monthly case. For example, February 2020 gives a list from 1 to whatever
        ' FindMaxDay leaves in MaxDay.
        FindMaxDay(cmbMese.SelectedIndex + 1, CInt(cmbAnno.Text))

        cmbIniDay.Items.Clear()

        For i As Integer = 1 To MaxDay

            cmbIniDay.Items.Add(i.ToString)

        Next

        cmbIniDay.SelectedIndex = 0

    End Sub

    Private Sub AggiornaVisualizzazione()

        ' The yearly view hides the month picker, and the day picker shows only for the weekly and
        ' daily views.
        lblMese.Visible = Not rbAnnule.Checked
        cmbMese.Visible = Not rbAnnule.Checked
        lblIniDay.Visible = rbSettimanale.Checked Or rbGiornaliero.Checked
        cmbIniDay.Visible = rbSettimanale.Checked Or rbGiornaliero.Checked

    End Sub

#End Region

#Region " Visualizzazione Contabilita "

    Public Sub VisualizzaContabilita()

        ' Flg is the verdict of CalcolaConsumiFasce on the period. True shows the logo, text and
        ' buttons and writes the bill; false leaves only the period error label visible.
        Dim Flg As Boolean = False

        If cmbAnno.Text = String.Empty Then

            Exit Sub

        ElseIf cmbMese.Text = String.Empty Then

            Exit Sub

        End If

        VisualizzaPeriodo()

        Flg = CalcolaConsumiFasce()

        ' The text is cleared here because ScriviBolletta only appends to it.
        rtbContabilita.Clear()

        lblErrPeriodo.Visible = Not Flg

        PicLogo.Visible = Flg
        rtbContabilita.Visible = Flg
        btnStampa.Visible = Flg
        btnStampa.Enabled = Flg
        btnInviaEmail.Visible = Flg
        btnInviaEmail.Enabled = Flg

        If Flg Then

            ScriviBolletta()

        End If

    End Sub

#End Region

#Region " VisualizzaPeriodo "

    ''' <summary>
    ''' Outside the yearly case, DataIni is the day before the first day shown. Weekly from 10 March
    ''' 2020 gives DataIni 9 March and DataFin 16 March, labelled 10 to 16. Daily 5 May gives 4 to 5
    ''' May, labelled 5 May. Yearly keeps DataIni on 1 January, so the label prints it unchanged.
    ''' </summary>
    Public Sub VisualizzaPeriodo()

        If rbAnnule.Checked Then

            DataIni = New Date(CInt(cmbAnno.Text), 1, 1)
            DataFin = New Date(CInt(cmbAnno.Text), 12, 31)
            Id_Periodo_Sel = PERIODO_SEL.ANNUALE

        ElseIf rbMensile.Checked Then

            DataIni = New Date(CInt(cmbAnno.Text), cmbMese.SelectedIndex + 1, 1)
            DataIni = DataIni.AddDays(-1)
            ' This depends on MaxDay having been computed for this month and year by CaricaGiorni.
            DataFin = New Date(CInt(cmbAnno.Text), cmbMese.SelectedIndex + 1, MaxDay)
            Id_Periodo_Sel = PERIODO_SEL.MENSILE

        ElseIf rbSettimanale.Checked Then

            DataIni = New Date(CInt(cmbAnno.Text), cmbMese.SelectedIndex + 1, CInt(cmbIniDay.Text))
            ' A week starting on 1 January sets DataIni to 31 December of the previous year.
            DataIni = DataIni.AddDays(-1)
            DataFin = DataIni.AddDays(7)
            Id_Periodo_Sel = PERIODO_SEL.SETTIMANALE

        Else

            DataIni = New Date(CInt(cmbAnno.Text), cmbMese.SelectedIndex + 1, CInt(cmbIniDay.Text))
            DataFin = DataIni
            DataIni = DataIni.AddDays(-1)
            Id_Periodo_Sel = PERIODO_SEL.GIORNALIERO

        End If

        If rbGiornaliero.Checked Then

            lblIniDay.Text = ResourcesLang(146)
            Periodo = ResourcesLang(170) & " : " & vbCrLf _
                      & DataFin.ToString("dd / MM / yyyy")

        Else

            lblIniDay.Text = ResourcesLang(145)
            Periodo = ResourcesLang(170) & " : " & vbCrLf _
                      & ResourcesLang(171) & " " & If(rbAnnule.Checked, DataIni, DataIni.AddDays(1)).ToString("dd / MM / yyyy") & " - " _
                      & ResourcesLang(172) & " " & DataFin.ToString("dd / MM / yyyy")

        End If

        lblPeriodo.Text = Periodo


    End Sub

#End Region

#Region " Scrivi Bolletta "

    Public Sub ScriviBolletta()

        ' IntRip is the number of intervals summed: 12 for a year, MaxDay for a month, 7 for a
        ' week and 1 for a day. Each band's Y array is read up to index IntRip, so it needs one
        ' more entry than the interval count.
        Dim IntRip As Integer = 0
        Dim SimValuta As String

        If rbAnnule.Checked Then

            IntRip = 12

        ElseIf rbMensile.Checked Then

            IntRip = MaxDay

        ElseIf rbSettimanale.Checked Then

            IntRip = 7

        Else

            IntRip = 1

        End If


        ' The totals are reset on every call because each band accumulates with +=.
        For i As Integer = 0 To 3

            Consumo_Fascia(i) = 0

        Next

        For i As Integer = 0 To IntRip - 1

            '*** Fascia 1 ***

            CalcolaPuntiGrafico(X_Fascia_1(i), Y_Fascia_1(i), Y_Fascia_1(i + 1))
            ' CalcolaPuntiGrafico leaves its result in the shared PtY, so it must be read right
            ' after each call, before the next band overwrites it.
            Consumo_Fascia(0) += PtY

            '*** Fascia 2 ***

            CalcolaPuntiGrafico(X_Fascia_2(i), Y_Fascia_2(i), Y_Fascia_2(i + 1))
            Consumo_Fascia(1) += PtY

            '*** Fascia 3 ***

            CalcolaPuntiGrafico(X_Fascia_3(i), Y_Fascia_3(i), Y_Fascia_3(i + 1))
            Consumo_Fascia(2) += PtY

            '*** Fascia 4 ***

            CalcolaPuntiGrafico(X_Fascia_4(i), Y_Fascia_4(i), Y_Fascia_4(i + 1))
            Consumo_Fascia(3) += PtY

        Next

        ' The amount is consumption times the band cost, rounded to two decimals: 12.345 kWh at
        ' 0.2 gives 2.469, which becomes 2.47. Math.Round sends exact midpoints to the even digit.
        Importo_Fascia(0) = Math.Round(Consumo_Fascia(0) * My.Settings.Costo_Fascia_1, 2)
        Importo_Fascia(1) = Math.Round(Consumo_Fascia(1) * My.Settings.Costo_Fascia_2, 2)
        Importo_Fascia(2) = Math.Round(Consumo_Fascia(2) * My.Settings.Costo_Fascia_3, 2)
        Importo_Fascia(3) = Math.Round(Consumo_Fascia(3) * My.Settings.Costo_Fascia_4, 2)

        For i As Integer = 0 To 3

            ' The displayed consumption is rounded separately. The amounts above are computed from
            ' the unrounded values.
            Consumo_Double(i) = Math.Round(Consumo_Fascia(i), 2)

        Next

        '*** Utenza ***

        rtbContabilita.Text &= "  " & ResourcesLang(112) & " n." & (Id_Utenza + 1).ToString.PadLeft(3, "0"c) & vbCrLf

        rtbContabilita.Text &= vbCrLf

        '*** Dati Cliente ***

        If Cliente_Utenza(Id_Utenza) > 0 Then

            ' Each label is padded with spaces to 20 characters so the colons line up. The literal
            ' "Email" plus 15 spaces reaches the same width.
            rtbContabilita.Text &= "  " & ResourcesLang(192) & StrDup(20 - ResourcesLang(192).Length, " ") & " : " & _
                                   "  " & RubricaClienti(Cliente_Utenza(Id_Utenza) - 1).Nome & vbCrLf

            rtbContabilita.Text &= "  " & ResourcesLang(193) & StrDup(20 - ResourcesLang(193).Length, " ") & " : " & _
                                   "  " & RubricaClienti(Cliente_Utenza(Id_Utenza) - 1).Cognome & vbCrLf

            rtbContabilita.Text &= "  " & ResourcesLang(202) & StrDup(20 - ResourcesLang(202).Length, " ") & " : " & _
                                   "  " & RubricaClienti(Cliente_Utenza(Id_Utenza) - 1).CodiceFiscale & vbCrLf

            rtbContabilita.Text &= "  " & ResourcesLang(194) & StrDup(20 - ResourcesLang(194).Length, " ") & " : " & _
                                   "  " & RubricaClienti(Cliente_Utenza(Id_Utenza) - 1).Indirizzo & vbCrLf

            rtbContabilita.Text &= "  " & ResourcesLang(195) & StrDup(20 - ResourcesLang(195).Length, " ") & " : " & _
                                   "  " & RubricaClienti(Cliente_Utenza(Id_Utenza) - 1).Citta & vbCrLf

            rtbContabilita.Text &= "  " & ResourcesLang(196) & StrDup(20 - ResourcesLang(196).Length, " ") & " : " & _
                                   "  " & RubricaClienti(Cliente_Utenza(Id_Utenza) - 1).Telefono & vbCrLf

            rtbContabilita.Text &= "  Email" & StrDup(15, " ") & " : " & _
                                   "  " & RubricaClienti(Cliente_Utenza(Id_Utenza) - 1).Email & vbCrLf

        End If

        rtbContabilita.Text &= vbCrLf

        rtbContabilita.Text &= "  " & ResourcesLang(170) & " : " & vbCrLf

        If rbAnnule.Checked Then

            rtbContabilita.Text &= "     " & ResourcesLang(149) & " " & cmbAnno.Text & vbCrLf & vbCrLf

        ElseIf rbMensile.Checked Then

            rtbContabilita.Text &= "     " & cmbMese.Text & " " & cmbAnno.Text & vbCrLf & vbCrLf

        Else

            ' DataIni is rebuilt as the selected day itself, not the day before, and overwrites
            ' the value from VisualizzaPeriodo after the totals were computed: the week ends six
            ' days later.
            DataIni = New Date(CInt(cmbAnno.Text), cmbMese.SelectedIndex + 1, CInt(cmbIniDay.Text))
            DataFin = DataIni.AddDays(6)

            If rbSettimanale.Checked Then

                rtbContabilita.Text &= "     " & ResourcesLang(171) & " " & DataIni.ToString("dd / MM / yyy") & " - " _
                                    & ResourcesLang(172) & " " & DataFin.ToString("dd / MM / yyy") & vbCrLf & vbCrLf

            Else

                rtbContabilita.Text &= "     " & ResourcesLang(146) & " " & DataIni.ToString("dd / MM / yyy") & vbCrLf & vbCrLf

            End If

        End If

        rtbContabilita.Text &= vbCrLf

        ' Valute is indexed by the saved setting. An index past the end falls back to the resource
        ' text.
        If My.Settings.Valuta <= Valute.Count - 1 Then

            SimValuta = Valute(My.Settings.Valuta)

        Else

            SimValuta = ResourcesLang(169)

        End If


        ' The total is the sum of the already-rounded band amounts, so it always equals the sum of
        ' the printed lines.
        Importo_Totale = 0

        For i As Integer = 0 To 3

            Importo_Totale += Importo_Fascia(i)

        Next

        ' The dot leader pads the line toward LEN_LINE_PAGE, removing the label, symbol and amount
        ' lengths plus one. For example, a 6-character label, a 1-character symbol and "12.50"
        ' leave LEN_LINE_PAGE minus 13 dots.
        rtbContabilita.Text &= "  " & ResourcesLang(168) & " : " & _
                                StrDup(LEN_LINE_PAGE - ResourcesLang(168).Length - SimValuta.Length - Importo_Totale.ToString("0.00").Length - 1, "."c) & _
                                " " & Importo_Totale.ToString("0.00") & " " & SimValuta & vbCrLf

        rtbContabilita.Text &= vbCrLf & vbCrLf

        rtbContabilita.Text &= "  " & StrDup(98, "-"c) & vbCrLf

        rtbContabilita.Text &= "  " & ResourcesLang(166) & " : " & vbCrLf

        rtbContabilita.Text &= vbCrLf


        For i As Integer = 0 To 3

            rtbContabilita.Text &= "  ** " & ResourcesLang(147) & " " & (i + 1).ToString & " **" & vbCrLf

            ' The 4 subtracted here accounts for the " kWh" suffix, which takes the place of the
            ' currency symbol.
            rtbContabilita.Text &= "  " & ResourcesLang(104) & " : " & _
                                   StrDup(LEN_LINE_PAGE - ResourcesLang(104).Length - Consumo_Double(i).ToString("0.00").Length - 4, "."c) & _
                                   " " & Consumo_Double(i).ToString("0.00") & " kWh" & vbCrLf

            rtbContabilita.Text &= "  " & ResourcesLang(175) & " : " & _
                                   StrDup(LEN_LINE_PAGE - ResourcesLang(175).Length - SimValuta.Length - Importo_Fascia(i).ToString("0.00").Length - 1, "."c) & _
                                   " " & Importo_Fascia(i).ToString("0.00") & " " & SimValuta & vbCrLf

            rtbContabilita.Text &= vbCrLf


        Next

        rtbContabilita.Text &= "  " & StrDup(98, "-"c) & vbCrLf & vbCrLf & vbCrLf


        ' The footer places the date caption at the left and the signature caption at the right.
        ' The line below them holds today's date and a dotted signature line.
        rtbContabilita.Text &= "       Data" & StrDup(73, " "c) & ResourcesLang(174) & vbCrLf

        rtbContabilita.Text &= vbCrLf

        rtbContabilita.Text &= "  " & Date.Today.ToString("dd / MM / yyyy") & StrDup(63, " "c) & "..................." & vbCrLf


    End Sub


#End Region

End Class
