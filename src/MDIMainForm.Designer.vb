<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MDIMain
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MDIMain))
        Me.PanelSLC = New ComponentFactory.Krypton.Toolkit.KryptonPanel()
        Me.SplitContainerDisplay = New ComponentFactory.Krypton.Toolkit.KryptonSplitContainer()
        Me.KryptonGroupBox5 = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox()
        Me.lblImpianto = New System.Windows.Forms.Label()
        Me.btnScarica = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnStatConsumo = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnManutenzione = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.KryptonGroupBox1 = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox()
        Me.btnLogOut = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnEsci = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.lblProgramma = New System.Windows.Forms.Label()
        Me.PictureBox = New System.Windows.Forms.PictureBox()
        Me.KryptonGroupBox3 = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox()
        Me.btnRubricaClienti = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.lblGenerali = New System.Windows.Forms.Label()
        Me.btnAreaRiservata = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnConfigImpianto = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.KryptonGroupBox2 = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox()
        Me.lblImpInfo = New System.Windows.Forms.Label()
        Me.btnInfo = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnInfoProgetto = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnImpostazioniModem = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnOpzioni = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.KryptonGroupBox4 = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox()
        Me.btnClienteUtenza = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.lblGestioneDati = New System.Windows.Forms.Label()
        Me.btnCostiCredito = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnStatApprovvigionamento = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnContabilita = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.SplitContainerStrumenti = New ComponentFactory.Krypton.Toolkit.KryptonSplitContainer()
        Me.TreeViewImpianto = New System.Windows.Forms.TreeView()
        Me.ImageListIcone16x16 = New System.Windows.Forms.ImageList(Me.components)
        Me.lblUtenze = New System.Windows.Forms.Label()
        Me.lblCalendario = New System.Windows.Forms.Label()
        Me.MonthCalendar = New System.Windows.Forms.MonthCalendar()
        Me.StatusStripMain = New System.Windows.Forms.StatusStrip()
        Me.tssLinguaPC = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tssSeparator1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tssSelCOM = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tssSeparator2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tssBaudRateOnline = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tssSeparator3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tssTema = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tssSeparator4 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tssModem = New System.Windows.Forms.ToolStripStatusLabel()
        Me.VALNOTRA_Manager = New ComponentFactory.Krypton.Toolkit.KryptonManager(Me.components)
        Me.NotifyIcon = New System.Windows.Forms.NotifyIcon(Me.components)
        CType(Me.PanelSLC, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelSLC.SuspendLayout()
        CType(Me.SplitContainerDisplay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainerDisplay.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerDisplay.Panel1.SuspendLayout()
        CType(Me.SplitContainerDisplay.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerDisplay.Panel2.SuspendLayout()
        Me.SplitContainerDisplay.SuspendLayout()
        CType(Me.KryptonGroupBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonGroupBox5.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroupBox5.Panel.SuspendLayout()
        Me.KryptonGroupBox5.SuspendLayout()
        CType(Me.KryptonGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonGroupBox1.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroupBox1.Panel.SuspendLayout()
        Me.KryptonGroupBox1.SuspendLayout()
        CType(Me.PictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonGroupBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonGroupBox3.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroupBox3.Panel.SuspendLayout()
        Me.KryptonGroupBox3.SuspendLayout()
        CType(Me.KryptonGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonGroupBox2.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroupBox2.Panel.SuspendLayout()
        Me.KryptonGroupBox2.SuspendLayout()
        CType(Me.KryptonGroupBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonGroupBox4.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroupBox4.Panel.SuspendLayout()
        Me.KryptonGroupBox4.SuspendLayout()
        CType(Me.SplitContainerStrumenti, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainerStrumenti.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerStrumenti.Panel1.SuspendLayout()
        CType(Me.SplitContainerStrumenti.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerStrumenti.Panel2.SuspendLayout()
        Me.SplitContainerStrumenti.SuspendLayout()
        Me.StatusStripMain.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelSLC
        '
        Me.PanelSLC.Controls.Add(Me.SplitContainerDisplay)
        Me.PanelSLC.Controls.Add(Me.StatusStripMain)
        Me.PanelSLC.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelSLC.Location = New System.Drawing.Point(0, 0)
        Me.PanelSLC.Name = "PanelSLC"
        Me.PanelSLC.Size = New System.Drawing.Size(1238, 665)
        Me.PanelSLC.TabIndex = 0
        '
        'SplitContainerDisplay
        '
        Me.SplitContainerDisplay.Cursor = System.Windows.Forms.Cursors.Default
        Me.SplitContainerDisplay.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerDisplay.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainerDisplay.IsSplitterFixed = True
        Me.SplitContainerDisplay.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainerDisplay.Name = "SplitContainerDisplay"
        '
        'SplitContainerDisplay.Panel1
        '
        Me.SplitContainerDisplay.Panel1.Controls.Add(Me.KryptonGroupBox5)
        Me.SplitContainerDisplay.Panel1.Controls.Add(Me.KryptonGroupBox1)
        Me.SplitContainerDisplay.Panel1.Controls.Add(Me.KryptonGroupBox3)
        Me.SplitContainerDisplay.Panel1.Controls.Add(Me.KryptonGroupBox2)
        Me.SplitContainerDisplay.Panel1.Controls.Add(Me.KryptonGroupBox4)
        Me.SplitContainerDisplay.Panel1MinSize = 250
        '
        'SplitContainerDisplay.Panel2
        '
        Me.SplitContainerDisplay.Panel2.Controls.Add(Me.SplitContainerStrumenti)
        Me.SplitContainerDisplay.SeparatorStyle = ComponentFactory.Krypton.Toolkit.SeparatorStyle.HighProfile
        Me.SplitContainerDisplay.Size = New System.Drawing.Size(1238, 615)
        Me.SplitContainerDisplay.SplitterDistance = 996
        Me.SplitContainerDisplay.TabIndex = 1
        '
        'KryptonGroupBox5
        '
        Me.KryptonGroupBox5.Location = New System.Drawing.Point(12, 417)
        Me.KryptonGroupBox5.Name = "KryptonGroupBox5"
        '
        'KryptonGroupBox5.Panel
        '
        Me.KryptonGroupBox5.Panel.Controls.Add(Me.lblImpianto)
        Me.KryptonGroupBox5.Panel.Controls.Add(Me.btnScarica)
        Me.KryptonGroupBox5.Panel.Controls.Add(Me.btnStatConsumo)
        Me.KryptonGroupBox5.Panel.Controls.Add(Me.btnManutenzione)
        Me.KryptonGroupBox5.Size = New System.Drawing.Size(564, 195)
        Me.KryptonGroupBox5.TabIndex = 4
        Me.KryptonGroupBox5.Values.Heading = ""
        '
        'lblImpianto
        '
        Me.lblImpianto.BackColor = System.Drawing.Color.LightSeaGreen
        Me.lblImpianto.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblImpianto.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblImpianto.ForeColor = System.Drawing.Color.White
        Me.lblImpianto.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblImpianto.Location = New System.Drawing.Point(0, 0)
        Me.lblImpianto.Name = "lblImpianto"
        Me.lblImpianto.Size = New System.Drawing.Size(560, 25)
        Me.lblImpianto.TabIndex = 0
        Me.lblImpianto.Text = "Gestione Impianto"
        Me.lblImpianto.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnScarica
        '
        Me.btnScarica.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        Me.btnScarica.Location = New System.Drawing.Point(370, 28)
        Me.btnScarica.Name = "btnScarica"
        Me.btnScarica.Size = New System.Drawing.Size(171, 156)
        Me.btnScarica.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.btnScarica.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.btnScarica.TabIndex = 6
        Me.btnScarica.Values.Image = CType(resources.GetObject("btnScarica.Values.Image"), System.Drawing.Image)
        Me.btnScarica.Values.Text = "Scarica Dati [ F9 ]"
        '
        'btnStatConsumo
        '
        Me.btnStatConsumo.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        Me.btnStatConsumo.Location = New System.Drawing.Point(16, 28)
        Me.btnStatConsumo.Name = "btnStatConsumo"
        Me.btnStatConsumo.Size = New System.Drawing.Size(171, 156)
        Me.btnStatConsumo.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.btnStatConsumo.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.btnStatConsumo.TabIndex = 4
        Me.btnStatConsumo.Values.Image = CType(resources.GetObject("btnStatConsumo.Values.Image"), System.Drawing.Image)
        Me.btnStatConsumo.Values.Text = "Statistiche di Consumo [ F7 ]"
        '
        'btnManutenzione
        '
        Me.btnManutenzione.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        Me.btnManutenzione.Enabled = False
        Me.btnManutenzione.Location = New System.Drawing.Point(193, 28)
        Me.btnManutenzione.Name = "btnManutenzione"
        Me.btnManutenzione.Size = New System.Drawing.Size(171, 156)
        Me.btnManutenzione.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.btnManutenzione.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.btnManutenzione.TabIndex = 5
        Me.btnManutenzione.Values.Image = CType(resources.GetObject("btnManutenzione.Values.Image"), System.Drawing.Image)
        Me.btnManutenzione.Values.Text = "Manutenzione [ F8 ]"
        '
        'KryptonGroupBox1
        '
        Me.KryptonGroupBox1.Location = New System.Drawing.Point(595, 12)
        Me.KryptonGroupBox1.Name = "KryptonGroupBox1"
        '
        'KryptonGroupBox1.Panel
        '
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.btnEsci)
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.lblProgramma)
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.btnLogOut)
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.PictureBox)
        Me.KryptonGroupBox1.Size = New System.Drawing.Size(389, 195)
        Me.KryptonGroupBox1.TabIndex = 1
        Me.KryptonGroupBox1.Values.Heading = ""
        '
        'btnLogOut
        '
        Me.btnLogOut.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        Me.btnLogOut.Location = New System.Drawing.Point(195, 28)
        Me.btnLogOut.Name = "btnLogOut"
        Me.btnLogOut.Size = New System.Drawing.Size(171, 156)
        Me.btnLogOut.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.btnLogOut.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.btnLogOut.TabIndex = 216
        Me.btnLogOut.Values.Image = CType(resources.GetObject("btnLogOut.Values.Image"), System.Drawing.Image)
        Me.btnLogOut.Values.Text = "Log Out [ F11 ]"
        '
        'btnEsci
        '
        Me.btnEsci.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        Me.btnEsci.Location = New System.Drawing.Point(18, 28)
        Me.btnEsci.Name = "btnEsci"
        Me.btnEsci.Size = New System.Drawing.Size(171, 156)
        Me.btnEsci.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.btnEsci.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.btnEsci.TabIndex = 3
        Me.btnEsci.Values.Image = CType(resources.GetObject("btnEsci.Values.Image"), System.Drawing.Image)
        Me.btnEsci.Values.Text = "Esci [ F12 ]"
        '
        'lblProgramma
        '
        Me.lblProgramma.BackColor = System.Drawing.Color.LightSeaGreen
        Me.lblProgramma.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblProgramma.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProgramma.ForeColor = System.Drawing.Color.White
        Me.lblProgramma.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblProgramma.Location = New System.Drawing.Point(0, 0)
        Me.lblProgramma.Name = "lblProgramma"
        Me.lblProgramma.Size = New System.Drawing.Size(385, 25)
        Me.lblProgramma.TabIndex = 0
        Me.lblProgramma.Text = "Programma"
        Me.lblProgramma.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PictureBox
        '
        Me.PictureBox.BackColor = System.Drawing.Color.White
        Me.PictureBox.Image = CType(resources.GetObject("PictureBox.Image"), System.Drawing.Image)
        Me.PictureBox.Location = New System.Drawing.Point(195, 28)
        Me.PictureBox.Name = "PictureBox"
        Me.PictureBox.Size = New System.Drawing.Size(171, 156)
        Me.PictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox.TabIndex = 215
        Me.PictureBox.TabStop = False
        '
        'KryptonGroupBox3
        '
        Me.KryptonGroupBox3.Location = New System.Drawing.Point(12, 12)
        Me.KryptonGroupBox3.Name = "KryptonGroupBox3"
        '
        'KryptonGroupBox3.Panel
        '
        Me.KryptonGroupBox3.Panel.Controls.Add(Me.btnRubricaClienti)
        Me.KryptonGroupBox3.Panel.Controls.Add(Me.lblGenerali)
        Me.KryptonGroupBox3.Panel.Controls.Add(Me.btnAreaRiservata)
        Me.KryptonGroupBox3.Panel.Controls.Add(Me.btnConfigImpianto)
        Me.KryptonGroupBox3.Size = New System.Drawing.Size(564, 195)
        Me.KryptonGroupBox3.TabIndex = 0
        Me.KryptonGroupBox3.Values.Heading = ""
        '
        'btnRubricaClienti
        '
        Me.btnRubricaClienti.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        Me.btnRubricaClienti.Location = New System.Drawing.Point(372, 28)
        Me.btnRubricaClienti.Name = "btnRubricaClienti"
        Me.btnRubricaClienti.Size = New System.Drawing.Size(171, 156)
        Me.btnRubricaClienti.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.btnRubricaClienti.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.btnRubricaClienti.TabIndex = 3
        Me.btnRubricaClienti.Values.Image = CType(resources.GetObject("btnRubricaClienti.Values.Image"), System.Drawing.Image)
        Me.btnRubricaClienti.Values.Text = "Rubrica Clienti [ F3 ]"
        '
        'lblGenerali
        '
        Me.lblGenerali.BackColor = System.Drawing.Color.LightSeaGreen
        Me.lblGenerali.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblGenerali.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGenerali.ForeColor = System.Drawing.Color.White
        Me.lblGenerali.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblGenerali.Location = New System.Drawing.Point(0, 0)
        Me.lblGenerali.Name = "lblGenerali"
        Me.lblGenerali.Size = New System.Drawing.Size(560, 25)
        Me.lblGenerali.TabIndex = 0
        Me.lblGenerali.Text = "Comandi Generali"
        Me.lblGenerali.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnAreaRiservata
        '
        Me.btnAreaRiservata.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        Me.btnAreaRiservata.Location = New System.Drawing.Point(195, 28)
        Me.btnAreaRiservata.Name = "btnAreaRiservata"
        Me.btnAreaRiservata.Size = New System.Drawing.Size(171, 156)
        Me.btnAreaRiservata.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.btnAreaRiservata.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.btnAreaRiservata.TabIndex = 2
        Me.btnAreaRiservata.Values.Image = CType(resources.GetObject("btnAreaRiservata.Values.Image"), System.Drawing.Image)
        Me.btnAreaRiservata.Values.Text = "Area Riservata [ F2 ]"
        '
        'btnConfigImpianto
        '
        Me.btnConfigImpianto.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        Me.btnConfigImpianto.Location = New System.Drawing.Point(18, 28)
        Me.btnConfigImpianto.Name = "btnConfigImpianto"
        Me.btnConfigImpianto.Size = New System.Drawing.Size(171, 156)
        Me.btnConfigImpianto.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.btnConfigImpianto.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.btnConfigImpianto.TabIndex = 1
        Me.btnConfigImpianto.Values.Image = CType(resources.GetObject("btnConfigImpianto.Values.Image"), System.Drawing.Image)
        Me.btnConfigImpianto.Values.Text = "Configuratore Impianto [ F1 ]"
        '
        'KryptonGroupBox2
        '
        Me.KryptonGroupBox2.Location = New System.Drawing.Point(595, 213)
        Me.KryptonGroupBox2.Name = "KryptonGroupBox2"
        '
        'KryptonGroupBox2.Panel
        '
        Me.KryptonGroupBox2.Panel.Controls.Add(Me.lblImpInfo)
        Me.KryptonGroupBox2.Panel.Controls.Add(Me.btnInfo)
        Me.KryptonGroupBox2.Panel.Controls.Add(Me.btnInfoProgetto)
        Me.KryptonGroupBox2.Panel.Controls.Add(Me.btnImpostazioniModem)
        Me.KryptonGroupBox2.Panel.Controls.Add(Me.btnOpzioni)
        Me.KryptonGroupBox2.Size = New System.Drawing.Size(389, 399)
        Me.KryptonGroupBox2.TabIndex = 3
        Me.KryptonGroupBox2.Values.Heading = ""
        '
        'lblImpInfo
        '
        Me.lblImpInfo.BackColor = System.Drawing.Color.LightSeaGreen
        Me.lblImpInfo.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblImpInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblImpInfo.ForeColor = System.Drawing.Color.White
        Me.lblImpInfo.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblImpInfo.Location = New System.Drawing.Point(0, 0)
        Me.lblImpInfo.Name = "lblImpInfo"
        Me.lblImpInfo.Size = New System.Drawing.Size(385, 25)
        Me.lblImpInfo.TabIndex = 0
        Me.lblImpInfo.Text = "Impostazioni e Informazioni"
        Me.lblImpInfo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnInfo
        '
        Me.btnInfo.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        Me.btnInfo.Location = New System.Drawing.Point(195, 232)
        Me.btnInfo.Name = "btnInfo"
        Me.btnInfo.Size = New System.Drawing.Size(171, 156)
        Me.btnInfo.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.btnInfo.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.btnInfo.TabIndex = 4
        Me.btnInfo.Values.Image = CType(resources.GetObject("btnInfo.Values.Image"), System.Drawing.Image)
        Me.btnInfo.Values.Text = "Help + Doc [ CTRL+F11 ]"
        '
        'btnInfoProgetto
        '
        Me.btnInfoProgetto.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        Me.btnInfoProgetto.Location = New System.Drawing.Point(195, 28)
        Me.btnInfoProgetto.Name = "btnInfoProgetto"
        Me.btnInfoProgetto.Size = New System.Drawing.Size(171, 156)
        Me.btnInfoProgetto.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.btnInfoProgetto.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.btnInfoProgetto.TabIndex = 2
        Me.btnInfoProgetto.Values.Image = CType(resources.GetObject("btnInfoProgetto.Values.Image"), System.Drawing.Image)
        Me.btnInfoProgetto.Values.Text = "Informazioni Impianto [ F11 ]"
        '
        'btnImpostazioniModem
        '
        Me.btnImpostazioniModem.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        Me.btnImpostazioniModem.Location = New System.Drawing.Point(18, 232)
        Me.btnImpostazioniModem.Name = "btnImpostazioniModem"
        Me.btnImpostazioniModem.Size = New System.Drawing.Size(171, 156)
        Me.btnImpostazioniModem.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.btnImpostazioniModem.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.btnImpostazioniModem.TabIndex = 3
        Me.btnImpostazioniModem.Values.Image = CType(resources.GetObject("btnImpostazioniModem.Values.Image"), System.Drawing.Image)
        Me.btnImpostazioniModem.Values.Text = "Modem [ CTRL+F10 ]"
        '
        'btnOpzioni
        '
        Me.btnOpzioni.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        Me.btnOpzioni.Location = New System.Drawing.Point(18, 28)
        Me.btnOpzioni.Name = "btnOpzioni"
        Me.btnOpzioni.Size = New System.Drawing.Size(171, 156)
        Me.btnOpzioni.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.btnOpzioni.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.btnOpzioni.TabIndex = 1
        Me.btnOpzioni.Values.Image = CType(resources.GetObject("btnOpzioni.Values.Image"), System.Drawing.Image)
        Me.btnOpzioni.Values.Text = "Impostazioni [ F10 ]"
        '
        'KryptonGroupBox4
        '
        Me.KryptonGroupBox4.Location = New System.Drawing.Point(12, 213)
        Me.KryptonGroupBox4.Name = "KryptonGroupBox4"
        '
        'KryptonGroupBox4.Panel
        '
        Me.KryptonGroupBox4.Panel.Controls.Add(Me.btnClienteUtenza)
        Me.KryptonGroupBox4.Panel.Controls.Add(Me.lblGestioneDati)
        Me.KryptonGroupBox4.Panel.Controls.Add(Me.btnCostiCredito)
        Me.KryptonGroupBox4.Panel.Controls.Add(Me.btnStatApprovvigionamento)
        Me.KryptonGroupBox4.Panel.Controls.Add(Me.btnContabilita)
        Me.KryptonGroupBox4.Size = New System.Drawing.Size(564, 195)
        Me.KryptonGroupBox4.TabIndex = 2
        Me.KryptonGroupBox4.Values.Heading = ""
        '
        'btnClienteUtenza
        '
        Me.btnClienteUtenza.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        Me.btnClienteUtenza.Location = New System.Drawing.Point(370, 28)
        Me.btnClienteUtenza.Name = "btnClienteUtenza"
        Me.btnClienteUtenza.Size = New System.Drawing.Size(171, 156)
        Me.btnClienteUtenza.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.btnClienteUtenza.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.btnClienteUtenza.TabIndex = 217
        Me.btnClienteUtenza.Values.Image = CType(resources.GetObject("btnClienteUtenza.Values.Image"), System.Drawing.Image)
        Me.btnClienteUtenza.Values.Text = "Cliente - Utenza [ F6 ]"
        '
        'lblGestioneDati
        '
        Me.lblGestioneDati.BackColor = System.Drawing.Color.LightSeaGreen
        Me.lblGestioneDati.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblGestioneDati.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGestioneDati.ForeColor = System.Drawing.Color.White
        Me.lblGestioneDati.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblGestioneDati.Location = New System.Drawing.Point(0, 0)
        Me.lblGestioneDati.Name = "lblGestioneDati"
        Me.lblGestioneDati.Size = New System.Drawing.Size(560, 25)
        Me.lblGestioneDati.TabIndex = 0
        Me.lblGestioneDati.Text = "Gestione Dati"
        Me.lblGestioneDati.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnCostiCredito
        '
        Me.btnCostiCredito.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        Me.btnCostiCredito.Location = New System.Drawing.Point(370, 28)
        Me.btnCostiCredito.Name = "btnCostiCredito"
        Me.btnCostiCredito.Size = New System.Drawing.Size(171, 156)
        Me.btnCostiCredito.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.btnCostiCredito.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.btnCostiCredito.TabIndex = 3
        Me.btnCostiCredito.Values.Image = CType(resources.GetObject("btnCostiCredito.Values.Image"), System.Drawing.Image)
        Me.btnCostiCredito.Values.Text = "Costi e Credito [ F6 ]"
        '
        'btnStatApprovvigionamento
        '
        Me.btnStatApprovvigionamento.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        Me.btnStatApprovvigionamento.Location = New System.Drawing.Point(16, 28)
        Me.btnStatApprovvigionamento.Name = "btnStatApprovvigionamento"
        Me.btnStatApprovvigionamento.Size = New System.Drawing.Size(171, 156)
        Me.btnStatApprovvigionamento.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.btnStatApprovvigionamento.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.btnStatApprovvigionamento.TabIndex = 1
        Me.btnStatApprovvigionamento.Values.Image = CType(resources.GetObject("btnStatApprovvigionamento.Values.Image"), System.Drawing.Image)
        Me.btnStatApprovvigionamento.Values.Text = "Statistiche Approvvig. [ F4 ]"
        '
        'btnContabilita
        '
        Me.btnContabilita.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        Me.btnContabilita.Location = New System.Drawing.Point(193, 28)
        Me.btnContabilita.Name = "btnContabilita"
        Me.btnContabilita.Size = New System.Drawing.Size(171, 156)
        Me.btnContabilita.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.btnContabilita.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.btnContabilita.TabIndex = 2
        Me.btnContabilita.Values.Image = CType(resources.GetObject("btnContabilita.Values.Image"), System.Drawing.Image)
        Me.btnContabilita.Values.Text = "Contabilita' [ F5 ]"
        '
        'SplitContainerStrumenti
        '
        Me.SplitContainerStrumenti.Cursor = System.Windows.Forms.Cursors.Default
        Me.SplitContainerStrumenti.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerStrumenti.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainerStrumenti.Name = "SplitContainerStrumenti"
        Me.SplitContainerStrumenti.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainerStrumenti.Panel1
        '
        Me.SplitContainerStrumenti.Panel1.Controls.Add(Me.TreeViewImpianto)
        Me.SplitContainerStrumenti.Panel1.Controls.Add(Me.lblUtenze)
        '
        'SplitContainerStrumenti.Panel2
        '
        Me.SplitContainerStrumenti.Panel2.Controls.Add(Me.lblCalendario)
        Me.SplitContainerStrumenti.Panel2.Controls.Add(Me.MonthCalendar)
        Me.SplitContainerStrumenti.SeparatorStyle = ComponentFactory.Krypton.Toolkit.SeparatorStyle.HighProfile
        Me.SplitContainerStrumenti.Size = New System.Drawing.Size(237, 615)
        Me.SplitContainerStrumenti.SplitterDistance = 387
        Me.SplitContainerStrumenti.TabIndex = 0
        '
        'TreeViewImpianto
        '
        Me.TreeViewImpianto.BackColor = System.Drawing.SystemColors.Window
        Me.TreeViewImpianto.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TreeViewImpianto.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TreeViewImpianto.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TreeViewImpianto.FullRowSelect = True
        Me.TreeViewImpianto.ImageIndex = 0
        Me.TreeViewImpianto.ImageList = Me.ImageListIcone16x16
        Me.TreeViewImpianto.LineColor = System.Drawing.Color.Blue
        Me.TreeViewImpianto.Location = New System.Drawing.Point(0, 25)
        Me.TreeViewImpianto.Margin = New System.Windows.Forms.Padding(0)
        Me.TreeViewImpianto.Name = "TreeViewImpianto"
        Me.TreeViewImpianto.SelectedImageIndex = 1
        Me.TreeViewImpianto.Size = New System.Drawing.Size(237, 362)
        Me.TreeViewImpianto.TabIndex = 1
        '
        'ImageListIcone16x16
        '
        Me.ImageListIcone16x16.ImageStream = CType(resources.GetObject("ImageListIcone16x16.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageListIcone16x16.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageListIcone16x16.Images.SetKeyName(0, "Contatore.png")
        Me.ImageListIcone16x16.Images.SetKeyName(1, "Selezione.png")
        Me.ImageListIcone16x16.Images.SetKeyName(2, "Utenza.png")
        '
        'lblUtenze
        '
        Me.lblUtenze.BackColor = System.Drawing.Color.LightSeaGreen
        Me.lblUtenze.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblUtenze.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUtenze.ForeColor = System.Drawing.Color.White
        Me.lblUtenze.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblUtenze.Location = New System.Drawing.Point(0, 0)
        Me.lblUtenze.Name = "lblUtenze"
        Me.lblUtenze.Size = New System.Drawing.Size(237, 25)
        Me.lblUtenze.TabIndex = 0
        Me.lblUtenze.Text = "Utenze"
        Me.lblUtenze.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCalendario
        '
        Me.lblCalendario.BackColor = System.Drawing.Color.LightSeaGreen
        Me.lblCalendario.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblCalendario.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCalendario.ForeColor = System.Drawing.Color.White
        Me.lblCalendario.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblCalendario.Location = New System.Drawing.Point(0, 0)
        Me.lblCalendario.Name = "lblCalendario"
        Me.lblCalendario.Size = New System.Drawing.Size(237, 25)
        Me.lblCalendario.TabIndex = 0
        Me.lblCalendario.Text = "Calendario"
        Me.lblCalendario.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'MonthCalendar
        '
        Me.MonthCalendar.Location = New System.Drawing.Point(5, 30)
        Me.MonthCalendar.Name = "MonthCalendar"
        Me.MonthCalendar.TabIndex = 1
        '
        'StatusStripMain
        '
        Me.StatusStripMain.AutoSize = False
        Me.StatusStripMain.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.StatusStripMain.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.StatusStripMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tssLinguaPC, Me.tssSeparator1, Me.tssSelCOM, Me.tssSeparator2, Me.tssBaudRateOnline, Me.tssSeparator3, Me.tssTema, Me.tssSeparator4, Me.tssModem})
        Me.StatusStripMain.Location = New System.Drawing.Point(0, 615)
        Me.StatusStripMain.Name = "StatusStripMain"
        Me.StatusStripMain.RenderMode = System.Windows.Forms.ToolStripRenderMode.ManagerRenderMode
        Me.StatusStripMain.Size = New System.Drawing.Size(1238, 50)
        Me.StatusStripMain.TabIndex = 120
        Me.StatusStripMain.Text = "statusStrip1"
        '
        'tssLinguaPC
        '
        Me.tssLinguaPC.AutoSize = False
        Me.tssLinguaPC.Image = CType(resources.GetObject("tssLinguaPC.Image"), System.Drawing.Image)
        Me.tssLinguaPC.Name = "tssLinguaPC"
        Me.tssLinguaPC.Size = New System.Drawing.Size(185, 45)
        Me.tssLinguaPC.Text = "Lingua PC : Italiano"
        '
        'tssSeparator1
        '
        Me.tssSeparator1.Name = "tssSeparator1"
        Me.tssSeparator1.Size = New System.Drawing.Size(10, 45)
        Me.tssSeparator1.Text = "|"
        '
        'tssSelCOM
        '
        Me.tssSelCOM.AutoSize = False
        Me.tssSelCOM.Image = Global.VALNOTRA.My.Resources.Resources.Porta_COM
        Me.tssSelCOM.Name = "tssSelCOM"
        Me.tssSelCOM.Size = New System.Drawing.Size(230, 45)
        Me.tssSelCOM.Text = "Porta COM : COM 1"
        '
        'tssSeparator2
        '
        Me.tssSeparator2.Name = "tssSeparator2"
        Me.tssSeparator2.Size = New System.Drawing.Size(10, 45)
        Me.tssSeparator2.Text = "|"
        '
        'tssBaudRateOnline
        '
        Me.tssBaudRateOnline.AutoSize = False
        Me.tssBaudRateOnline.Image = CType(resources.GetObject("tssBaudRateOnline.Image"), System.Drawing.Image)
        Me.tssBaudRateOnline.Name = "tssBaudRateOnline"
        Me.tssBaudRateOnline.Size = New System.Drawing.Size(175, 45)
        Me.tssBaudRateOnline.Text = "Baud Rate : 115200"
        '
        'tssSeparator3
        '
        Me.tssSeparator3.Name = "tssSeparator3"
        Me.tssSeparator3.Size = New System.Drawing.Size(10, 45)
        Me.tssSeparator3.Text = "|"
        '
        'tssTema
        '
        Me.tssTema.AutoSize = False
        Me.tssTema.Image = CType(resources.GetObject("tssTema.Image"), System.Drawing.Image)
        Me.tssTema.Name = "tssTema"
        Me.tssTema.Size = New System.Drawing.Size(360, 45)
        Me.tssTema.Text = "Tema del Programma : Blue"
        '
        'tssSeparator4
        '
        Me.tssSeparator4.Name = "tssSeparator4"
        Me.tssSeparator4.Size = New System.Drawing.Size(10, 45)
        Me.tssSeparator4.Text = "|"
        Me.tssSeparator4.Visible = False
        '
        'tssModem
        '
        Me.tssModem.AutoSize = False
        Me.tssModem.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tssModem.Image = CType(resources.GetObject("tssModem.Image"), System.Drawing.Image)
        Me.tssModem.Name = "tssModem"
        Me.tssModem.Size = New System.Drawing.Size(165, 45)
        Me.tssModem.Text = "Modem Connesso!"
        Me.tssModem.Visible = False
        '
        'VALNOTRA_Manager
        '
        Me.VALNOTRA_Manager.GlobalPaletteMode = ComponentFactory.Krypton.Toolkit.PaletteModeManager.Office2010Silver
        '
        'NotifyIcon
        '
        Me.NotifyIcon.BalloonTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.NotifyIcon.BalloonTipTitle = "SmartLightDesigner"
        Me.NotifyIcon.Text = "SmartLightDesigner"
        Me.NotifyIcon.Visible = True
        '
        'MDIMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1238, 665)
        Me.Controls.Add(Me.PanelSLC)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.IsMdiContainer = True
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimumSize = New System.Drawing.Size(595, 500)
        Me.Name = "MDIMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "SoftwareEnergyManager"
        CType(Me.PanelSLC, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelSLC.ResumeLayout(False)
        CType(Me.SplitContainerDisplay.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerDisplay.Panel1.ResumeLayout(False)
        CType(Me.SplitContainerDisplay.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerDisplay.Panel2.ResumeLayout(False)
        CType(Me.SplitContainerDisplay, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerDisplay.ResumeLayout(False)
        CType(Me.KryptonGroupBox5.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBox5.Panel.ResumeLayout(False)
        CType(Me.KryptonGroupBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBox5.ResumeLayout(False)
        CType(Me.KryptonGroupBox1.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBox1.Panel.ResumeLayout(False)
        CType(Me.KryptonGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBox1.ResumeLayout(False)
        CType(Me.PictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KryptonGroupBox3.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBox3.Panel.ResumeLayout(False)
        CType(Me.KryptonGroupBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBox3.ResumeLayout(False)
        CType(Me.KryptonGroupBox2.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBox2.Panel.ResumeLayout(False)
        CType(Me.KryptonGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBox2.ResumeLayout(False)
        CType(Me.KryptonGroupBox4.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBox4.Panel.ResumeLayout(False)
        CType(Me.KryptonGroupBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBox4.ResumeLayout(False)
        CType(Me.SplitContainerStrumenti.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerStrumenti.Panel1.ResumeLayout(False)
        CType(Me.SplitContainerStrumenti.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerStrumenti.Panel2.ResumeLayout(False)
        CType(Me.SplitContainerStrumenti, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerStrumenti.ResumeLayout(False)
        Me.StatusStripMain.ResumeLayout(False)
        Me.StatusStripMain.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelSLC As ComponentFactory.Krypton.Toolkit.KryptonPanel
    Friend WithEvents VALNOTRA_Manager As ComponentFactory.Krypton.Toolkit.KryptonManager
    Public Sub New()

        ' Chiamata richiesta dalla finestra di progettazione.
        InitializeComponent()

        ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent().

    End Sub
    Friend WithEvents StatusStripMain As System.Windows.Forms.StatusStrip
    Friend WithEvents tssLinguaPC As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tssSeparator1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tssSelCOM As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tssSeparator2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tssBaudRateOnline As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tssSeparator3 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tssTema As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tssSeparator4 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tssModem As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents NotifyIcon As System.Windows.Forms.NotifyIcon
    Friend WithEvents PictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents SplitContainerDisplay As ComponentFactory.Krypton.Toolkit.KryptonSplitContainer
    Friend WithEvents SplitContainerStrumenti As ComponentFactory.Krypton.Toolkit.KryptonSplitContainer
    Friend WithEvents MonthCalendar As System.Windows.Forms.MonthCalendar
    Friend WithEvents btnInfoProgetto As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents btnEsci As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents lblUtenze As System.Windows.Forms.Label
    Friend WithEvents btnInfo As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents btnConfigImpianto As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents btnStatApprovvigionamento As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents btnContabilita As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents btnOpzioni As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents btnStatConsumo As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents btnManutenzione As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents lblCalendario As System.Windows.Forms.Label
    Friend WithEvents btnImpostazioniModem As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents KryptonGroupBox1 As ComponentFactory.Krypton.Toolkit.KryptonGroupBox
    Friend WithEvents KryptonGroupBox3 As ComponentFactory.Krypton.Toolkit.KryptonGroupBox
    Friend WithEvents lblProgramma As System.Windows.Forms.Label
    Friend WithEvents lblGenerali As System.Windows.Forms.Label
    Friend WithEvents KryptonGroupBox2 As ComponentFactory.Krypton.Toolkit.KryptonGroupBox
    Friend WithEvents lblImpInfo As System.Windows.Forms.Label
    Friend WithEvents KryptonGroupBox4 As ComponentFactory.Krypton.Toolkit.KryptonGroupBox
    Friend WithEvents lblGestioneDati As System.Windows.Forms.Label
    Friend WithEvents btnScarica As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents btnAreaRiservata As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents btnCostiCredito As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents TreeViewImpianto As System.Windows.Forms.TreeView
    Friend WithEvents ImageListIcone16x16 As System.Windows.Forms.ImageList
    Friend WithEvents btnRubricaClienti As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents KryptonGroupBox5 As ComponentFactory.Krypton.Toolkit.KryptonGroupBox
    Friend WithEvents lblImpianto As System.Windows.Forms.Label
    Friend WithEvents btnClienteUtenza As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents btnLogOut As ComponentFactory.Krypton.Toolkit.KryptonButton

End Class
