Public Class frmAreaRiservata

#Region "Init"
    Public Sub New()
        InitializeComponent()
    End Sub


    ''' <summary>
    ''' FlgOnLoad stops every handler from redrawing while the combos and defaults are being set.
    ''' Only the final VisualizzaGrafici draws.
    ''' </summary>
    Private Sub frmAreaRiservata_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Inizializzo il flag on load
        FlgOnLoad = True

        ' Imposto l'icona della maschera
        Me.Icon = My.Resources.VALNOTRA
        ' Carica le risorse
        AggiornaTestiAreaRiservata()
        ' Carico combo box anni
        cmbAnno.Items.Clear()
        ' The year list starts at 2017, so index 0 selects 2017.
        For Anno As Integer = 2017 To 2099 Step 1
            cmbAnno.Items.Add(Anno.ToString())
        Next
        cmbAnno.SelectedIndex = 0
        ' Carico combo box mesi
        cmbMese.Items.Clear()
        For Mese As Integer = 0 To 11 Step 1
            ' The month names must be at ResourcesLang 151 to 162 in calendar order. SelectedIndex
            ' + 1 is used as the month number.
            cmbMese.Items.Add(ResourcesLang(151 + Mese))
        Next
        cmbMese.SelectedIndex = 0    ' Seleziono il primo mese di default

        ' Carica i giorni del mese
        CaricaGiorni()
        ' Aggiorna la visualizzazione del form
        AggiornaVisualizzazione()
        ' Visualizza i grafici
        VisualizzaGrafici()
        ' Resetto il flag on load
        FlgOnLoad = False

    End Sub

    Private Sub frmAreaRiservata_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' The form receives these keys before the focused control because KeyPreview is set in the
        ' designer.
        Select Case e.KeyCode
            Case Keys.F1    ' Bottone Aggiorna
                btnAggiorna_Click(sender, e)
            Case Keys.F4    ' Bottone Esci
                btnEsci_Click(sender, e)
            Case Else       ' Qualsiasi altro tasto
                Exit Sub
        End Select
    End Sub

    Private Sub AggiornaTestiAreaRiservata()
        ' Aggiorna i testi della pagina
        Me.Text = ResourcesLang(99)
        lblTitolo.Text = ResourcesLang(99)
        btnEsci.Text = ResourcesLang(15)
        lblFascia1.Text = ResourcesLang(147) & " 1 :"
        lblFascia2.Text = ResourcesLang(147) & " 2 :"
        lblFascia3.Text = ResourcesLang(147) & " 3 :"
        lblFascia4.Text = ResourcesLang(147) & " 4 :"
        rbFascia1.Text = ResourcesLang(147) & " 1 :"
        rbFascia2.Text = ResourcesLang(147) & " 2 :"
        rbFascia3.Text = ResourcesLang(147) & " 3 :"
        rbFascia4.Text = ResourcesLang(147) & " 4 :"
        rbTotale.Text = ResourcesLang(205)
        GroupBoxConsumiFasce.Text = ResourcesLang(179)
        GroupBoxView.Text = ResourcesLang(141)
        rbAnnule.Text = ResourcesLang(142)
        rbMensile.Text = ResourcesLang(143)
        rbSettimanale.Text = ResourcesLang(144)
        rbGiornaliero.Text = ResourcesLang(148)
        lblAnno.Text = ResourcesLang(149)
        lblMese.Text = ResourcesLang(150)
        lblUtenzaSelezionata.Text = ResourcesLang(204)
        lblRicavoFascia1.Text = ResourcesLang(218)
        lblRicavoFascia2.Text = ResourcesLang(218)
        lblRicavoFascia3.Text = ResourcesLang(218)
        lblRicavoFascia4.Text = ResourcesLang(218)
        btnAggiorna.Text = ResourcesLang(115) & " [ F1 ]"
        btnEsci.Text = ResourcesLang(15) & " [ F4 ]"
        Dim Valuta As String
        ' My.Settings.Valuta is used as an index into Valute. Values past the end fall back to
        ' ResourcesLang(169).
        If My.Settings.Valuta <= Valute.Count - 1 Then
            Valuta = Valute(My.Settings.Valuta)
        Else
            Valuta = ResourcesLang(169)
        End If
        lblValuta1.Text = Valuta
        lblValuta2.Text = Valuta
        lblValuta3.Text = Valuta
        lblValuta4.Text = Valuta
    End Sub

#End Region

#Region "Events"

    Private Sub btnAggiorna_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAggiorna.Click
        ' Visualizzo i grafici del grafico
        VisualizzaGrafici()
    End Sub

    Private Sub btnEsci_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEsci.Click
        Me.Close()
    End Sub

    Private Sub Rb_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbAnnule.CheckedChanged, rbGiornaliero.CheckedChanged, rbMensile.CheckedChanged, rbSettimanale.CheckedChanged
        ' Verifica se il form è in formazione
        If FlgOnLoad = True Then
            Exit Sub
        End If
        Dim rb As ComponentFactory.Krypton.Toolkit.KryptonRadioButton
        rb = CType(sender, ComponentFactory.Krypton.Toolkit.KryptonRadioButton)
        ' CheckedChanged also fires on the button being unchecked, so this check keeps it to one
        ' redraw per switch.
        If rb.Checked = False Then
            ' Se il radio button non è settato, non esegue nessuna funzione
            Exit Sub
        End If
        ' Aggiorna la visualizzazione del form
        AggiornaVisualizzazione()
        ' Visualizza i grafici
        VisualizzaGrafici()
    End Sub

    Private Sub Fascia_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbTotale.CheckedChanged, rbFascia4.CheckedChanged, rbFascia3.CheckedChanged, rbFascia2.CheckedChanged, rbFascia1.CheckedChanged
        ' Verifica se il form è in formazione
        If FlgOnLoad = True Then
            Exit Sub
        End If
        Dim rb As ComponentFactory.Krypton.Toolkit.KryptonRadioButton
        rb = CType(sender, ComponentFactory.Krypton.Toolkit.KryptonRadioButton)
        ' This handles the unchecked band button the same way, with one redraw per switch.
        If rb.Checked = False Then
            ' Se il radio button non è settato, non esegue nessuna funzione
            Exit Sub
        End If
        ' Visualizza i grafici
        VisualizzaGrafici()
    End Sub

    Private Sub Cmb_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbAnno.SelectedIndexChanged, cmbMese.SelectedIndexChanged
        ' Verifica se il form è in formazione
        If FlgOnLoad = True Then
            Exit Sub
        End If
        ' Ricarica il numero massimo di giorni del mese
        CaricaGiorni()
        ' Visualizza i grafici
        VisualizzaGrafici()
    End Sub

    Private Sub cmbIniDay_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbIniDay.SelectedIndexChanged
        ' Verifica se il form è in formazione
        If FlgOnLoad = True Then
            Exit Sub
        End If
        ' Visualizza i grafici
        VisualizzaGrafici()
    End Sub

#End Region

#Region "Functions"

    Private Sub CaricaGiorni()
        ' Trova il numero massimo di giorni del mese
        FindMaxDay(cmbMese.SelectedIndex + 1, CInt(cmbAnno.Text))
        cmbIniDay.Items.Clear()
        ' MaxDay is read only after FindMaxDay has run for the selected month. It must be at least
        ' 1, or the list stays empty.
        For Day As Integer = 1 To MaxDay Step 1
            cmbIniDay.Items.Add(Day.ToString)
        Next
        ' Setting the index raises cmbIniDay_SelectedIndexChanged, which redraws the chart once
        ' loading is over.
        cmbIniDay.SelectedIndex = 0    ' Seleziono il giorno 1 di default
    End Sub

    Private Sub AggiornaVisualizzazione()

        lblMese.Visible = Not rbAnnule.Checked
        cmbMese.Visible = Not rbAnnule.Checked

        lblIniDay.Visible = rbSettimanale.Checked Or rbGiornaliero.Checked
        cmbIniDay.Visible = rbSettimanale.Checked Or rbGiornaliero.Checked

    End Sub

    Public Sub VisualizzaGrafici()
        Dim FlgCalcolo As Boolean = False
        ' An empty year or month makes the date strings in VisualizzaPeriodo impossible to build.
        If cmbAnno.Text = String.Empty Then
            ' Se non è selezionato l'anno, non esegue nessuna funzione
            Exit Sub
        End If
        If cmbMese.Text = String.Empty Then
            ' Se non è selezionato il mese, non esegue nessuna funzione
            Exit Sub
        End If
        ' Visualizza il periodo che si sta visualizzando
        VisualizzaPeriodo()
        ' Calcola i consumi delle diverse fasce
        FlgCalcolo = CalcolaConsumiFasce()
        ' Disegna il grafico degli storici delle uscite
        DisegnaGrafico(FlgCalcolo)
        ' The chart is hidden when CalcolaConsumiFasce reports no calculation.
        GraficoAreaRiservata.Visible = FlgCalcolo
    End Sub

    Public Sub VisualizzaPeriodo()
        ' Visualizza il periodo che si sta visualizzando
        If rbAnnule.Checked = True Then                 '   Annule
            DataIni = New Date(CInt(cmbAnno.Text), 1, 1)
            DataFin = New Date(CInt(cmbAnno.Text), 12, 31)
            Id_Periodo_Sel = PERIODO_SEL.ANNUALE
        ElseIf rbMensile.Checked = True Then            '   Mensile
            DataIni = New Date(CInt(cmbAnno.Text), cmbMese.SelectedIndex + 1, 1)
            ' DataIni becomes the last day of the previous month, and DataFin the month's last day
            ' taken from MaxDay.
            DataIni = DataIni.AddDays(-1)
            ' MaxDay is the value left by the last CaricaGiorni call, so the month combo and
            ' MaxDay must stay in step.
            DataFin = New Date(CInt(cmbAnno.Text), cmbMese.SelectedIndex + 1, MaxDay)
            Id_Periodo_Sel = PERIODO_SEL.MENSILE
        ElseIf rbSettimanale.Checked = True Then        '   Settimanale
            DataIni = New Date(CInt(cmbAnno.Text), cmbMese.SelectedIndex + 1, CInt(cmbIniDay.Text))
            ' DataIni is moved to the day before the start, and the period text adds one day back.
            ' Start 10 gives DataIni 9 and DataFin 16, shown as 10 to 16, seven days.
            DataIni = DataIni.AddDays(-1)
            DataFin = DataIni.AddDays(7)
            Id_Periodo_Sel = PERIODO_SEL.SETTIMANALE
        Else                                            '   Giornaliero
            DataIni = New Date(CInt(cmbAnno.Text), cmbMese.SelectedIndex + 1, CInt(cmbIniDay.Text))
            DataFin = DataIni
            ' DataFin is the chosen day and DataIni the day before it.
            DataIni = DataIni.AddDays(-1)
            Id_Periodo_Sel = PERIODO_SEL.GIORNALIERO
        End If

        If rbGiornaliero.Checked = True Then
            lblIniDay.Text = ResourcesLang(146)
            Periodo = ResourcesLang(170) & " : " & vbCrLf & DataFin.ToString("dd / MM / yyyy")
        Else
            lblIniDay.Text = ResourcesLang(145)
            ' The year's DataIni is its first day; the other periods keep the day before it.
            Periodo = ResourcesLang(170) & " : " & vbCrLf & ResourcesLang(171) & " " & If(rbAnnule.Checked, DataIni, DataIni.AddDays(1)).ToString("dd / MM / yyyy") _
                      & " - " & ResourcesLang(172) & " " & DataFin.ToString("dd / MM / yyyy")
        End If
        lblPeriodo.Text = Periodo
    End Sub

    Public Sub DisegnaGrafico(ByVal FlgCalcolo As Boolean)
        ' Pulisce il grafico
        GraficoAreaRiservata.Series(0).Points.Clear()

        ' Mostra le etichette come numeri se grafico mensile
        GraficoAreaRiservata.Series(0).IsValueShownAsLabel = Not rbMensile.Checked    ' False nel caso mensile

        ' Angolo di visualizzazione delle etichette dell'asse X
        GraficoAreaRiservata.ChartAreas(0).AxisX.LabelStyle.Angle = -45

        ' Formato delle etichette dell'asse Y
        GraficoAreaRiservata.ChartAreas(0).AxisY.LabelStyle.Format = "{0} kWh"

        ' When nothing was calculated, the totals and amount labels keep their previous values.
        ' The caller then hides the chart.
        If FlgCalcolo = False Then
            ' Se non è selezionato un nuovo calcolo, non viene riscaricato il grafico
            Exit Sub
        End If

        Dim NPeriodi As Integer = 0
        Dim LP(0) As String

        If rbAnnule.Checked = True Then                           '  Annule
            ' 12 mensilità
            NPeriodi = 12
            ReDim Preserve LP(11)
            For i As Integer = 1 To 12 Step 1
                ' Month labels use the same resource indices as cmbMese at load, from 151 to 162.
                LP(i - 1) = ResourcesLang(150 + i)
            Next
        ElseIf rbMensile.Checked = True Then                       '  Mensile
            ' Giorni del mese corrente
            NPeriodi = MaxDay
            ' The mensile chart needs MaxDay to be at least 1 for this ReDim.
            ReDim Preserve LP(MaxDay - 1)
            For i As Integer = 1 To MaxDay Step 1
                LP(i - 1) = i.ToString().PadLeft(2, "0"c)
            Next
        ElseIf rbSettimanale.Checked = True Then                 '  Settimanale
            ' 7 giorni della settimana
            NPeriodi = 7
            ReDim Preserve LP(6)
            For i As Integer = 1 To 7 Step 1
                ' These labels are the DayOfWeek enum names and are not taken from ResourcesLang.
                LP(i - 1) = DataIni.AddDays(i).DayOfWeek.ToString("g")
            Next
        Else                                                       '  Giornaliero
            ' Un solo giorno
            NPeriodi = 1
            ReDim Preserve LP(NPeriodi - 1)
            For i As Integer = 1 To NPeriodi Step 1
                LP(i - 1) = DataFin.ToString("dd / MM / yyyy")
            Next
        End If
        ' Tipo di grafico
        If rbGiornaliero.Checked = True Then
            ' The giornaliero view has a single point, so it is drawn as a column.
            GraficoAreaRiservata.Series(0).ChartType = DataVisualization.Charting.SeriesChartType.Column
        Else
            GraficoAreaRiservata.Series(0).ChartType = DataVisualization.Charting.SeriesChartType.Area
        End If

        ' Inizializza le variabili
        For i As Integer = 0 To 3 Step 1
            Consumo_Fascia(i) = 0
        Next

        '' Ciclo di acquisizione dei consumi
        For Periodo As Integer = 0 To NPeriodi - 1 Step 1

            ' Calcolo dei consumi di ciascuna fascia
            CalcolaPuntiGrafico(X_Fascia_1(Periodo), Y_Fascia_1(Periodo), Y_Fascia_1(Periodo + 1))
            ' PtY holds the result of the band 1 call just above, so each call must stay right
            ' before its read. All four bands are totalled here whatever band is charted.
            Consumo_Fascia(0) += PtY
            CalcolaPuntiGrafico(X_Fascia_2(Periodo), Y_Fascia_2(Periodo), Y_Fascia_2(Periodo + 1))
            Consumo_Fascia(1) += PtY
            CalcolaPuntiGrafico(X_Fascia_3(Periodo), Y_Fascia_3(Periodo), Y_Fascia_3(Periodo + 1))
            Consumo_Fascia(2) += PtY
            CalcolaPuntiGrafico(X_Fascia_4(Periodo), Y_Fascia_4(Periodo), Y_Fascia_4(Periodo + 1))
            Consumo_Fascia(3) += PtY

            If rbFascia1.Checked = True Then
                ' Seleziono la fascia 1
                GraficoAreaRiservata.Titles(0).Text = ResourcesLang(147) & " 1"
                CalcolaPuntiGrafico(X_Fascia_1(Periodo), Y_Fascia_1(Periodo), Y_Fascia_1(Periodo + 1))
            ElseIf rbFascia2.Checked = True Then
                ' Seleziono la fascia 2
                GraficoAreaRiservata.Titles(0).Text = ResourcesLang(147) & " 2"
                CalcolaPuntiGrafico(X_Fascia_2(Periodo), Y_Fascia_2(Periodo), Y_Fascia_2(Periodo + 1))
            ElseIf rbFascia3.Checked = True Then
                ' Seleziono la fascia 3
                GraficoAreaRiservata.Titles(0).Text = ResourcesLang(147) & " 3"
                CalcolaPuntiGrafico(X_Fascia_3(Periodo), Y_Fascia_3(Periodo), Y_Fascia_3(Periodo + 1))
            ElseIf rbFascia4.Checked = True Then
                ' Seleziono la fascia 4
                GraficoAreaRiservata.Titles(0).Text = ResourcesLang(147) & " 4"
                CalcolaPuntiGrafico(X_Fascia_4(Periodo), Y_Fascia_4(Periodo), Y_Fascia_4(Periodo + 1))
            Else
                ' Seleziono tutte e 4 le fascie
                GraficoAreaRiservata.Titles(0).Text = ResourcesLang(205)
                Dim Punty As Double = 0
                For i As Integer = 0 To 3 Step 1
                    If i = 0 Then
                        CalcolaPuntiGrafico(X_Fascia_1(Periodo), Y_Fascia_1(Periodo), Y_Fascia_1(Periodo + 1))
                    ElseIf i = 1 Then
                        CalcolaPuntiGrafico(X_Fascia_2(Periodo), Y_Fascia_2(Periodo), Y_Fascia_2(Periodo + 1))
                    ElseIf i = 2 Then
                        CalcolaPuntiGrafico(X_Fascia_3(Periodo), Y_Fascia_3(Periodo), Y_Fascia_3(Periodo + 1))
                    Else
                        CalcolaPuntiGrafico(X_Fascia_4(Periodo), Y_Fascia_4(Periodo), Y_Fascia_4(Periodo + 1))
                    End If
                    Punty += PtY
                Next
                ' The summed value goes back into PtY so that the AddXY below plots the total of
                ' the four bands.
                PtY = Punty
            End If
            ' PtX and PtY come from the last CalcolaPuntiGrafico call in this pass. That is the
            ' chosen band, or for Totale PtX from band 4 with PtY replaced by the sum.
            GraficoAreaRiservata.Series(0).Points.AddXY(PtX, PtY)
            ' Points were cleared at the start, so point index Periodo matches LP(Periodo). LP
            ' must hold NPeriodi labels.
            GraficoAreaRiservata.Series(0).Points(Periodo).AxisLabel = LP(Periodo)

        Next

        ' Calcolo gli importi
        Importo_Fascia(0) = Math.Round(Consumo_Fascia(0) * My.Settings.Costo_Fascia_1, 2)
        ' Amounts use the unrounded consumption, so they can differ slightly from the rounded kWh
        ' shown times the cost. Math.Round rounds half to even, so 0.125 becomes 0.12.
        Importo_Fascia(1) = Math.Round(Consumo_Fascia(1) * My.Settings.Costo_Fascia_2, 2)
        Importo_Fascia(2) = Math.Round(Consumo_Fascia(2) * My.Settings.Costo_Fascia_3, 2)
        Importo_Fascia(3) = Math.Round(Consumo_Fascia(3) * My.Settings.Costo_Fascia_4, 2)

        ' Arrotondamento dei consumi delle fasce
        For fascia As Integer = 0 To 3 Step 1
            Consumo_Double(fascia) = Math.Round(Consumo_Fascia(fascia), 2)
        Next
        ' ToString here uses the current culture with no fixed decimals, while amounts always show
        ' two. For example 3.5 shows as "3.5" but an amount shows as "3.50".
        lblConsumoFascia1.Text = Consumo_Double(0).ToString
        lblConsumoFascia2.Text = Consumo_Double(1).ToString
        lblConsumoFascia3.Text = Consumo_Double(2).ToString
        lblConsumoFascia4.Text = Consumo_Double(3).ToString
        lblRicavoFascia1.Text = Importo_Fascia(0).ToString("0.00")
        lblRicavoFascia2.Text = Importo_Fascia(1).ToString("0.00")
        lblRicavoFascia3.Text = Importo_Fascia(2).ToString("0.00")
        lblRicavoFascia4.Text = Importo_Fascia(3).ToString("0.00")

    End Sub

#End Region

End Class
