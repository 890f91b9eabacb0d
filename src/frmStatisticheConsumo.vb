''' <summary>
''' Window that plots a plant's total consumption for one year, month, week or day as a single kWh
''' column.
''' </summary>
Public Class frmStatisticheConsumo

    Public Sub New()
        InitializeComponent()
    End Sub

#Region "Funzioni e Sub"

    Private Sub frmStatisticheConsumo_Load(ByVal sender As System.Object, _
                                           ByVal e As System.EventArgs) _
                                           Handles Me.Load

        ' Keeps the change handlers from redrawing while the combos are filled below; the chart is
        ' drawn once at the end of Load.
        FlgOnLoad = True

        Me.Icon = My.Resources.VALNOTRA

        ' Aggiorna Testi della Form in base alla lingua selezionata
        AggiornaTestiStatisticheConsumo()

        ' Popola la Combo degli Anni
        cmbAnno.Items.Clear()
        For i As Integer = 2017 To 2099
            cmbAnno.Items.Add(i.ToString)
        Next
        ' Index 0 selects the first year of the list, 2017.
        cmbAnno.SelectedIndex = 0

        ' Popola la Combo dei Mesi
        cmbMese.Items.Clear()
        For j As Integer = 0 To 11
            ' Month names take 12 consecutive resource entries, 151 to 162, so a month's index
            ' plus one is its month number.
            cmbMese.Items.Add(ResourcesLang(151 + j))
        Next
        cmbMese.SelectedIndex = 0

        ' Must run after the month is selected, since the day list and MaxDay depend on it.
        CaricaGiorni()

        AggiornaVisualizzazione()

        VisualizzaGrafici()

        FlgOnLoad = False

    End Sub

    Private Sub frmStatisticheConsumo_KeyDown(ByVal sender As Object, _
                                              ByVal e As System.Windows.Forms.KeyEventArgs) _
                                              Handles Me.KeyDown

        Select Case e.KeyCode

            Case Keys.F1
                ' KeyPreview lets the form see F1 and F4 even when a combo has focus.
                btnAggiorna_Click(sender, e)

            Case Keys.F4
                btnEsci_Click(sender, e)

        End Select

    End Sub

    Private Sub AggiornaTestiStatisticheConsumo()

        ' Traduce la gramatica della Form in base alla lingua
        Me.Text = ResourcesLang(7)
        lblTitolo.Text = ResourcesLang(7)
        GroupBoxView.Text = ResourcesLang(141)

        rbAnnule.Text = ResourcesLang(142)
        rbMensile.Text = ResourcesLang(143)
        rbSettimanale.Text = ResourcesLang(144)
        rbGiornaliero.Text = ResourcesLang(148)

        lblAnno.Text = ResourcesLang(149)
        lblMese.Text = ResourcesLang(150)
        lblTotaleImpianto.Text = ResourcesLang(220)

        lblErrPeriodo.Text = ResourcesLang(163)

        btnAggiorna.Text = ResourcesLang(115) & " [ F1 ]"
        btnEsci.Text = ResourcesLang(15) & " [ F4 ]"

        ' Titolo Grafico
        GraficoConsumo.Titles(0).Text = ResourcesLang(179)

    End Sub

    Private Sub btnAggiorna_Click(ByVal sender As System.Object, _
                                  ByVal e As System.EventArgs) _
                                  Handles btnAggiorna.Click

        VisualizzaGrafici()

    End Sub

    Private Sub btnEsci_Click(ByVal sender As System.Object, _
                              ByVal e As System.EventArgs) _
                              Handles btnEsci.Click

        Me.Close()

    End Sub

    Private Sub Rb_CheckedChanged(ByVal sender As System.Object, _
                                  ByVal e As System.EventArgs) _
                                  Handles rbAnnule.CheckedChanged, _
                                          rbGiornaliero.CheckedChanged, _
                                          rbMensile.CheckedChanged, _
                                          rbSettimanale.CheckedChanged

        ' Se è in esecuzione l'OnLoad esce senza fare nulla
        If FlgOnLoad Then Exit Sub

        ' Only the four radio buttons are wired here, so the cast always succeeds.
        Dim RadioButton As ComponentFactory.Krypton.Toolkit.KryptonRadioButton = CType(sender, ComponentFactory.Krypton.Toolkit.KryptonRadioButton)

        ' Se il RadioButton attuale non è Checked, esce senza fare nulla
        If Not RadioButton.Checked Then Exit Sub

        ' CheckedChanged fires for both the button losing and the button gaining the check; only
        ' the second gets here, so each switch redraws once.
        AggiornaVisualizzazione()

        VisualizzaGrafici()

    End Sub

    Private Sub Cmb_SelectedIndexChanged(ByVal sender As System.Object, _
                                         ByVal e As System.EventArgs) _
                                         Handles cmbAnno.SelectedIndexChanged, _
                                                 cmbMese.SelectedIndexChanged

        If FlgOnLoad Then Exit Sub

        ' Must run before VisualizzaGrafici so the monthly range ends on the new month's last day.
        CaricaGiorni()

        VisualizzaGrafici()

    End Sub

    Private Sub cmbIniDay_SelectedIndexChanged(ByVal sender As System.Object, _
                                               ByVal e As System.EventArgs) _
                                               Handles cmbIniDay.SelectedIndexChanged

        ' Se è in esecuzione l'OnLoad esce senza fare nulla
        If FlgOnLoad Then Exit Sub

        VisualizzaGrafici()

    End Sub

    Private Sub CaricaGiorni()

        ' Identifica il Numero di Giorni che hanno i Mesi agli Anni presentemente selezionati
        FindMaxDay(cmbMese.SelectedIndex + 1, CInt(cmbAnno.Text))

        ' Carica i Giorni negli appositi DropDown
        cmbIniDay.Items.Clear()
        ' MaxDay is both the length of this list and the last day of the monthly range.
        For j As Integer = 1 To MaxDay
            cmbIniDay.Items.Add(j.ToString)
        Next

        cmbIniDay.SelectedIndex = 0

    End Sub

    Private Sub AggiornaVisualizzazione()

        lblMese.Visible = Not rbAnnule.Checked
        cmbMese.Visible = Not rbAnnule.Checked

        lblIniDay.Visible = rbSettimanale.Checked Or rbGiornaliero.Checked
        cmbIniDay.Visible = rbSettimanale.Checked Or rbGiornaliero.Checked

    End Sub

    Public Sub VisualizzaGrafici()

        Dim FlgCalcolo As Boolean = False

        ' Se non ci sono tutte le combo, esce senza fare nulla
        If cmbAnno.Text = String.Empty Then Exit Sub
        If cmbMese.Text = String.Empty Then Exit Sub

        ' Calcola l'intervallo di date da considerare
        VisualizzaPeriodo()

        ' Calcola i pannelli di visualizzazione
        FlgCalcolo = CalcolaConsumiTotaliImpianto()

        ' Called even without data so the old points are cleared.
        DisegnaGrafico(FlgCalcolo)

        ' Aggiorna Visibilità della Label di Errore
        lblErrPeriodo.Visible = Not FlgCalcolo

        GraficoConsumo.Visible = FlgCalcolo

    End Sub

    Public Sub VisualizzaPeriodo()

        ' Calcola le Date di Inizio e Fine in base alla scelta effettuata
        If rbAnnule.Checked Then

            DataIni = New Date(CInt(cmbAnno.Text), 1, 1)
            DataFin = New Date(CInt(cmbAnno.Text), 12, 31)

            ' Aggiorna Flag
            Id_Periodo_Sel = PERIODO_SEL.ANNUALE

        ElseIf rbMensile.Checked Then

            DataIni = New Date(CInt(cmbAnno.Text), cmbMese.SelectedIndex + 1, 1)
            DataFin = New Date(CInt(cmbAnno.Text), cmbMese.SelectedIndex + 1, MaxDay)

            ' Aggiorna Flag
            Id_Periodo_Sel = PERIODO_SEL.MENSILE

        ElseIf rbSettimanale.Checked Then

            DataIni = New Date(CInt(cmbAnno.Text), cmbMese.SelectedIndex + 1, CInt(cmbIniDay.Text))
            ' Seven days inclusive; the range may run past the month or year, e.g. 28/12/2018 to
            ' 03/01/2019.
            DataFin = DataIni.AddDays(6)

            ' Aggiorna Flag
            Id_Periodo_Sel = PERIODO_SEL.SETTIMANALE

        Else

            DataIni = New Date(CInt(cmbAnno.Text), cmbMese.SelectedIndex + 1, CInt(cmbIniDay.Text))
            DataFin = DataIni

            ' Aggiorna Flag
            Id_Periodo_Sel = PERIODO_SEL.GIORNALIERO

        End If

        ' Aggiorna il Testo visualizzato
        If rbGiornaliero.Checked Then

            ' For a single day the combo label shows the day itself rather than a start day.
            lblIniDay.Text = ResourcesLang(146)
            Periodo = ResourcesLang(170) & " : " & vbCrLf & _
                      DataIni.ToString("dd / MM / yyyy")

        Else

            lblIniDay.Text = ResourcesLang(145)
            Periodo = ResourcesLang(170) & " : " & vbCrLf & _
                      ResourcesLang(171) & " " & DataIni.ToString("dd / MM / yyyy") & _
                      " - " & ResourcesLang(172) & " " & DataFin.ToString("dd / MM / yyyy")

        End If

        ' Visualizza Periodo
        lblPeriodo.Text = Periodo

    End Sub

    Public Sub DisegnaGrafico(ByVal FlgCalcolo As Boolean)

        ' Cancella tutte le misurazioni presenti nel Grafico
        GraficoConsumo.Series(0).Points.Clear()

        ' Mostra i Valori visualizzati come Label
        GraficoConsumo.Series(0).IsValueShownAsLabel = True

        ' Mostra Label asse X Orizzontali
        GraficoConsumo.ChartAreas(0).AxisX.LabelStyle.Angle = 0

        ' Formatta la Label dell'asse Y
        GraficoConsumo.ChartAreas(0).AxisY.LabelStyle.Format = "{0} kWh"

        ' Se non ci sono dati disponibili, esce senza aggiornare il grafico
        If Not FlgCalcolo Then Exit Sub

        Dim XVal As Double
        Dim YVal As Double

        ' Crea le label dell'asse delle X
        Dim NumPoints As Integer = 0
        Dim AxisLabel(0) As String
        ' The chart always holds exactly one column, so the loop below runs once.
        NumPoints = 1
        ReDim Preserve AxisLabel(NumPoints - 1)
        For i As Integer = 1 To NumPoints
            If rbAnnule.Checked Then
                AxisLabel(i - 1) = DataIni.ToString("yyyy")
            ElseIf rbMensile.Checked Then
                AxisLabel(i - 1) = cmbMese.Text & " " & DataIni.ToString("yyyy")
            ElseIf rbSettimanale.Checked Then
                AxisLabel(i - 1) = DataIni.ToString("dd / MM / yyyy") & " ... " & DataFin.ToString("dd / MM / yyyy")
            Else
                AxisLabel(i - 1) = DataIni.ToString("dd / MM / yyyy")
            End If
        Next

        ' Imposta il Tipo di Grafico
        GraficoConsumo.Series(0).ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Column

        ' Inserisce i Punti nel Grafico
        For i As Integer = 0 To NumPoints - 1
            ' A single point, so every period is drawn at the same X position.
            XVal = 0

            ' Negative totals and totals above 1e14 are drawn as 0, e.g. -5 shows a zero column.
            If Totale_Double > 100000000000000.0 OrElse _
               Totale_Double < 0.0 Then
                YVal = 0.0
            Else
                YVal = Totale_Double
            End If

            GraficoConsumo.Series(0).Points.AddXY(XVal, YVal)

            ' Inserisce le Label nel Grafico
            GraficoConsumo.Series(0).Points(i).AxisLabel = AxisLabel(i)

        Next

    End Sub

#End Region

End Class
