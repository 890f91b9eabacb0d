Imports ComponentFactory.Krypton.Toolkit

Public Class frmStatisticheApprov
    ''' <summary>
    ''' Formilario Statistiche di Approvvigionamento
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub frmStatisticheApprov_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The flag stays set while the combos are filled and selected, so their change handlers
        ' don't reload the days or redraw the charts part-way through loading.
        FlgOnLoad = True
        Me.Icon = My.Resources.VALNOTRA

        ' Aggiorna i testi della form
        Call AggiornaTestiStatisticheApprov()

        ' Carica la combobox degli anni
        cmbAnno.Items.Clear()
        Dim i As Integer
        ' Index 0 is 2017, which is the year selected at load.
        For i = 2017 To 2099
            cmbAnno.Items.Add(i.ToString())
        Next
        cmbAnno.SelectedIndex = 0

        ' Carica la combobox dei mesi
        cmbMese.Items.Clear()
        Dim n As Integer
        For n = 0 To 11 Step 1
            ' Resource indices 151..162 hold the twelve month names in order.
            cmbMese.Items.Add(ResourcesLang(151 + n))
        Next
        cmbMese.SelectedIndex = 0

        ' Carica la combobox dei giorni
        Call CaricaGiorni()

        ' Aggiorna la form in base alla selezione
        Call AggiornaVisualizzazione()

        ' Disegna il grafico
        Call VisualizzaGrafici()

        ' Once the flag is cleared, user changes to the radios and combos redraw the charts.
        FlgOnLoad = False
    End Sub

    ''' <summary>
    ''' Evento : Keypreview
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub frmStatisticheApprov_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Select (e.KeyCode)
            ' These keys work with focus on any control because KeyPreview is set on the form.
            Case Keys.F1
                Call btnAggiorna_Click(sender, e)
            Case Keys.F4
                Call btnEsci_Click(sender, e)
        End Select
    End Sub

    ''' <summary>
    ''' Aggiorna i testi della form
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub AggiornaTestiStatisticheApprov()
        Me.Text = ResourcesLang(114)
        lblTitolo.Text = ResourcesLang(114)

        GroupBoxView.Text = ResourcesLang(141)
        rbAnnule.Text = ResourcesLang(142)
        rbMensile.Text = ResourcesLang(143)
        rbSettimanale.Text = ResourcesLang(144)
        rbGiornaliero.Text = ResourcesLang(148)
        lblAnno.Text = ResourcesLang(149)
        lblMese.Text = ResourcesLang(150)
        ' Id_Utenza is zero-based, so the shown number adds 1 and pads to three digits. Id_Utenza
        ' 4 shows "n.005".
        Dim strTitolo As String = ResourcesLang(112) & " n." & (Id_Utenza + 1).ToString().PadLeft(3, "0"c)
        ' Cliente_Utenza holds a 1-based index into RubricaClienti, with 0 for no client. This is
        ' why the lookups below subtract 1.
        If Cliente_Utenza(Id_Utenza) > 0 Then
            strTitolo = strTitolo & " : " & RubricaClienti(Cliente_Utenza(Id_Utenza) - 1).Cognome & " " & RubricaClienti(Cliente_Utenza(Id_Utenza) - 1).Nome & " - " & RubricaClienti(Cliente_Utenza(Id_Utenza) - 1).CodiceFiscale
        Else
            strTitolo = strTitolo & " : " & ResourcesLang(203)
        End If
        lblUtenzaSelezionata.Text = strTitolo
        lblErrPeriodo.Text = ResourcesLang(163)
        btnAggiorna.Text = ResourcesLang(115) & " [ F1 ]"
        btnEsci.Text = ResourcesLang(15) & " [ F4 ]"

        ' Titles(0) is TitleDx and Titles(1) is TitleSx, by the order they are added in
        ' InitializeComponent. Band 1 labels the same Dx area that DisegnaGrafico fills from
        ' Fascia_1 through Series(1).
        GraficoEnergia_A.Titles(1).Text = ResourcesLang(147) & " 2"
        GraficoEnergia_A.Titles(0).Text = ResourcesLang(147) & " 1"
        GraficoEnergia_B.Titles(1).Text = ResourcesLang(147) & " 4"
        GraficoEnergia_B.Titles(0).Text = ResourcesLang(147) & " 3"
    End Sub

    ''' <summary>
    ''' Evento : Click sul bottone Aggiorna
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnAggiorna_Click(sender As Object, e As EventArgs) Handles btnAggiorna.Click
        Call VisualizzaGrafici()
    End Sub

    ''' <summary>
    ''' Evento : Click sul bottone Esci
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnEsci_Click(sender As Object, e As EventArgs) Handles btnEsci.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Evento : Click sulle varie scelte del periodo
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Rb_CheckedChanged(sender As Object, e As EventArgs) Handles rbAnnule.CheckedChanged, rbMensile.CheckedChanged, rbSettimanale.CheckedChanged, rbGiornaliero.CheckedChanged
        If FlgOnLoad Then Exit Sub
        Dim radio As KryptonRadioButton = DirectCast(sender, KryptonRadioButton)
        ' Se il radio non è selezionato non fa nulla
        If Not radio.Checked Then Exit Sub
        Call AggiornaVisualizzazione()
        Call VisualizzaGrafici()
    End Sub

    ''' <summary>
    ''' Evento : Combobox cambiata
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Cmb_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbAnno.SelectedIndexChanged, cmbMese.SelectedIndexChanged
        If FlgOnLoad Then Exit Sub
        Call CaricaGiorni()
        Call VisualizzaGrafici()
    End Sub

    ''' <summary>
    ''' Evento : Combobox cambiata
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub cmbIniDay_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbIniDay.SelectedIndexChanged
        If FlgOnLoad Then Exit Sub
        Call VisualizzaGrafici()
    End Sub

    ''' <summary>
    ''' Carica la combobox dei giorni
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub CaricaGiorni()
        ' The month is passed 1-based. The day list below is sized by MaxDay.
        FindMaxDay(cmbMese.SelectedIndex + 1, CInt(cmbAnno.Text))

        ' Carica la combobox dei giorni
        cmbIniDay.Items.Clear()
        Dim n As Integer
        For n = 1 To MaxDay Step 1
            cmbIniDay.Items.Add(n.ToString())
        Next
        ' Outside of loading this fires cmbIniDay_SelectedIndexChanged, which redraws the charts.
        cmbIniDay.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Aggiorna la form in base alla selezione
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub AggiornaVisualizzazione()
        lblMese.Visible = Not rbAnnule.Checked
        cmbMese.Visible = Not rbAnnule.Checked
        lblIniDay.Visible = rbSettimanale.Checked Or rbGiornaliero.Checked
        cmbIniDay.Visible = rbSettimanale.Checked Or rbGiornaliero.Checked

    End Sub

    ''' <summary>
    ''' Visualizza Grafici nella form
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub VisualizzaGrafici()
        Dim FlgCalcolo As Boolean = False
        If cmbAnno.Text <> String.Empty Then
            ' The month combo is checked even in yearly mode. It is hidden there but keeps the
            ' selection set at load.
            If cmbMese.Text <> String.Empty Then
                Call VisualizzaPeriodo()
                FlgCalcolo = CalcolaConsumiFasce()
                Call DisegnaGrafico(FlgCalcolo)
                ' A True result from CalcolaConsumiFasce means the period can be shown, so the
                ' charts appear and the notice hides. False does the opposite.
                lblErrPeriodo.Visible = Not FlgCalcolo
                GraficoEnergia_A.Visible = FlgCalcolo
                GraficoEnergia_B.Visible = FlgCalcolo
            End If
        End If
    End Sub

    ''' <summary>
    ''' Visualizza Periodo
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub VisualizzaPeriodo()
        If rbAnnule.Checked Then
            ' Dal 1° Gennaio al 31 Dicembre
            DataIni = New Date(CInt(cmbAnno.Text), 1, 1)
            DataFin = New Date(CInt(cmbAnno.Text), 12, 31)
            ' Id_Periodo_Sel is 0 for a year, 1 for a month, 2 for a week and 3 for a day.
            Id_Periodo_Sel = PERIODO_SEL.ANNUALE
        ElseIf rbMensile.Checked Then
            ' Dal primo giorno del mese al giorno finale dello stesso mese
            ' NB : Si Disegna a partire dal giorno 2
            DataIni = New Date(CInt(cmbAnno.Text), cmbMese.SelectedIndex + 1, 1)
            ' Porta l'inizio all'ultimo giorno del mese precedetne 
            DataIni = DataIni.AddDays(-1)
            ' The end day is MaxDay from the last CaricaGiorni call. For example, March 2021 gives
            ' DataIni 28/02/2021 and DataFin 31/03/2021.
            DataFin = New Date(CInt(cmbAnno.Text), cmbMese.SelectedIndex + 1, MaxDay)
            Id_Periodo_Sel = PERIODO_SEL.MENSILE
        ElseIf rbSettimanale.Checked Then
            DataIni = New Date(CInt(cmbAnno.Text), cmbMese.SelectedIndex + 1, CInt(cmbIniDay.Text))
            ' Porta l'inizio ad un giorno precedente
            DataIni = DataIni.AddDays(-1)
            ' DataIni is already one day before the start, so adding 7 covers 7 days inclusive.
            ' Start 10/03 gives DataIni 09/03, DataFin 16/03, and a shown range of 10/03–16/03.
            DataFin = DataIni.AddDays(7)
            Id_Periodo_Sel = PERIODO_SEL.SETTIMANALE
        Else
            ' Un giorno preciso
            DataIni = New Date(CInt(cmbAnno.Text), cmbMese.SelectedIndex + 1, CInt(cmbIniDay.Text))
            ' DataFin is the chosen day and DataIni becomes the day before it.
            DataFin = DataIni
            ' Porta l'inizio ad un giorno precedente
            DataIni = DataIni.AddDays(-1)
            Id_Periodo_Sel = PERIODO_SEL.GIORNALIERO
        End If
        ' Label per gli errori
        If rbGiornaliero.Checked Then
            lblIniDay.Text = ResourcesLang(146)
            Periodo = ResourcesLang(170) + " : " & vbCrLf & DataFin.ToString("dd / MM / yyyy")
        Else
            lblIniDay.Text = ResourcesLang(145)
            ' AddDays(1) shows the first day of the range rather than the shifted DataIni; the
            ' year's DataIni is its first day already.
            Periodo = ResourcesLang(170) + " : " & vbCrLf & ResourcesLang(171) & " " & If(rbAnnule.Checked, DataIni, DataIni.AddDays(1)).ToString("dd / MM / yyyy") &
                " - " & ResourcesLang(172) & " " & DataFin.ToString("dd / MM / yyyy")
        End If
        lblPeriodo.Text = Periodo
    End Sub

    ''' <summary>
    ''' Disegna il grafico
    ''' </summary>
    ''' <param name="FlgCalcolo"></param>
    ''' <remarks></remarks>
    Public Sub DisegnaGrafico(ByVal FlgCalcolo As Boolean)
        ' Points are cleared before the early exit, so an unavailable period leaves no stale data.
        GraficoEnergia_A.Series(1).Points.Clear()
        GraficoEnergia_A.Series(0).Points.Clear()
        GraficoEnergia_B.Series(1).Points.Clear()
        GraficoEnergia_B.Series(0).Points.Clear()

        ' Value labels are hidden in monthly mode, which has up to 31 points per series.
        GraficoEnergia_A.Series(1).IsValueShownAsLabel = Not rbMensile.Checked
        GraficoEnergia_A.Series(0).IsValueShownAsLabel = Not rbMensile.Checked
        GraficoEnergia_B.Series(1).IsValueShownAsLabel = Not rbMensile.Checked
        GraficoEnergia_B.Series(0).IsValueShownAsLabel = Not rbMensile.Checked

        GraficoEnergia_A.ChartAreas(1).AxisX.LabelStyle.Angle = -45
        GraficoEnergia_A.ChartAreas(0).AxisX.LabelStyle.Angle = -45
        GraficoEnergia_B.ChartAreas(1).AxisX.LabelStyle.Angle = -45
        GraficoEnergia_B.ChartAreas(0).AxisX.LabelStyle.Angle = -45

        GraficoEnergia_A.ChartAreas(1).AxisY.LabelStyle.Format = "{0.0} kWh"
        GraficoEnergia_A.ChartAreas(0).AxisY.LabelStyle.Format = "{0.0} kWh"
        GraficoEnergia_B.ChartAreas(1).AxisY.LabelStyle.Format = "{0.0} kWh"
        GraficoEnergia_B.ChartAreas(0).AxisY.LabelStyle.Format = "{0.0} kWh"

        ' Esce se il calcolo non si svolge nel periodo matematicamente corretto
        If Not FlgCalcolo Then Exit Sub

        Dim NumGiorni As Integer = 0
        Dim Giorni(0) As String
        If rbAnnule.Checked Then
            NumGiorni = 12
            Array.Resize(Giorni, 12)
            For n = 1 To 12 Step 1
                ' These are the same resource indices 151..162 that fill the month combo.
                Giorni(n - 1) = ResourcesLang(150 + n)
            Next
        ElseIf rbMensile.Checked Then
            NumGiorni = MaxDay
            Array.Resize(Giorni, MaxDay)
            For n = 1 To MaxDay Step 1
                Giorni(n - 1) = n.ToString().PadLeft(2, "0"c)
            Next
        ElseIf rbSettimanale.Checked Then
            NumGiorni = 7
            Array.Resize(Giorni, 7)
            For n = 1 To 7
                ' DataIni is the day before the start, so n = 1..7 names the seven selected days.
                ' DayOfWeek.ToString gives the enum name, not a ResourcesLang text.
                Giorni(n - 1) = DataIni.AddDays(n).DayOfWeek.ToString("g")
            Next
        Else
            NumGiorni = 1
            Array.Resize(Giorni, NumGiorni)
            For n = 1 To NumGiorni
                Giorni(n - 1) = DataFin.ToString("dd / MM / yyyy")
            Next
        End If

        ' The single daily point is drawn as a column. The other modes use areas.
        If rbGiornaliero.Checked Then
            GraficoEnergia_A.Series(1).ChartType = DataVisualization.Charting.SeriesChartType.Column
            GraficoEnergia_A.Series(0).ChartType = DataVisualization.Charting.SeriesChartType.Column
            GraficoEnergia_B.Series(1).ChartType = DataVisualization.Charting.SeriesChartType.Column
            GraficoEnergia_B.Series(0).ChartType = DataVisualization.Charting.SeriesChartType.Column
        Else
            GraficoEnergia_A.Series(1).ChartType = DataVisualization.Charting.SeriesChartType.Area
            GraficoEnergia_A.Series(0).ChartType = DataVisualization.Charting.SeriesChartType.Area
            GraficoEnergia_B.Series(1).ChartType = DataVisualization.Charting.SeriesChartType.Area
            GraficoEnergia_B.Series(0).ChartType = DataVisualization.Charting.SeriesChartType.Area
        End If

        For n = 0 To NumGiorni - 1
            Call CalcolaPuntiGrafico(X_Fascia_1(n), Y_Fascia_1(n), Y_Fascia_1(n + 1))
            ' The Y arrays are read at n and n+1, so each Y_Fascia array needs at least
            ' NumGiorni+1 entries. Points(n) is the point just added only because every series was
            ' cleared at the top of this method.
            GraficoEnergia_A.Series(1).Points.AddXY(PtX, PtY)
            GraficoEnergia_A.Series(1).Points(n).AxisLabel = Giorni(n)

            Call CalcolaPuntiGrafico(X_Fascia_2(n), Y_Fascia_2(n), Y_Fascia_2(n + 1))
            GraficoEnergia_A.Series(0).Points.AddXY(PtX, PtY)
            GraficoEnergia_A.Series(0).Points(n).AxisLabel = Giorni(n)

            Call CalcolaPuntiGrafico(X_Fascia_3(n), Y_Fascia_3(n), Y_Fascia_3(n + 1))
            GraficoEnergia_B.Series(1).Points.AddXY(PtX, PtY)
            GraficoEnergia_B.Series(1).Points(n).AxisLabel = Giorni(n)

            Call CalcolaPuntiGrafico(X_Fascia_4(n), Y_Fascia_4(n), Y_Fascia_4(n + 1))
            GraficoEnergia_B.Series(0).Points.AddXY(PtX, PtY)
            GraficoEnergia_B.Series(0).Points(n).AxisLabel = Giorni(n)

        Next

    End Sub

End Class
