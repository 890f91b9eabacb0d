<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmStatisticheConsumo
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
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Series1 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Title1 As System.Windows.Forms.DataVisualization.Charting.Title = New System.Windows.Forms.DataVisualization.Charting.Title()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmStatisticheConsumo))
        Me.KryptonPanel = New ComponentFactory.Krypton.Toolkit.KryptonPanel()
        Me.picSfondo = New System.Windows.Forms.PictureBox()
        Me.lblErrPeriodo = New System.Windows.Forms.Label()
        Me.lblPeriodo = New System.Windows.Forms.Label()
        Me.GroupBoxView = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox()
        Me.lblTotaleImpianto = New System.Windows.Forms.Label()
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
        Me.btnAggiorna = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnEsci = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.lblTitolo = New System.Windows.Forms.Label()
        Me.GraficoConsumo = New System.Windows.Forms.DataVisualization.Charting.Chart()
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
        CType(Me.GraficoConsumo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'KryptonPanel
        '
        Me.KryptonPanel.Controls.Add(Me.picSfondo)
        Me.KryptonPanel.Controls.Add(Me.lblErrPeriodo)
        Me.KryptonPanel.Controls.Add(Me.lblPeriodo)
        Me.KryptonPanel.Controls.Add(Me.GroupBoxView)
        Me.KryptonPanel.Controls.Add(Me.btnAggiorna)
        Me.KryptonPanel.Controls.Add(Me.btnEsci)
        Me.KryptonPanel.Controls.Add(Me.lblTitolo)
        Me.KryptonPanel.Controls.Add(Me.GraficoConsumo)
        Me.KryptonPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.KryptonPanel.Location = New System.Drawing.Point(0, 0)
        Me.KryptonPanel.Name = "KryptonPanel"
        Me.KryptonPanel.Size = New System.Drawing.Size(796, 641)
        Me.KryptonPanel.TabIndex = 0
        '
        'picSfondo
        '
        Me.picSfondo.BackColor = System.Drawing.Color.Transparent
        Me.picSfondo.Image = CType(resources.GetObject("picSfondo.Image"), System.Drawing.Image)
        Me.picSfondo.Location = New System.Drawing.Point(493, 337)
        Me.picSfondo.Name = "picSfondo"
        Me.picSfondo.Size = New System.Drawing.Size(293, 169)
        Me.picSfondo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.picSfondo.TabIndex = 231
        Me.picSfondo.TabStop = False
        '
        'lblErrPeriodo
        '
        Me.lblErrPeriodo.BackColor = System.Drawing.Color.LightSeaGreen
        Me.lblErrPeriodo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblErrPeriodo.ForeColor = System.Drawing.Color.White
        Me.lblErrPeriodo.Image = CType(resources.GetObject("lblErrPeriodo.Image"), System.Drawing.Image)
        Me.lblErrPeriodo.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblErrPeriodo.Location = New System.Drawing.Point(36, 261)
        Me.lblErrPeriodo.Name = "lblErrPeriodo"
        Me.lblErrPeriodo.Size = New System.Drawing.Size(414, 152)
        Me.lblErrPeriodo.TabIndex = 230
        Me.lblErrPeriodo.Text = "Il Periodo selezionato non è disponibile"
        Me.lblErrPeriodo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblErrPeriodo.Visible = False
        '
        'lblPeriodo
        '
        Me.lblPeriodo.BackColor = System.Drawing.Color.Gold
        Me.lblPeriodo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPeriodo.ForeColor = System.Drawing.Color.Black
        Me.lblPeriodo.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblPeriodo.Location = New System.Drawing.Point(490, 509)
        Me.lblPeriodo.Name = "lblPeriodo"
        Me.lblPeriodo.Size = New System.Drawing.Size(296, 58)
        Me.lblPeriodo.TabIndex = 228
        Me.lblPeriodo.Text = "x"
        Me.lblPeriodo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBoxView
        '
        Me.GroupBoxView.Location = New System.Drawing.Point(493, 29)
        Me.GroupBoxView.Name = "GroupBoxView"
        '
        'GroupBoxView.Panel
        '
        Me.GroupBoxView.Panel.Controls.Add(Me.lblTotaleImpianto)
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
        Me.GroupBoxView.TabIndex = 160
        Me.GroupBoxView.Text = "Visualizzazione"
        Me.GroupBoxView.Values.Heading = "Visualizzazione"
        '
        'lblTotaleImpianto
        '
        Me.lblTotaleImpianto.BackColor = System.Drawing.Color.Gold
        Me.lblTotaleImpianto.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblTotaleImpianto.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotaleImpianto.ForeColor = System.Drawing.Color.Black
        Me.lblTotaleImpianto.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblTotaleImpianto.Location = New System.Drawing.Point(0, 0)
        Me.lblTotaleImpianto.Name = "lblTotaleImpianto"
        Me.lblTotaleImpianto.Size = New System.Drawing.Size(289, 25)
        Me.lblTotaleImpianto.TabIndex = 31
        Me.lblTotaleImpianto.Text = "Totale Impianto"
        Me.lblTotaleImpianto.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        Me.lblIniDay.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalPanel
        Me.lblIniDay.Location = New System.Drawing.Point(16, 206)
        Me.lblIniDay.Name = "lblIniDay"
        Me.lblIniDay.Size = New System.Drawing.Size(124, 29)
        Me.lblIniDay.StateCommon.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.lblIniDay.StateCommon.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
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
        Me.lblMese.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalPanel
        Me.lblMese.Location = New System.Drawing.Point(16, 136)
        Me.lblMese.Name = "lblMese"
        Me.lblMese.Size = New System.Drawing.Size(124, 29)
        Me.lblMese.StateCommon.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.lblMese.StateCommon.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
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
        Me.lblAnno.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalPanel
        Me.lblAnno.Location = New System.Drawing.Point(16, 66)
        Me.lblAnno.Name = "lblAnno"
        Me.lblAnno.Size = New System.Drawing.Size(124, 29)
        Me.lblAnno.StateCommon.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.lblAnno.StateCommon.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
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
        Me.rbGiornaliero.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalPanel
        Me.rbGiornaliero.Location = New System.Drawing.Point(5, 241)
        Me.rbGiornaliero.Name = "rbGiornaliero"
        Me.rbGiornaliero.Size = New System.Drawing.Size(131, 29)
        Me.rbGiornaliero.StateCommon.Image.ImageH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.rbGiornaliero.StateCommon.Image.ImageV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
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
        Me.rbSettimanale.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalPanel
        Me.rbSettimanale.Location = New System.Drawing.Point(5, 171)
        Me.rbSettimanale.Name = "rbSettimanale"
        Me.rbSettimanale.Size = New System.Drawing.Size(131, 29)
        Me.rbSettimanale.StateCommon.Image.ImageH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.rbSettimanale.StateCommon.Image.ImageV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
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
        Me.rbAnnule.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalPanel
        Me.rbAnnule.Location = New System.Drawing.Point(5, 31)
        Me.rbAnnule.Name = "rbAnnule"
        Me.rbAnnule.Size = New System.Drawing.Size(131, 29)
        Me.rbAnnule.StateCommon.Image.ImageH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.rbAnnule.StateCommon.Image.ImageV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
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
        Me.rbMensile.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalPanel
        Me.rbMensile.Location = New System.Drawing.Point(5, 101)
        Me.rbMensile.Name = "rbMensile"
        Me.rbMensile.Size = New System.Drawing.Size(131, 29)
        Me.rbMensile.StateCommon.Image.ImageH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.rbMensile.StateCommon.Image.ImageV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.rbMensile.TabIndex = 18
        Me.rbMensile.Tag = "1"
        Me.rbMensile.Values.Text = "Mensile"
        '
        'btnAggiorna
        '
        Me.btnAggiorna.Location = New System.Drawing.Point(493, 570)
        Me.btnAggiorna.Name = "btnAggiorna"
        Me.btnAggiorna.Size = New System.Drawing.Size(142, 60)
        Me.btnAggiorna.TabIndex = 156
        Me.btnAggiorna.Values.Image = CType(resources.GetObject("btnAggiorna.Values.Image"), System.Drawing.Image)
        Me.btnAggiorna.Values.Text = "Aggiorna [ F1 ]"
        '
        'btnEsci
        '
        Me.btnEsci.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnEsci.Location = New System.Drawing.Point(644, 570)
        Me.btnEsci.Name = "btnEsci"
        Me.btnEsci.Size = New System.Drawing.Size(142, 60)
        Me.btnEsci.TabIndex = 156
        Me.btnEsci.Values.Image = CType(resources.GetObject("btnEsci.Values.Image"), System.Drawing.Image)
        Me.btnEsci.Values.Text = "Esci [ F4 ]"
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
        Me.lblTitolo.Size = New System.Drawing.Size(796, 25)
        Me.lblTitolo.TabIndex = 2
        Me.lblTitolo.Text = "Statistiche di Consumo"
        Me.lblTitolo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GraficoConsumo
        '
        ChartArea1.AxisX.IsMarginVisible = False
        ChartArea1.AxisX.LineWidth = 3
        ChartArea1.AxisX.MajorGrid.LineColor = System.Drawing.Color.Gray
        ChartArea1.AxisX.MajorGrid.LineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dash
        ChartArea1.AxisY.LineWidth = 3
        ChartArea1.AxisY.MajorGrid.LineColor = System.Drawing.Color.Gray
        ChartArea1.AxisY.MajorGrid.LineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dash
        ChartArea1.Name = "ChartArea"
        Me.GraficoConsumo.ChartAreas.Add(ChartArea1)
        Me.GraficoConsumo.Location = New System.Drawing.Point(12, 29)
        Me.GraficoConsumo.Name = "GraficoConsumo"
        Me.GraficoConsumo.Palette = System.Windows.Forms.DataVisualization.Charting.ChartColorPalette.Bright
        Series1.ChartArea = "ChartArea"
        Series1.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Area
        Series1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Series1.IsValueShownAsLabel = True
        Series1.IsVisibleInLegend = False
        Series1.LabelBackColor = System.Drawing.Color.Transparent
        Series1.Name = "Series"
        Series1.SmartLabelStyle.AllowOutsidePlotArea = System.Windows.Forms.DataVisualization.Charting.LabelOutsidePlotAreaStyle.No
        Series1.XValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.Single
        Series1.YValueType = System.Windows.Forms.DataVisualization.Charting.ChartValueType.Single
        Me.GraficoConsumo.Series.Add(Series1)
        Me.GraficoConsumo.Size = New System.Drawing.Size(475, 601)
        Me.GraficoConsumo.TabIndex = 232
        Title1.DockedToChartArea = "ChartArea"
        Title1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Title1.IsDockedInsideChartArea = False
        Title1.Name = "Title"
        Title1.Text = "x"
        Me.GraficoConsumo.Titles.Add(Title1)
        '
        'frmStatisticheConsumo
        '
        Me.AcceptButton = Me.btnAggiorna
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.CancelButton = Me.btnEsci
        Me.ClientSize = New System.Drawing.Size(796, 641)
        Me.Controls.Add(Me.KryptonPanel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmStatisticheConsumo"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Statistiche di Consumo"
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
        CType(Me.GraficoConsumo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents KryptonPanel As ComponentFactory.Krypton.Toolkit.KryptonPanel
    Friend WithEvents lblTitolo As System.Windows.Forms.Label
    Friend WithEvents btnEsci As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents btnAggiorna As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents lblErrPeriodo As System.Windows.Forms.Label
    Friend WithEvents GroupBoxView As ComponentFactory.Krypton.Toolkit.KryptonGroupBox
    Friend WithEvents lblTotaleImpianto As System.Windows.Forms.Label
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
    Friend WithEvents lblPeriodo As System.Windows.Forms.Label
    Friend WithEvents picSfondo As System.Windows.Forms.PictureBox
    Friend WithEvents GraficoConsumo As System.Windows.Forms.DataVisualization.Charting.Chart
End Class
