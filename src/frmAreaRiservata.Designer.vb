<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAreaRiservata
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
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Series1 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Title1 As System.Windows.Forms.DataVisualization.Charting.Title = New System.Windows.Forms.DataVisualization.Charting.Title()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAreaRiservata))
        Me.PanelAreaRiservata = New ComponentFactory.Krypton.Toolkit.KryptonPanel()
        Me.rbTotale = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton()
        Me.rbFascia4 = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton()
        Me.rbFascia3 = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton()
        Me.rbFascia2 = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton()
        Me.rbFascia1 = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton()
        Me.GroupBoxConsumiFasce = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox()
        Me.lblValuta4 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.lblValuta3 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.lblValuta2 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.lblValuta1 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.lblRicavoFascia2 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.lblRicavoFascia4 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.lblRicavoFascia3 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.lblRicavoFascia1 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.lblConsumoFascia2 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.lblConsumoFascia4 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.lblConsumoFascia3 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.lblConsumoFascia1 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.lblUDMFascia4 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.lblUDMFascia3 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.lblUDMFascia2 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.lblUDMFascia1 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.lblFascia4 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.lblFascia3 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.lblFascia2 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.lblFascia1 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.GraficoAreaRiservata = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.lblPeriodo = New System.Windows.Forms.Label()
        Me.btnAggiorna = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnEsci = New ComponentFactory.Krypton.Toolkit.KryptonButton()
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
        Me.picSfondo = New System.Windows.Forms.PictureBox()
        Me.lblTitolo = New System.Windows.Forms.Label()
        Me.PictureBox = New System.Windows.Forms.PictureBox()
        CType(Me.PanelAreaRiservata, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelAreaRiservata.SuspendLayout()
        CType(Me.GroupBoxConsumiFasce, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupBoxConsumiFasce.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxConsumiFasce.Panel.SuspendLayout()
        Me.GroupBoxConsumiFasce.SuspendLayout()
        CType(Me.GraficoAreaRiservata, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupBoxView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupBoxView.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxView.Panel.SuspendLayout()
        Me.GroupBoxView.SuspendLayout()
        CType(Me.cmbIniDay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbMese, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbAnno, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picSfondo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelAreaRiservata
        '
        Me.PanelAreaRiservata.Controls.Add(Me.PictureBox)
        Me.PanelAreaRiservata.Controls.Add(Me.rbTotale)
        Me.PanelAreaRiservata.Controls.Add(Me.rbFascia4)
        Me.PanelAreaRiservata.Controls.Add(Me.rbFascia3)
        Me.PanelAreaRiservata.Controls.Add(Me.rbFascia2)
        Me.PanelAreaRiservata.Controls.Add(Me.rbFascia1)
        Me.PanelAreaRiservata.Controls.Add(Me.GroupBoxConsumiFasce)
        Me.PanelAreaRiservata.Controls.Add(Me.GraficoAreaRiservata)
        Me.PanelAreaRiservata.Controls.Add(Me.lblPeriodo)
        Me.PanelAreaRiservata.Controls.Add(Me.btnAggiorna)
        Me.PanelAreaRiservata.Controls.Add(Me.btnEsci)
        Me.PanelAreaRiservata.Controls.Add(Me.GroupBoxView)
        Me.PanelAreaRiservata.Controls.Add(Me.picSfondo)
        Me.PanelAreaRiservata.Controls.Add(Me.lblTitolo)
        Me.PanelAreaRiservata.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelAreaRiservata.Location = New System.Drawing.Point(0, 0)
        Me.PanelAreaRiservata.Name = "PanelAreaRiservata"
        Me.PanelAreaRiservata.Size = New System.Drawing.Size(1275, 747)
        Me.PanelAreaRiservata.TabIndex = 0
        '
        'rbTotale
        '
        Me.rbTotale.AutoSize = False
        Me.rbTotale.Images.CheckedNormal = CType(resources.GetObject("rbTotale.Images.CheckedNormal"), System.Drawing.Image)
        Me.rbTotale.Images.CheckedPressed = CType(resources.GetObject("rbTotale.Images.CheckedPressed"), System.Drawing.Image)
        Me.rbTotale.Images.CheckedTracking = CType(resources.GetObject("rbTotale.Images.CheckedTracking"), System.Drawing.Image)
        Me.rbTotale.Images.UncheckedNormal = CType(resources.GetObject("rbTotale.Images.UncheckedNormal"), System.Drawing.Image)
        Me.rbTotale.Images.UncheckedPressed = CType(resources.GetObject("rbTotale.Images.UncheckedPressed"), System.Drawing.Image)
        Me.rbTotale.Images.UncheckedTracking = CType(resources.GetObject("rbTotale.Images.UncheckedTracking"), System.Drawing.Image)
        Me.rbTotale.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalPanel
        Me.rbTotale.Location = New System.Drawing.Point(983, 512)
        Me.rbTotale.Name = "rbTotale"
        Me.rbTotale.Size = New System.Drawing.Size(131, 29)
        Me.rbTotale.StateCommon.Image.ImageH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.rbTotale.StateCommon.Image.ImageV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.rbTotale.TabIndex = 9
        Me.rbTotale.Tag = "5"
        Me.rbTotale.Values.Text = "Totale"
        '
        'rbFascia4
        '
        Me.rbFascia4.AutoSize = False
        Me.rbFascia4.Images.CheckedNormal = CType(resources.GetObject("rbFascia4.Images.CheckedNormal"), System.Drawing.Image)
        Me.rbFascia4.Images.CheckedPressed = CType(resources.GetObject("rbFascia4.Images.CheckedPressed"), System.Drawing.Image)
        Me.rbFascia4.Images.CheckedTracking = CType(resources.GetObject("rbFascia4.Images.CheckedTracking"), System.Drawing.Image)
        Me.rbFascia4.Images.UncheckedNormal = CType(resources.GetObject("rbFascia4.Images.UncheckedNormal"), System.Drawing.Image)
        Me.rbFascia4.Images.UncheckedPressed = CType(resources.GetObject("rbFascia4.Images.UncheckedPressed"), System.Drawing.Image)
        Me.rbFascia4.Images.UncheckedTracking = CType(resources.GetObject("rbFascia4.Images.UncheckedTracking"), System.Drawing.Image)
        Me.rbFascia4.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalPanel
        Me.rbFascia4.Location = New System.Drawing.Point(983, 475)
        Me.rbFascia4.Name = "rbFascia4"
        Me.rbFascia4.Size = New System.Drawing.Size(131, 29)
        Me.rbFascia4.StateCommon.Image.ImageH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.rbFascia4.StateCommon.Image.ImageV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.rbFascia4.TabIndex = 8
        Me.rbFascia4.Tag = "4"
        Me.rbFascia4.Values.Text = "Fascia Oraria 4"
        '
        'rbFascia3
        '
        Me.rbFascia3.AutoSize = False
        Me.rbFascia3.Images.CheckedNormal = CType(resources.GetObject("rbFascia3.Images.CheckedNormal"), System.Drawing.Image)
        Me.rbFascia3.Images.CheckedPressed = CType(resources.GetObject("rbFascia3.Images.CheckedPressed"), System.Drawing.Image)
        Me.rbFascia3.Images.CheckedTracking = CType(resources.GetObject("rbFascia3.Images.CheckedTracking"), System.Drawing.Image)
        Me.rbFascia3.Images.UncheckedNormal = CType(resources.GetObject("rbFascia3.Images.UncheckedNormal"), System.Drawing.Image)
        Me.rbFascia3.Images.UncheckedPressed = CType(resources.GetObject("rbFascia3.Images.UncheckedPressed"), System.Drawing.Image)
        Me.rbFascia3.Images.UncheckedTracking = CType(resources.GetObject("rbFascia3.Images.UncheckedTracking"), System.Drawing.Image)
        Me.rbFascia3.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalPanel
        Me.rbFascia3.Location = New System.Drawing.Point(983, 438)
        Me.rbFascia3.Name = "rbFascia3"
        Me.rbFascia3.Size = New System.Drawing.Size(131, 29)
        Me.rbFascia3.StateCommon.Image.ImageH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.rbFascia3.StateCommon.Image.ImageV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.rbFascia3.TabIndex = 7
        Me.rbFascia3.Tag = "3"
        Me.rbFascia3.Values.Text = "Fascia Oraria 3"
        '
        'rbFascia2
        '
        Me.rbFascia2.AutoSize = False
        Me.rbFascia2.Images.CheckedNormal = CType(resources.GetObject("rbFascia2.Images.CheckedNormal"), System.Drawing.Image)
        Me.rbFascia2.Images.CheckedPressed = CType(resources.GetObject("rbFascia2.Images.CheckedPressed"), System.Drawing.Image)
        Me.rbFascia2.Images.CheckedTracking = CType(resources.GetObject("rbFascia2.Images.CheckedTracking"), System.Drawing.Image)
        Me.rbFascia2.Images.UncheckedNormal = CType(resources.GetObject("rbFascia2.Images.UncheckedNormal"), System.Drawing.Image)
        Me.rbFascia2.Images.UncheckedPressed = CType(resources.GetObject("rbFascia2.Images.UncheckedPressed"), System.Drawing.Image)
        Me.rbFascia2.Images.UncheckedTracking = CType(resources.GetObject("rbFascia2.Images.UncheckedTracking"), System.Drawing.Image)
        Me.rbFascia2.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalPanel
        Me.rbFascia2.Location = New System.Drawing.Point(983, 401)
        Me.rbFascia2.Name = "rbFascia2"
        Me.rbFascia2.Size = New System.Drawing.Size(131, 29)
        Me.rbFascia2.StateCommon.Image.ImageH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.rbFascia2.StateCommon.Image.ImageV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.rbFascia2.TabIndex = 6
        Me.rbFascia2.Tag = "2"
        Me.rbFascia2.Values.Text = "Fascia Oraria 2"
        '
        'rbFascia1
        '
        Me.rbFascia1.AutoSize = False
        Me.rbFascia1.Checked = True
        Me.rbFascia1.Images.CheckedNormal = CType(resources.GetObject("rbFascia1.Images.CheckedNormal"), System.Drawing.Image)
        Me.rbFascia1.Images.CheckedPressed = CType(resources.GetObject("rbFascia1.Images.CheckedPressed"), System.Drawing.Image)
        Me.rbFascia1.Images.CheckedTracking = CType(resources.GetObject("rbFascia1.Images.CheckedTracking"), System.Drawing.Image)
        Me.rbFascia1.Images.UncheckedNormal = CType(resources.GetObject("rbFascia1.Images.UncheckedNormal"), System.Drawing.Image)
        Me.rbFascia1.Images.UncheckedPressed = CType(resources.GetObject("rbFascia1.Images.UncheckedPressed"), System.Drawing.Image)
        Me.rbFascia1.Images.UncheckedTracking = CType(resources.GetObject("rbFascia1.Images.UncheckedTracking"), System.Drawing.Image)
        Me.rbFascia1.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalPanel
        Me.rbFascia1.Location = New System.Drawing.Point(983, 364)
        Me.rbFascia1.Name = "rbFascia1"
        Me.rbFascia1.Size = New System.Drawing.Size(131, 29)
        Me.rbFascia1.StateCommon.Image.ImageH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.rbFascia1.StateCommon.Image.ImageV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.rbFascia1.TabIndex = 5
        Me.rbFascia1.Tag = "0"
        Me.rbFascia1.Values.Text = "Fascia Oraria 1"
        '
        'GroupBoxConsumiFasce
        '
        Me.GroupBoxConsumiFasce.CaptionStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.BoldPanel
        Me.GroupBoxConsumiFasce.Location = New System.Drawing.Point(308, 29)
        Me.GroupBoxConsumiFasce.Name = "GroupBoxConsumiFasce"
        '
        'GroupBoxConsumiFasce.Panel
        '
        Me.GroupBoxConsumiFasce.Panel.Controls.Add(Me.lblValuta4)
        Me.GroupBoxConsumiFasce.Panel.Controls.Add(Me.lblValuta3)
        Me.GroupBoxConsumiFasce.Panel.Controls.Add(Me.lblValuta2)
        Me.GroupBoxConsumiFasce.Panel.Controls.Add(Me.lblValuta1)
        Me.GroupBoxConsumiFasce.Panel.Controls.Add(Me.lblRicavoFascia2)
        Me.GroupBoxConsumiFasce.Panel.Controls.Add(Me.lblRicavoFascia4)
        Me.GroupBoxConsumiFasce.Panel.Controls.Add(Me.lblRicavoFascia3)
        Me.GroupBoxConsumiFasce.Panel.Controls.Add(Me.lblRicavoFascia1)
        Me.GroupBoxConsumiFasce.Panel.Controls.Add(Me.lblConsumoFascia2)
        Me.GroupBoxConsumiFasce.Panel.Controls.Add(Me.lblConsumoFascia4)
        Me.GroupBoxConsumiFasce.Panel.Controls.Add(Me.lblConsumoFascia3)
        Me.GroupBoxConsumiFasce.Panel.Controls.Add(Me.lblConsumoFascia1)
        Me.GroupBoxConsumiFasce.Panel.Controls.Add(Me.lblUDMFascia4)
        Me.GroupBoxConsumiFasce.Panel.Controls.Add(Me.lblUDMFascia3)
        Me.GroupBoxConsumiFasce.Panel.Controls.Add(Me.lblUDMFascia2)
        Me.GroupBoxConsumiFasce.Panel.Controls.Add(Me.lblUDMFascia1)
        Me.GroupBoxConsumiFasce.Panel.Controls.Add(Me.lblFascia4)
        Me.GroupBoxConsumiFasce.Panel.Controls.Add(Me.lblFascia3)
        Me.GroupBoxConsumiFasce.Panel.Controls.Add(Me.lblFascia2)
        Me.GroupBoxConsumiFasce.Panel.Controls.Add(Me.lblFascia1)
        Me.GroupBoxConsumiFasce.Size = New System.Drawing.Size(659, 142)
        Me.GroupBoxConsumiFasce.TabIndex = 2
        Me.GroupBoxConsumiFasce.Text = "Consumi Totali"
        Me.GroupBoxConsumiFasce.Values.Heading = "Consumi Totali"
        '
        'lblValuta4
        '
        Me.lblValuta4.AutoSize = False
        Me.lblValuta4.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalPanel
        Me.lblValuta4.Location = New System.Drawing.Point(433, 90)
        Me.lblValuta4.Name = "lblValuta4"
        Me.lblValuta4.Size = New System.Drawing.Size(219, 22)
        Me.lblValuta4.StateCommon.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.lblValuta4.TabIndex = 19
        Me.lblValuta4.Values.Text = "Euro"
        '
        'lblValuta3
        '
        Me.lblValuta3.AutoSize = False
        Me.lblValuta3.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalPanel
        Me.lblValuta3.Location = New System.Drawing.Point(433, 63)
        Me.lblValuta3.Name = "lblValuta3"
        Me.lblValuta3.Size = New System.Drawing.Size(219, 22)
        Me.lblValuta3.StateCommon.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.lblValuta3.TabIndex = 18
        Me.lblValuta3.Values.Text = "Euro"
        '
        'lblValuta2
        '
        Me.lblValuta2.AutoSize = False
        Me.lblValuta2.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalPanel
        Me.lblValuta2.Location = New System.Drawing.Point(433, 36)
        Me.lblValuta2.Name = "lblValuta2"
        Me.lblValuta2.Size = New System.Drawing.Size(219, 22)
        Me.lblValuta2.StateCommon.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.lblValuta2.TabIndex = 17
        Me.lblValuta2.Values.Text = "Euro"
        '
        'lblValuta1
        '
        Me.lblValuta1.AutoSize = False
        Me.lblValuta1.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalPanel
        Me.lblValuta1.Location = New System.Drawing.Point(433, 9)
        Me.lblValuta1.Name = "lblValuta1"
        Me.lblValuta1.Size = New System.Drawing.Size(219, 22)
        Me.lblValuta1.StateCommon.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.lblValuta1.TabIndex = 16
        Me.lblValuta1.Values.Text = "Euro"
        '
        'lblRicavoFascia2
        '
        Me.lblRicavoFascia2.AutoSize = False
        Me.lblRicavoFascia2.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalPanel
        Me.lblRicavoFascia2.Location = New System.Drawing.Point(341, 36)
        Me.lblRicavoFascia2.Name = "lblRicavoFascia2"
        Me.lblRicavoFascia2.Size = New System.Drawing.Size(92, 22)
        Me.lblRicavoFascia2.StateCommon.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.lblRicavoFascia2.StateCommon.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.lblRicavoFascia2.TabIndex = 13
        Me.lblRicavoFascia2.Values.Text = "0.0"
        '
        'lblRicavoFascia4
        '
        Me.lblRicavoFascia4.AutoSize = False
        Me.lblRicavoFascia4.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalPanel
        Me.lblRicavoFascia4.Location = New System.Drawing.Point(341, 90)
        Me.lblRicavoFascia4.Name = "lblRicavoFascia4"
        Me.lblRicavoFascia4.Size = New System.Drawing.Size(92, 22)
        Me.lblRicavoFascia4.StateCommon.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.lblRicavoFascia4.StateCommon.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.lblRicavoFascia4.TabIndex = 15
        Me.lblRicavoFascia4.Values.Text = "0.0"
        '
        'lblRicavoFascia3
        '
        Me.lblRicavoFascia3.AutoSize = False
        Me.lblRicavoFascia3.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalPanel
        Me.lblRicavoFascia3.Location = New System.Drawing.Point(341, 63)
        Me.lblRicavoFascia3.Name = "lblRicavoFascia3"
        Me.lblRicavoFascia3.Size = New System.Drawing.Size(92, 22)
        Me.lblRicavoFascia3.StateCommon.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.lblRicavoFascia3.StateCommon.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.lblRicavoFascia3.TabIndex = 14
        Me.lblRicavoFascia3.Values.Text = "0.0"
        '
        'lblRicavoFascia1
        '
        Me.lblRicavoFascia1.AutoSize = False
        Me.lblRicavoFascia1.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalPanel
        Me.lblRicavoFascia1.Location = New System.Drawing.Point(341, 9)
        Me.lblRicavoFascia1.Name = "lblRicavoFascia1"
        Me.lblRicavoFascia1.Size = New System.Drawing.Size(92, 22)
        Me.lblRicavoFascia1.StateCommon.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.lblRicavoFascia1.StateCommon.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.lblRicavoFascia1.TabIndex = 12
        Me.lblRicavoFascia1.Values.Text = "0.0"
        '
        'lblConsumoFascia2
        '
        Me.lblConsumoFascia2.AutoSize = False
        Me.lblConsumoFascia2.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalPanel
        Me.lblConsumoFascia2.Location = New System.Drawing.Point(117, 36)
        Me.lblConsumoFascia2.Name = "lblConsumoFascia2"
        Me.lblConsumoFascia2.Size = New System.Drawing.Size(92, 22)
        Me.lblConsumoFascia2.StateCommon.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.lblConsumoFascia2.StateCommon.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.lblConsumoFascia2.TabIndex = 5
        Me.lblConsumoFascia2.Values.Text = "0.0"
        '
        'lblConsumoFascia4
        '
        Me.lblConsumoFascia4.AutoSize = False
        Me.lblConsumoFascia4.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalPanel
        Me.lblConsumoFascia4.Location = New System.Drawing.Point(117, 90)
        Me.lblConsumoFascia4.Name = "lblConsumoFascia4"
        Me.lblConsumoFascia4.Size = New System.Drawing.Size(92, 22)
        Me.lblConsumoFascia4.StateCommon.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.lblConsumoFascia4.StateCommon.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.lblConsumoFascia4.TabIndex = 7
        Me.lblConsumoFascia4.Values.Text = "0.0"
        '
        'lblConsumoFascia3
        '
        Me.lblConsumoFascia3.AutoSize = False
        Me.lblConsumoFascia3.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalPanel
        Me.lblConsumoFascia3.Location = New System.Drawing.Point(117, 63)
        Me.lblConsumoFascia3.Name = "lblConsumoFascia3"
        Me.lblConsumoFascia3.Size = New System.Drawing.Size(92, 22)
        Me.lblConsumoFascia3.StateCommon.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.lblConsumoFascia3.StateCommon.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.lblConsumoFascia3.TabIndex = 6
        Me.lblConsumoFascia3.Values.Text = "0.0"
        '
        'lblConsumoFascia1
        '
        Me.lblConsumoFascia1.AutoSize = False
        Me.lblConsumoFascia1.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalPanel
        Me.lblConsumoFascia1.Location = New System.Drawing.Point(117, 9)
        Me.lblConsumoFascia1.Name = "lblConsumoFascia1"
        Me.lblConsumoFascia1.Size = New System.Drawing.Size(92, 22)
        Me.lblConsumoFascia1.StateCommon.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.lblConsumoFascia1.StateCommon.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.lblConsumoFascia1.TabIndex = 4
        Me.lblConsumoFascia1.Values.Text = "0.0"
        '
        'lblUDMFascia4
        '
        Me.lblUDMFascia4.AutoSize = False
        Me.lblUDMFascia4.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalPanel
        Me.lblUDMFascia4.Location = New System.Drawing.Point(209, 90)
        Me.lblUDMFascia4.Name = "lblUDMFascia4"
        Me.lblUDMFascia4.Size = New System.Drawing.Size(132, 22)
        Me.lblUDMFascia4.StateCommon.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.lblUDMFascia4.StateCommon.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.lblUDMFascia4.TabIndex = 11
        Me.lblUDMFascia4.Values.Text = "kWh  >>>  Ricavo :"
        '
        'lblUDMFascia3
        '
        Me.lblUDMFascia3.AutoSize = False
        Me.lblUDMFascia3.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalPanel
        Me.lblUDMFascia3.Location = New System.Drawing.Point(209, 63)
        Me.lblUDMFascia3.Name = "lblUDMFascia3"
        Me.lblUDMFascia3.Size = New System.Drawing.Size(132, 22)
        Me.lblUDMFascia3.StateCommon.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.lblUDMFascia3.StateCommon.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.lblUDMFascia3.TabIndex = 10
        Me.lblUDMFascia3.Values.Text = "kWh  >>>  Ricavo :"
        '
        'lblUDMFascia2
        '
        Me.lblUDMFascia2.AutoSize = False
        Me.lblUDMFascia2.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalPanel
        Me.lblUDMFascia2.Location = New System.Drawing.Point(209, 36)
        Me.lblUDMFascia2.Name = "lblUDMFascia2"
        Me.lblUDMFascia2.Size = New System.Drawing.Size(132, 22)
        Me.lblUDMFascia2.StateCommon.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.lblUDMFascia2.StateCommon.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.lblUDMFascia2.TabIndex = 9
        Me.lblUDMFascia2.Values.Text = "kWh  >>>  Ricavo :"
        '
        'lblUDMFascia1
        '
        Me.lblUDMFascia1.AutoSize = False
        Me.lblUDMFascia1.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalPanel
        Me.lblUDMFascia1.Location = New System.Drawing.Point(209, 9)
        Me.lblUDMFascia1.Name = "lblUDMFascia1"
        Me.lblUDMFascia1.Size = New System.Drawing.Size(132, 22)
        Me.lblUDMFascia1.StateCommon.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.lblUDMFascia1.StateCommon.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.lblUDMFascia1.TabIndex = 8
        Me.lblUDMFascia1.Values.Text = "kWh  >>>  Ricavo :"
        '
        'lblFascia4
        '
        Me.lblFascia4.AutoSize = False
        Me.lblFascia4.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalPanel
        Me.lblFascia4.Location = New System.Drawing.Point(3, 90)
        Me.lblFascia4.Name = "lblFascia4"
        Me.lblFascia4.Size = New System.Drawing.Size(114, 22)
        Me.lblFascia4.StateCommon.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.lblFascia4.StateCommon.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.lblFascia4.TabIndex = 3
        Me.lblFascia4.Values.Text = "Fascia Oraria 4 :"
        '
        'lblFascia3
        '
        Me.lblFascia3.AutoSize = False
        Me.lblFascia3.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalPanel
        Me.lblFascia3.Location = New System.Drawing.Point(3, 63)
        Me.lblFascia3.Name = "lblFascia3"
        Me.lblFascia3.Size = New System.Drawing.Size(114, 22)
        Me.lblFascia3.StateCommon.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.lblFascia3.StateCommon.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.lblFascia3.TabIndex = 2
        Me.lblFascia3.Values.Text = "Fascia Oraria 3 :"
        '
        'lblFascia2
        '
        Me.lblFascia2.AutoSize = False
        Me.lblFascia2.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalPanel
        Me.lblFascia2.Location = New System.Drawing.Point(3, 36)
        Me.lblFascia2.Name = "lblFascia2"
        Me.lblFascia2.Size = New System.Drawing.Size(114, 22)
        Me.lblFascia2.StateCommon.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.lblFascia2.StateCommon.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.lblFascia2.TabIndex = 1
        Me.lblFascia2.Values.Text = "Fascia Oraria 2 :"
        '
        'lblFascia1
        '
        Me.lblFascia1.AutoSize = False
        Me.lblFascia1.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalPanel
        Me.lblFascia1.Location = New System.Drawing.Point(3, 9)
        Me.lblFascia1.Name = "lblFascia1"
        Me.lblFascia1.Size = New System.Drawing.Size(114, 22)
        Me.lblFascia1.StateCommon.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.lblFascia1.StateCommon.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.lblFascia1.TabIndex = 0
        Me.lblFascia1.Values.Text = "Fascia Oraria 1 :"
        '
        'GraficoAreaRiservata
        '
        ChartArea1.AxisX.IsMarginVisible = False
        ChartArea1.AxisX.LineWidth = 3
        ChartArea1.AxisX.MajorGrid.LineColor = System.Drawing.Color.Gray
        ChartArea1.AxisX.MajorGrid.LineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dash
        ChartArea1.AxisY.LineWidth = 3
        ChartArea1.AxisY.MajorGrid.LineColor = System.Drawing.Color.Gray
        ChartArea1.AxisY.MajorGrid.LineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Dash
        ChartArea1.Name = "ChartArea"
        Me.GraficoAreaRiservata.ChartAreas.Add(ChartArea1)
        Me.GraficoAreaRiservata.Location = New System.Drawing.Point(12, 187)
        Me.GraficoAreaRiservata.Name = "GraficoAreaRiservata"
        Me.GraficoAreaRiservata.Palette = System.Windows.Forms.DataVisualization.Charting.ChartColorPalette.Fire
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
        Me.GraficoAreaRiservata.Series.Add(Series1)
        Me.GraficoAreaRiservata.Size = New System.Drawing.Size(955, 548)
        Me.GraficoAreaRiservata.TabIndex = 3
        Title1.DockedToChartArea = "ChartArea"
        Title1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Title1.IsDockedInsideChartArea = False
        Title1.Name = "Title"
        Title1.Text = "x"
        Me.GraficoAreaRiservata.Titles.Add(Title1)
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
        Me.lblPeriodo.TabIndex = 10
        Me.lblPeriodo.Text = "x"
        Me.lblPeriodo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnAggiorna
        '
        Me.btnAggiorna.Location = New System.Drawing.Point(976, 657)
        Me.btnAggiorna.Name = "btnAggiorna"
        Me.btnAggiorna.Size = New System.Drawing.Size(142, 60)
        Me.btnAggiorna.TabIndex = 11
        Me.btnAggiorna.Values.Image = CType(resources.GetObject("btnAggiorna.Values.Image"), System.Drawing.Image)
        Me.btnAggiorna.Values.Text = "Aggiorna [ F1 ]"
        '
        'btnEsci
        '
        Me.btnEsci.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnEsci.Location = New System.Drawing.Point(1127, 657)
        Me.btnEsci.Name = "btnEsci"
        Me.btnEsci.Size = New System.Drawing.Size(142, 60)
        Me.btnEsci.TabIndex = 12
        Me.btnEsci.Values.Image = CType(resources.GetObject("btnEsci.Values.Image"), System.Drawing.Image)
        Me.btnEsci.Values.Text = "Esci [ F4 ]"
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
        Me.GroupBoxView.TabIndex = 4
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
        Me.lblUtenzaSelezionata.TabIndex = 0
        Me.lblUtenzaSelezionata.Text = "Tutte le Utenze"
        Me.lblUtenzaSelezionata.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmbIniDay
        '
        Me.cmbIniDay.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbIniDay.DropDownWidth = 194
        Me.cmbIniDay.Location = New System.Drawing.Point(145, 210)
        Me.cmbIniDay.Name = "cmbIniDay"
        Me.cmbIniDay.Size = New System.Drawing.Size(139, 21)
        Me.cmbIniDay.TabIndex = 9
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
        Me.lblIniDay.TabIndex = 8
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
        Me.cmbMese.TabIndex = 6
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
        Me.lblMese.TabIndex = 5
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
        Me.cmbAnno.TabIndex = 3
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
        Me.lblAnno.TabIndex = 2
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
        Me.rbGiornaliero.TabIndex = 10
        Me.rbGiornaliero.Tag = "3"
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
        Me.rbSettimanale.TabIndex = 7
        Me.rbSettimanale.Tag = "2"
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
        Me.rbAnnule.TabIndex = 1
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
        Me.rbMensile.TabIndex = 4
        Me.rbMensile.Tag = "1"
        Me.rbMensile.Values.Text = "Mensile"
        '
        'picSfondo
        '
        Me.picSfondo.BackColor = System.Drawing.Color.Transparent
        Me.picSfondo.Image = CType(resources.GetObject("picSfondo.Image"), System.Drawing.Image)
        Me.picSfondo.ImageLocation = ""
        Me.picSfondo.Location = New System.Drawing.Point(1118, 337)
        Me.picSfondo.Name = "picSfondo"
        Me.picSfondo.Size = New System.Drawing.Size(151, 232)
        Me.picSfondo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.picSfondo.TabIndex = 23
        Me.picSfondo.TabStop = False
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
        Me.lblTitolo.TabIndex = 0
        Me.lblTitolo.Text = "Area Riservata"
        Me.lblTitolo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PictureBox
        '
        Me.PictureBox.BackColor = System.Drawing.Color.White
        Me.PictureBox.Image = CType(resources.GetObject("PictureBox.Image"), System.Drawing.Image)
        Me.PictureBox.Location = New System.Drawing.Point(12, 29)
        Me.PictureBox.Name = "PictureBox"
        Me.PictureBox.Size = New System.Drawing.Size(290, 142)
        Me.PictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox.TabIndex = 216
        Me.PictureBox.TabStop = False
        '
        'frmAreaRiservata
        '
        Me.AcceptButton = Me.btnAggiorna
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnEsci
        Me.ClientSize = New System.Drawing.Size(1275, 747)
        Me.Controls.Add(Me.PanelAreaRiservata)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAreaRiservata"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Area Riservata"
        CType(Me.PanelAreaRiservata, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelAreaRiservata.ResumeLayout(False)
        CType(Me.GroupBoxConsumiFasce.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxConsumiFasce.Panel.ResumeLayout(False)
        CType(Me.GroupBoxConsumiFasce, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxConsumiFasce.ResumeLayout(False)
        CType(Me.GraficoAreaRiservata, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupBoxView.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxView.Panel.ResumeLayout(False)
        CType(Me.GroupBoxView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxView.ResumeLayout(False)
        CType(Me.cmbIniDay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbMese, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbAnno, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picSfondo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelAreaRiservata As ComponentFactory.Krypton.Toolkit.KryptonPanel
    Friend WithEvents lblTitolo As System.Windows.Forms.Label
    Friend WithEvents picSfondo As System.Windows.Forms.PictureBox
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
    Friend WithEvents lblPeriodo As System.Windows.Forms.Label
    Friend WithEvents btnAggiorna As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents btnEsci As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents GraficoAreaRiservata As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents GroupBoxConsumiFasce As ComponentFactory.Krypton.Toolkit.KryptonGroupBox
    Friend WithEvents lblConsumoFascia2 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblConsumoFascia4 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblConsumoFascia3 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblConsumoFascia1 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblUDMFascia4 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblUDMFascia3 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblUDMFascia2 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblUDMFascia1 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblFascia4 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblFascia3 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblFascia2 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblFascia1 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents rbFascia4 As ComponentFactory.Krypton.Toolkit.KryptonRadioButton
    Friend WithEvents rbFascia3 As ComponentFactory.Krypton.Toolkit.KryptonRadioButton
    Friend WithEvents rbFascia2 As ComponentFactory.Krypton.Toolkit.KryptonRadioButton
    Friend WithEvents rbFascia1 As ComponentFactory.Krypton.Toolkit.KryptonRadioButton
    Friend WithEvents rbTotale As ComponentFactory.Krypton.Toolkit.KryptonRadioButton
    Friend WithEvents lblValuta4 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblValuta3 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblValuta2 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblValuta1 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblRicavoFascia2 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblRicavoFascia4 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblRicavoFascia3 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblRicavoFascia1 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents PictureBox As System.Windows.Forms.PictureBox
End Class
