<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmStatisticheApprov
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmStatisticheApprov))
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim ChartArea17 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Series21 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series22 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series1 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series2 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Title1 As System.Windows.Forms.DataVisualization.Charting.Title = New System.Windows.Forms.DataVisualization.Charting.Title()
        Dim Title2 As System.Windows.Forms.DataVisualization.Charting.Title = New System.Windows.Forms.DataVisualization.Charting.Title()
        Dim ChartArea19 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim ChartArea20 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Title3 As System.Windows.Forms.DataVisualization.Charting.Title = New System.Windows.Forms.DataVisualization.Charting.Title()
        Dim Title4 As System.Windows.Forms.DataVisualization.Charting.Title = New System.Windows.Forms.DataVisualization.Charting.Title()
        Me.KryptonPanel = New ComponentFactory.Krypton.Toolkit.KryptonPanel()
        Me.picSfondo = New System.Windows.Forms.PictureBox()
        Me.lblPeriodo = New System.Windows.Forms.Label()
        Me.btnAggiorna = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnEsci = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.lblErrPeriodo = New System.Windows.Forms.Label()
        Me.GroupBoxView = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox()
        Me.lblUtenzaSelezionata = New System.Windows.Forms.Label()
        Me.cmbIniDay = New ComponentFactory.Krypton.Toolkit.KryptonComboBox()
        Me.lblIniDay = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.cmbMese = New ComponentFactory.Krypton.Toolkit.KryptonComboBox()
        Me.lblMese = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.cmbAnno = New ComponentFactory.Krypton.Toolkit.KryptonComboBox()
        Me.lblAnno = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.rbGiornaliero = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton()
        Me.rbSettimanale = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton()
        Me.rbAnnule = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton()
        Me.rbMensile = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton()
        Me.GraficoEnergia_B = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.lblTitolo = New System.Windows.Forms.Label()
        Me.GraficoEnergia_A = New System.Windows.Forms.DataVisualization.Charting.Chart()
        CType(Me.KryptonPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPanel.SuspendLayout()
        CType(Me.picSfondo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupBoxView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupBoxView.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxView.Panel.SuspendLayout()
        Me.GroupBoxView.SuspendLayout()
        CType(Me.cmbIniDay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbMese, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbAnno, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GraficoEnergia_B, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GraficoEnergia_A, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'KryptonPanel
        '
        Me.KryptonPanel.Controls.Add(Me.picSfondo)
        Me.KryptonPanel.Controls.Add(Me.lblPeriodo)
        Me.KryptonPanel.Controls.Add(Me.btnAggiorna)
        Me.KryptonPanel.Controls.Add(Me.btnEsci)
        Me.KryptonPanel.Controls.Add(Me.lblErrPeriodo)
        Me.KryptonPanel.Controls.Add(Me.GroupBoxView)
        Me.KryptonPanel.Controls.Add(Me.GraficoEnergia_B)
        Me.KryptonPanel.Controls.Add(Me.lblTitolo)
        Me.KryptonPanel.Controls.Add(Me.GraficoEnergia_A)
        Me.KryptonPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.KryptonPanel.Location = New System.Drawing.Point(0, 0)
        Me.KryptonPanel.Name = "KryptonPanel"
        Me.KryptonPanel.Size = New System.Drawing.Size(1275, 747)
        Me.KryptonPanel.TabIndex = 0
        '
        'picSfondo
        '
        Me.picSfondo.BackColor = System.Drawing.Color.Transparent
        Me.picSfondo.Image = CType(resources.GetObject("picSfondo.Image"), System.Drawing.Image)
        Me.picSfondo.Location = New System.Drawing.Point(976, 337)
        Me.picSfondo.Name = "picSfondo"
        Me.picSfondo.Size = New System.Drawing.Size(293, 232)
        Me.picSfondo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.picSfondo.TabIndex = 235
        Me.picSfondo.TabStop = False
        '
        'lblPeriodo
        '
        Me.lblPeriodo.BackColor = System.Drawing.Color.Gold
        Me.lblPeriodo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPeriodo.ForeColor = System.Drawing.Color.Black
        Me.lblPeriodo.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblPeriodo.Location = New System.Drawing.Point(973, 572)
        Me.lblPeriodo.Name = "lblPeriodo"
        Me.lblPeriodo.Size = New System.Drawing.Size(296, 58)
        Me.lblPeriodo.TabIndex = 234
        Me.lblPeriodo.Text = "x"
        Me.lblPeriodo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnAggiorna
        '
        Me.btnAggiorna.Location = New System.Drawing.Point(976, 657)
        Me.btnAggiorna.Name = "btnAggiorna"
        Me.btnAggiorna.Size = New System.Drawing.Size(142, 60)
        Me.btnAggiorna.TabIndex = 233
        Me.btnAggiorna.Values.Image = CType(resources.GetObject("btnAggiorna.Values.Image"), System.Drawing.Image)
        Me.btnAggiorna.Values.Text = "Aggiorna [ F1 ]"
        '
        'btnEsci
        '
        Me.btnEsci.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnEsci.Location = New System.Drawing.Point(1127, 657)
        Me.btnEsci.Name = "btnEsci"
        Me.btnEsci.Size = New System.Drawing.Size(142, 60)
        Me.btnEsci.TabIndex = 232
        Me.btnEsci.Values.Image = CType(resources.GetObject("btnEsci.Values.Image"), System.Drawing.Image)
        Me.btnEsci.Values.Text = "Esci [ F4 ]"
        '
        'lblErrPeriodo
        '
        Me.lblErrPeriodo.BackColor = System.Drawing.Color.LightSeaGreen
        Me.lblErrPeriodo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblErrPeriodo.ForeColor = System.Drawing.Color.White
        Me.lblErrPeriodo.Image = CType(resources.GetObject("lblErrPeriodo.Image"), System.Drawing.Image)
        Me.lblErrPeriodo.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblErrPeriodo.Location = New System.Drawing.Point(284, 317)
        Me.lblErrPeriodo.Name = "lblErrPeriodo"
        Me.lblErrPeriodo.Size = New System.Drawing.Size(414, 152)
        Me.lblErrPeriodo.TabIndex = 228
        Me.lblErrPeriodo.Text = "Il Periodo selezionato non è disponibile"
        Me.lblErrPeriodo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblErrPeriodo.Visible = False
        '
        'GroupBoxView
        '
        Me.GroupBoxView.Location = New System.Drawing.Point(976, 29)
        Me.GroupBoxView.Name = "GroupBoxView"
        '
        'GroupBoxView.Panel
        '
        Me.GroupBoxView.Panel.Controls.Add(Me.lblUtenzaSelezionata)
        Me.GroupBoxView.Panel.Controls.Add(Me.cmbIniDay)
        Me.GroupBoxView.Panel.Controls.Add(Me.lblIniDay)
        Me.GroupBoxView.Panel.Controls.Add(Me.cmbMese)
        Me.GroupBoxView.Panel.Controls.Add(Me.lblMese)
        Me.GroupBoxView.Panel.Controls.Add(Me.cmbAnno)
        Me.GroupBoxView.Panel.Controls.Add(Me.lblAnno)
        Me.GroupBoxView.Panel.Controls.Add(Me.rbGiornaliero)
        Me.GroupBoxView.Panel.Controls.Add(Me.rbSettimanale)
        Me.GroupBoxView.Panel.Controls.Add(Me.rbAnnule)
        Me.GroupBoxView.Panel.Controls.Add(Me.rbMensile)
        Me.GroupBoxView.Size = New System.Drawing.Size(293, 302)
        Me.GroupBoxView.TabIndex = 231
        Me.GroupBoxView.Text = "Visualizzazione"
        Me.GroupBoxView.Values.Heading = "Visualizzazione"
        '
        'lblUtenzaSelezionata
        '
        Me.lblUtenzaSelezionata.BackColor = System.Drawing.Color.Gold
        Me.lblUtenzaSelezionata.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblUtenzaSelezionata.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUtenzaSelezionata.ForeColor = System.Drawing.Color.Black
        Me.lblUtenzaSelezionata.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblUtenzaSelezionata.Location = New System.Drawing.Point(0, 0)
        Me.lblUtenzaSelezionata.Name = "lblUtenzaSelezionata"
        Me.lblUtenzaSelezionata.Size = New System.Drawing.Size(289, 25)
        Me.lblUtenzaSelezionata.TabIndex = 31
        Me.lblUtenzaSelezionata.Text = "Utenza n. xxx"
        Me.lblUtenzaSelezionata.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmbIniDay
        '
        Me.cmbIniDay.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbIniDay.DropDownWidth = 194
        Me.cmbIniDay.Location = New System.Drawing.Point(145, 210)
        Me.cmbIniDay.Name = "cmbIniDay"
        Me.cmbIniDay.Size = New System.Drawing.Size(139, 21)
        Me.cmbIniDay.TabIndex = 26
        '
        'lblIniDay
        '
        Me.lblIniDay.AutoSize = False
        Me.lblIniDay.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.BoldControl
        Me.lblIniDay.Location = New System.Drawing.Point(16, 206)
        Me.lblIniDay.Name = "lblIniDay"
        Me.lblIniDay.Size = New System.Drawing.Size(124, 29)
        Me.lblIniDay.StateCommon.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.lblIniDay.StateCommon.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Centre
        Me.lblIniDay.TabIndex = 25
        Me.lblIniDay.Values.Image = CType(resources.GetObject("lblIniDay.Values.Image"), System.Drawing.Image)
        Me.lblIniDay.Values.Text = "Giorno Iniziale :"
        '
        'cmbMese
        '
        Me.cmbMese.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbMese.DropDownWidth = 194
        Me.cmbMese.Location = New System.Drawing.Point(145, 140)
        Me.cmbMese.Name = "cmbMese"
        Me.cmbMese.Size = New System.Drawing.Size(139, 21)
        Me.cmbMese.TabIndex = 24
        '
        'lblMese
        '
        Me.lblMese.AutoSize = False
        Me.lblMese.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.BoldControl
        Me.lblMese.Location = New System.Drawing.Point(16, 136)
        Me.lblMese.Name = "lblMese"
        Me.lblMese.Size = New System.Drawing.Size(124, 29)
        Me.lblMese.StateCommon.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.lblMese.StateCommon.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Centre
        Me.lblMese.TabIndex = 23
        Me.lblMese.Values.Image = CType(resources.GetObject("lblMese.Values.Image"), System.Drawing.Image)
        Me.lblMese.Values.Text = "Mese :"
        '
        'cmbAnno
        '
        Me.cmbAnno.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAnno.DropDownWidth = 194
        Me.cmbAnno.Location = New System.Drawing.Point(145, 70)
        Me.cmbAnno.Name = "cmbAnno"
        Me.cmbAnno.Size = New System.Drawing.Size(139, 21)
        Me.cmbAnno.TabIndex = 22
        '
        'lblAnno
        '
        Me.lblAnno.AutoSize = False
        Me.lblAnno.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.BoldControl
        Me.lblAnno.Location = New System.Drawing.Point(16, 66)
        Me.lblAnno.Name = "lblAnno"
        Me.lblAnno.Size = New System.Drawing.Size(124, 29)
        Me.lblAnno.StateCommon.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.lblAnno.StateCommon.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Centre
        Me.lblAnno.TabIndex = 21
        Me.lblAnno.Values.Image = CType(resources.GetObject("lblAnno.Values.Image"), System.Drawing.Image)
        Me.lblAnno.Values.Text = "Anno :"
        '
        'rbGiornaliero
        '
        Me.rbGiornaliero.AutoSize = False
        Me.rbGiornaliero.Images.CheckedNormal = CType(resources.GetObject("rbGiornaliero.Images.CheckedNormal"), System.Drawing.Image)
        Me.rbGiornaliero.Images.CheckedPressed = CType(resources.GetObject("rbGiornaliero.Images.CheckedPressed"), System.Drawing.Image)
        Me.rbGiornaliero.Images.CheckedTracking = CType(resources.GetObject("rbGiornaliero.Images.CheckedTracking"), System.Drawing.Image)
        Me.rbGiornaliero.Images.UncheckedNormal = CType(resources.GetObject("rbGiornaliero.Images.UncheckedNormal"), System.Drawing.Image)
        Me.rbGiornaliero.Images.UncheckedPressed = CType(resources.GetObject("rbGiornaliero.Images.UncheckedPressed"), System.Drawing.Image)
        Me.rbGiornaliero.Images.UncheckedTracking = CType(resources.GetObject("rbGiornaliero.Images.UncheckedTracking"), System.Drawing.Image)
        Me.rbGiornaliero.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.BoldControl
        Me.rbGiornaliero.Location = New System.Drawing.Point(5, 241)
        Me.rbGiornaliero.Name = "rbGiornaliero"
        Me.rbGiornaliero.Size = New System.Drawing.Size(131, 29)
        Me.rbGiornaliero.StateCommon.Image.ImageH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.rbGiornaliero.StateCommon.Image.ImageV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Centre
        Me.rbGiornaliero.TabIndex = 20
        Me.rbGiornaliero.Tag = "1"
        Me.rbGiornaliero.Values.Text = "Giornaliero"
        '
        'rbSettimanale
        '
        Me.rbSettimanale.AutoSize = False
        Me.rbSettimanale.Images.CheckedNormal = CType(resources.GetObject("rbSettimanale.Images.CheckedNormal"), System.Drawing.Image)
        Me.rbSettimanale.Images.CheckedPressed = CType(resources.GetObject("rbSettimanale.Images.CheckedPressed"), System.Drawing.Image)
        Me.rbSettimanale.Images.CheckedTracking = CType(resources.GetObject("rbSettimanale.Images.CheckedTracking"), System.Drawing.Image)
        Me.rbSettimanale.Images.UncheckedNormal = CType(resources.GetObject("rbSettimanale.Images.UncheckedNormal"), System.Drawing.Image)
        Me.rbSettimanale.Images.UncheckedPressed = CType(resources.GetObject("rbSettimanale.Images.UncheckedPressed"), System.Drawing.Image)
        Me.rbSettimanale.Images.UncheckedTracking = CType(resources.GetObject("rbSettimanale.Images.UncheckedTracking"), System.Drawing.Image)
        Me.rbSettimanale.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.BoldControl
        Me.rbSettimanale.Location = New System.Drawing.Point(5, 171)
        Me.rbSettimanale.Name = "rbSettimanale"
        Me.rbSettimanale.Size = New System.Drawing.Size(131, 29)
        Me.rbSettimanale.StateCommon.Image.ImageH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.rbSettimanale.StateCommon.Image.ImageV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Centre
        Me.rbSettimanale.TabIndex = 19
        Me.rbSettimanale.Tag = "1"
        Me.rbSettimanale.Values.Text = "Settimanale"
        '
        'rbAnnule
        '
        Me.rbAnnule.AutoSize = False
        Me.rbAnnule.Checked = True
        Me.rbAnnule.Images.CheckedNormal = CType(resources.GetObject("rbAnnule.Images.CheckedNormal"), System.Drawing.Image)
        Me.rbAnnule.Images.CheckedPressed = CType(resources.GetObject("rbAnnule.Images.CheckedPressed"), System.Drawing.Image)
        Me.rbAnnule.Images.CheckedTracking = CType(resources.GetObject("rbAnnule.Images.CheckedTracking"), System.Drawing.Image)
        Me.rbAnnule.Images.UncheckedNormal = CType(resources.GetObject("rbAnnule.Images.UncheckedNormal"), System.Drawing.Image)
        Me.rbAnnule.Images.UncheckedPressed = CType(resources.GetObject("rbAnnule.Images.UncheckedPressed"), System.Drawing.Image)
        Me.rbAnnule.Images.UncheckedTracking = CType(resources.GetObject("rbAnnule.Images.UncheckedTracking"), System.Drawing.Image)
        Me.rbAnnule.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.BoldControl
        Me.rbAnnule.Location = New System.Drawing.Point(5, 31)
        Me.rbAnnule.Name = "rbAnnule"
        Me.rbAnnule.Size = New System.Drawing.Size(131, 29)
        Me.rbAnnule.StateCommon.Image.ImageH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.rbAnnule.StateCommon.Image.ImageV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Centre
        Me.rbAnnule.TabIndex = 17
        Me.rbAnnule.Tag = "0"
        Me.rbAnnule.Values.Text = "Annule"
        '
        'rbMensile
        '
        Me.rbMensile.AutoSize = False
        Me.rbMensile.Images.CheckedNormal = CType(resources.GetObject("rbMensile.Images.CheckedNormal"), System.Drawing.Image)
        Me.rbMensile.Images.CheckedPressed = CType(resources.GetObject("rbMensile.Images.CheckedPressed"), System.Drawing.Image)
        Me.rbMensile.Images.CheckedTracking = CType(resources.GetObject("rbMensile.Images.CheckedTracking"), System.Drawing.Image)
        Me.rbMensile.Images.UncheckedNormal = CType(resources.GetObject("rbMensile.Images.UncheckedNormal"), System.Drawing.Image)
        Me.rbMensile.Images.UncheckedPressed = CType(resources.GetObject("rbMensile.Images.UncheckedPressed"), System.Drawing.Image)
        Me.rbMensile.Images.UncheckedTracking = CType(resources.GetObject("rbMensile.Images.UncheckedTracking"), System.Drawing.Image)
        Me.rbMensile.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.BoldControl
        Me.rbMensile.Location = New System.Drawing.Point(5, 101)
        Me.rbMensile.Name = "rbMensile"
        Me.rbMensile.Size = New System.Drawing.Size(131, 29)
        Me.rbMensile.StateCommon.Image.ImageH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.rbMensile.StateCommon.Image.ImageV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Centre
        Me.rbMensile.TabIndex = 18
        Me.rbMensile.Tag = "1"
        Me.rbMensile.Values.Text = "Mensile"
        '
        'GraficoEnergia_B
        '
        ChartArea1.AxisX.IsMarginVisible = False
        ChartArea1.AxisX.LineWidth = 3
        ChartArea1.AxisX.MajorGrid.LineColor = System.Drawing.Color.Gray
        ChartArea1.AxisX.MajorGrid.LineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dash
        ChartArea1.AxisY.LineWidth = 3
        ChartArea1.AxisY.MajorGrid.LineColor = System.Drawing.Color.Gray
        ChartArea1.AxisY.MajorGrid.LineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dash
        ChartArea1.Name = "ChartAreaDx"
        ChartArea17.AxisX.IsMarginVisible = False
        ChartArea17.AxisX.LineWidth = 3
        ChartArea17.AxisX.MajorGrid.LineColor = System.Drawing.Color.Gray
        ChartArea17.AxisX.MajorGrid.LineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dash
        ChartArea17.AxisY.LineWidth = 3
        ChartArea17.AxisY.MajorGrid.LineColor = System.Drawing.Color.Gray
        ChartArea17.AxisY.MajorGrid.LineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dash
        ChartArea17.Name = "ChartAreaSx"
        Me.GraficoEnergia_B.ChartAreas.Add(ChartArea1)
        Me.GraficoEnergia_B.ChartAreas.Add(ChartArea17)
        Me.GraficoEnergia_B.Location = New System.Drawing.Point(494, 29)
        Me.GraficoEnergia_B.Name = "GraficoEnergia_B"
        Me.GraficoEnergia_B.Palette = System.Windows.Forms.DataVisualization.Charting.ChartColorPalette.Fire
        Series21.ChartArea = "ChartAreaSx"
        Series21.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Area
        Series21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Series21.IsValueShownAsLabel = True
        Series21.IsVisibleInLegend = False
        Series21.Name = "SeriesSx"
        Series21.SmartLabelStyle.AllowOutsidePlotArea = System.Windows.Forms.DataVisualization.Charting.LabelOutsidePlotAreaStyle.No
        Series21.SmartLabelStyle.CalloutBackColor = System.Drawing.Color.White
        Series22.ChartArea = "ChartAreaDx"
        Series22.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Area
        Series22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Series22.IsValueShownAsLabel = True
        Series22.IsVisibleInLegend = False
        Series22.LabelBackColor = System.Drawing.Color.Transparent
        Series22.Name = "SeriesDx"
        Series22.SmartLabelStyle.AllowOutsidePlotArea = System.Windows.Forms.DataVisualization.Charting.LabelOutsidePlotAreaStyle.No
        Me.GraficoEnergia_B.Series.Add(Series21)
        Me.GraficoEnergia_B.Series.Add(Series22)
        Me.GraficoEnergia_B.Size = New System.Drawing.Size(476, 711)
        Me.GraficoEnergia_B.TabIndex = 230
        Title1.DockedToChartArea = "ChartAreaDx"
        Title1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Title1.IsDockedInsideChartArea = False
        Title1.Name = "TitleDx"
        Title1.Text = "Fascia Oraria 3"
        Title2.DockedToChartArea = "ChartAreaSx"
        Title2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Title2.IsDockedInsideChartArea = False
        Title2.Name = "TitleSx"
        Title2.Text = "Fascia Oraria 4"
        Me.GraficoEnergia_B.Titles.Add(Title1)
        Me.GraficoEnergia_B.Titles.Add(Title2)
        '
        'lblTitolo
        '
        Me.lblTitolo.BackColor = System.Drawing.Color.LightSeaGreen
        Me.lblTitolo.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblTitolo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitolo.ForeColor = System.Drawing.Color.White
        Me.lblTitolo.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblTitolo.Location = New System.Drawing.Point(0, 0)
        Me.lblTitolo.Name = "lblTitolo"
        Me.lblTitolo.Size = New System.Drawing.Size(1275, 25)
        Me.lblTitolo.TabIndex = 1
        Me.lblTitolo.Text = "Statistiche di Approvvigionamento"
        Me.lblTitolo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GraficoEnergia_A
        '
        ChartArea19.AxisX.IsMarginVisible = False
        ChartArea19.AxisX.LineWidth = 3
        ChartArea19.AxisX.MajorGrid.LineColor = System.Drawing.Color.Gray
        ChartArea19.AxisX.MajorGrid.LineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dash
        ChartArea19.AxisY.LineWidth = 3
        ChartArea19.AxisY.MajorGrid.LineColor = System.Drawing.Color.Gray
        ChartArea19.AxisY.MajorGrid.LineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dash
        ChartArea19.Name = "ChartAreaDx"
        ChartArea20.AxisX.IsMarginVisible = False
        ChartArea20.AxisX.LineWidth = 3
        ChartArea20.AxisX.MajorGrid.LineColor = System.Drawing.Color.Gray
        ChartArea20.AxisX.MajorGrid.LineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dash
        ChartArea20.AxisY.LineWidth = 3
        ChartArea20.AxisY.MajorGrid.LineColor = System.Drawing.Color.Gray
        ChartArea20.AxisY.MajorGrid.LineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dash
        ChartArea20.Name = "ChartAreaSx"
        Me.GraficoEnergia_A.ChartAreas.Add(ChartArea19)
        Me.GraficoEnergia_A.ChartAreas.Add(ChartArea20)
        Me.GraficoEnergia_A.Location = New System.Drawing.Point(12, 29)
        Me.GraficoEnergia_A.Name = "GraficoEnergia_A"
        Me.GraficoEnergia_A.Palette = System.Windows.Forms.DataVisualization.Charting.ChartColorPalette.Pastel
        Series1.ChartArea = "ChartAreaSx"
        Series1.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Area
        Series1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Series1.IsValueShownAsLabel = True
        Series1.IsVisibleInLegend = False
        Series1.Name = "SeriesSx"
        Series1.SmartLabelStyle.AllowOutsidePlotArea = System.Windows.Forms.DataVisualization.Charting.LabelOutsidePlotAreaStyle.No
        Series1.SmartLabelStyle.CalloutBackColor = System.Drawing.Color.White
        Series2.ChartArea = "ChartAreaDx"
        Series2.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Area
        Series2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Series2.IsValueShownAsLabel = True
        Series2.IsVisibleInLegend = False
        Series2.LabelBackColor = System.Drawing.Color.Transparent
        Series2.Name = "SeriesDx"
        Series2.SmartLabelStyle.AllowOutsidePlotArea = System.Windows.Forms.DataVisualization.Charting.LabelOutsidePlotAreaStyle.No
        Me.GraficoEnergia_A.Series.Add(Series1)
        Me.GraficoEnergia_A.Series.Add(Series2)
        Me.GraficoEnergia_A.Size = New System.Drawing.Size(476, 711)
        Me.GraficoEnergia_A.TabIndex = 229
        Title3.DockedToChartArea = "ChartAreaDx"
        Title3.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Title3.IsDockedInsideChartArea = False
        Title3.Name = "TitleDx"
        Title3.Text = "Fascia Oraria 1"
        Title4.DockedToChartArea = "ChartAreaSx"
        Title4.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Title4.IsDockedInsideChartArea = False
        Title4.Name = "TitleSx"
        Title4.Text = "Fascia Oraria 2"
        Me.GraficoEnergia_A.Titles.Add(Title3)
        Me.GraficoEnergia_A.Titles.Add(Title4)
        '
        'frmStatisticheApprov
        '
        Me.AcceptButton = Me.btnAggiorna
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnEsci
        Me.ClientSize = New System.Drawing.Size(1275, 747)
        Me.Controls.Add(Me.KryptonPanel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MinimizeBox = False
        Me.Name = "frmStatisticheApprov"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Statistiche di Approvvigionamento"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.KryptonPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonPanel.ResumeLayout(False)
        CType(Me.picSfondo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupBoxView.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxView.Panel.ResumeLayout(False)
        CType(Me.GroupBoxView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxView.ResumeLayout(False)
        CType(Me.cmbIniDay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbMese, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbAnno, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GraficoEnergia_B, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GraficoEnergia_A, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents KryptonPanel As ComponentFactory.Krypton.Toolkit.KryptonPanel
    Friend WithEvents lblTitolo As System.Windows.Forms.Label
    Friend WithEvents lblErrPeriodo As System.Windows.Forms.Label
    Friend WithEvents GroupBoxView As ComponentFactory.Krypton.Toolkit.KryptonGroupBox
    Friend WithEvents lblUtenzaSelezionata As System.Windows.Forms.Label
    Friend WithEvents cmbIniDay As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Friend WithEvents lblIniDay As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents cmbMese As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Friend WithEvents lblMese As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents cmbAnno As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Friend WithEvents lblAnno As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents rbGiornaliero As ComponentFactory.Krypton.Toolkit.KryptonRadioButton
    Friend WithEvents rbSettimanale As ComponentFactory.Krypton.Toolkit.KryptonRadioButton
    Friend WithEvents rbAnnule As ComponentFactory.Krypton.Toolkit.KryptonRadioButton
    Friend WithEvents rbMensile As ComponentFactory.Krypton.Toolkit.KryptonRadioButton
    Friend WithEvents GraficoEnergia_B As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents GraficoEnergia_A As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents lblPeriodo As System.Windows.Forms.Label
    Friend WithEvents btnAggiorna As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents btnEsci As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents picSfondo As System.Windows.Forms.PictureBox
End Class
