<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCostiCredito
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
    'Può essere modificata mediante Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCostiCredito))
        Me.PanelCostiAcquisti = New ComponentFactory.Krypton.Toolkit.KryptonPanel
        Me.btnRiepilogoCrediti = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.GroupBoxCosti = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox
        Me.txtFascia4Letta = New ComponentFactory.Krypton.Toolkit.KryptonTextBox
        Me.txtFascia3Letta = New ComponentFactory.Krypton.Toolkit.KryptonTextBox
        Me.txtFascia2Letta = New ComponentFactory.Krypton.Toolkit.KryptonTextBox
        Me.txtFascia1Letta = New ComponentFactory.Krypton.Toolkit.KryptonTextBox
        Me.lblUDMFascia4 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.btnInviaCosti = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.lblUDMFascia3 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.lblUDMFascia2 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.lblUDMFascia1 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.txtFascia4 = New ComponentFactory.Krypton.Toolkit.KryptonTextBox
        Me.txtFascia3 = New ComponentFactory.Krypton.Toolkit.KryptonTextBox
        Me.txtFascia2 = New ComponentFactory.Krypton.Toolkit.KryptonTextBox
        Me.txtFascia1 = New ComponentFactory.Krypton.Toolkit.KryptonTextBox
        Me.lblFascia4 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.lblFascia3 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.lblFascia2 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.lblFascia1 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.btnAnnulla = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.btnOK = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.GroupBoxCredito = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox
        Me.lblUDMCreditoAct = New System.Windows.Forms.Label
        Me.lblValCreditoAttuale = New System.Windows.Forms.Label
        Me.lblCreditoAttuale = New System.Windows.Forms.Label
        Me.lblInfo = New System.Windows.Forms.Label
        Me.btnInviaCredito = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.lblUDMCreditoAcq = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.cmbUtenza = New ComponentFactory.Krypton.Toolkit.KryptonComboBox
        Me.txtCreditoAcq = New ComponentFactory.Krypton.Toolkit.KryptonTextBox
        Me.lblUtenza = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.lblCreditoAcq = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.lblTitolo = New System.Windows.Forms.Label
        CType(Me.PanelCostiAcquisti, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelCostiAcquisti.SuspendLayout()
        CType(Me.GroupBoxCosti, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupBoxCosti.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxCosti.Panel.SuspendLayout()
        Me.GroupBoxCosti.SuspendLayout()
        CType(Me.GroupBoxCredito, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupBoxCredito.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxCredito.Panel.SuspendLayout()
        Me.GroupBoxCredito.SuspendLayout()
        CType(Me.cmbUtenza, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelCostiAcquisti
        '
        Me.PanelCostiAcquisti.Controls.Add(Me.btnRiepilogoCrediti)
        Me.PanelCostiAcquisti.Controls.Add(Me.GroupBoxCosti)
        Me.PanelCostiAcquisti.Controls.Add(Me.btnAnnulla)
        Me.PanelCostiAcquisti.Controls.Add(Me.btnOK)
        Me.PanelCostiAcquisti.Controls.Add(Me.GroupBoxCredito)
        Me.PanelCostiAcquisti.Controls.Add(Me.lblTitolo)
        Me.PanelCostiAcquisti.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelCostiAcquisti.Location = New System.Drawing.Point(0, 0)
        Me.PanelCostiAcquisti.Name = "PanelCostiAcquisti"
        Me.PanelCostiAcquisti.Size = New System.Drawing.Size(697, 383)
        Me.PanelCostiAcquisti.TabIndex = 0
        '
        'btnRiepilogoCrediti
        '
        Me.btnRiepilogoCrediti.Location = New System.Drawing.Point(425, 324)
        Me.btnRiepilogoCrediti.Name = "btnRiepilogoCrediti"
        Me.btnRiepilogoCrediti.Size = New System.Drawing.Size(253, 53)
        Me.btnRiepilogoCrediti.TabIndex = 8
        Me.btnRiepilogoCrediti.Values.Image = CType(resources.GetObject("btnRiepilogoCrediti.Values.Image"), System.Drawing.Image)
        Me.btnRiepilogoCrediti.Values.Text = "Riepilogo Crediti Utenze [ F3 ]"
        '
        'GroupBoxCosti
        '
        Me.GroupBoxCosti.Location = New System.Drawing.Point(12, 28)
        Me.GroupBoxCosti.Name = "GroupBoxCosti"
        '
        'GroupBoxCosti.Panel
        '
        Me.GroupBoxCosti.Panel.Controls.Add(Me.txtFascia4Letta)
        Me.GroupBoxCosti.Panel.Controls.Add(Me.txtFascia3Letta)
        Me.GroupBoxCosti.Panel.Controls.Add(Me.txtFascia2Letta)
        Me.GroupBoxCosti.Panel.Controls.Add(Me.txtFascia1Letta)
        Me.GroupBoxCosti.Panel.Controls.Add(Me.lblUDMFascia4)
        Me.GroupBoxCosti.Panel.Controls.Add(Me.btnInviaCosti)
        Me.GroupBoxCosti.Panel.Controls.Add(Me.lblUDMFascia3)
        Me.GroupBoxCosti.Panel.Controls.Add(Me.lblUDMFascia2)
        Me.GroupBoxCosti.Panel.Controls.Add(Me.lblUDMFascia1)
        Me.GroupBoxCosti.Panel.Controls.Add(Me.txtFascia4)
        Me.GroupBoxCosti.Panel.Controls.Add(Me.txtFascia3)
        Me.GroupBoxCosti.Panel.Controls.Add(Me.txtFascia2)
        Me.GroupBoxCosti.Panel.Controls.Add(Me.txtFascia1)
        Me.GroupBoxCosti.Panel.Controls.Add(Me.lblFascia4)
        Me.GroupBoxCosti.Panel.Controls.Add(Me.lblFascia3)
        Me.GroupBoxCosti.Panel.Controls.Add(Me.lblFascia2)
        Me.GroupBoxCosti.Panel.Controls.Add(Me.lblFascia1)
        Me.GroupBoxCosti.Size = New System.Drawing.Size(678, 142)
        Me.GroupBoxCosti.TabIndex = 0
        Me.GroupBoxCosti.Text = "Gestione Costi"
        Me.GroupBoxCosti.Values.Heading = "Gestione Costi"
        '
        'txtFascia4Letta
        '
        Me.txtFascia4Letta.Enabled = False
        Me.txtFascia4Letta.Location = New System.Drawing.Point(216, 89)
        Me.txtFascia4Letta.MaxLength = 15
        Me.txtFascia4Letta.Name = "txtFascia4Letta"
        Me.txtFascia4Letta.ReadOnly = True
        Me.txtFascia4Letta.Size = New System.Drawing.Size(91, 20)
        Me.txtFascia4Letta.TabIndex = 19
        Me.txtFascia4Letta.Text = "0,0"
        Me.txtFascia4Letta.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtFascia3Letta
        '
        Me.txtFascia3Letta.Enabled = False
        Me.txtFascia3Letta.Location = New System.Drawing.Point(216, 62)
        Me.txtFascia3Letta.MaxLength = 15
        Me.txtFascia3Letta.Name = "txtFascia3Letta"
        Me.txtFascia3Letta.ReadOnly = True
        Me.txtFascia3Letta.Size = New System.Drawing.Size(91, 20)
        Me.txtFascia3Letta.TabIndex = 18
        Me.txtFascia3Letta.Text = "0,0"
        Me.txtFascia3Letta.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtFascia2Letta
        '
        Me.txtFascia2Letta.Enabled = False
        Me.txtFascia2Letta.Location = New System.Drawing.Point(216, 35)
        Me.txtFascia2Letta.MaxLength = 15
        Me.txtFascia2Letta.Name = "txtFascia2Letta"
        Me.txtFascia2Letta.ReadOnly = True
        Me.txtFascia2Letta.Size = New System.Drawing.Size(91, 20)
        Me.txtFascia2Letta.TabIndex = 17
        Me.txtFascia2Letta.Text = "0,0"
        Me.txtFascia2Letta.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtFascia1Letta
        '
        Me.txtFascia1Letta.Enabled = False
        Me.txtFascia1Letta.Location = New System.Drawing.Point(216, 8)
        Me.txtFascia1Letta.MaxLength = 15
        Me.txtFascia1Letta.Name = "txtFascia1Letta"
        Me.txtFascia1Letta.ReadOnly = True
        Me.txtFascia1Letta.Size = New System.Drawing.Size(91, 20)
        Me.txtFascia1Letta.TabIndex = 16
        Me.txtFascia1Letta.Text = "0,0"
        Me.txtFascia1Letta.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblUDMFascia4
        '
        Me.lblUDMFascia4.AutoSize = False
        Me.lblUDMFascia4.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalPanel
        Me.lblUDMFascia4.Location = New System.Drawing.Point(313, 88)
        Me.lblUDMFascia4.Name = "lblUDMFascia4"
        Me.lblUDMFascia4.Size = New System.Drawing.Size(207, 22)
        Me.lblUDMFascia4.StateCommon.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.lblUDMFascia4.StateCommon.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.lblUDMFascia4.TabIndex = 15
        Me.lblUDMFascia4.Values.Text = "Euro / kWh"
        '
        'btnInviaCosti
        '
        Me.btnInviaCosti.Location = New System.Drawing.Point(526, 19)
        Me.btnInviaCosti.Name = "btnInviaCosti"
        Me.btnInviaCosti.Size = New System.Drawing.Size(138, 79)
        Me.btnInviaCosti.StateCommon.Content.Image.ImageH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.btnInviaCosti.StateCommon.Content.Image.ImageV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.btnInviaCosti.TabIndex = 5
        Me.btnInviaCosti.Values.Image = CType(resources.GetObject("btnInviaCosti.Values.Image"), System.Drawing.Image)
        Me.btnInviaCosti.Values.Text = "Invia Costi [ F1 ]"
        '
        'lblUDMFascia3
        '
        Me.lblUDMFascia3.AutoSize = False
        Me.lblUDMFascia3.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalPanel
        Me.lblUDMFascia3.Location = New System.Drawing.Point(313, 61)
        Me.lblUDMFascia3.Name = "lblUDMFascia3"
        Me.lblUDMFascia3.Size = New System.Drawing.Size(207, 22)
        Me.lblUDMFascia3.StateCommon.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.lblUDMFascia3.StateCommon.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.lblUDMFascia3.TabIndex = 11
        Me.lblUDMFascia3.Values.Text = "Euro / kWh"
        '
        'lblUDMFascia2
        '
        Me.lblUDMFascia2.AutoSize = False
        Me.lblUDMFascia2.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalPanel
        Me.lblUDMFascia2.Location = New System.Drawing.Point(313, 34)
        Me.lblUDMFascia2.Name = "lblUDMFascia2"
        Me.lblUDMFascia2.Size = New System.Drawing.Size(207, 22)
        Me.lblUDMFascia2.StateCommon.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.lblUDMFascia2.StateCommon.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.lblUDMFascia2.TabIndex = 7
        Me.lblUDMFascia2.Values.Text = "Euro / kWh"
        '
        'lblUDMFascia1
        '
        Me.lblUDMFascia1.AutoSize = False
        Me.lblUDMFascia1.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalPanel
        Me.lblUDMFascia1.Location = New System.Drawing.Point(313, 7)
        Me.lblUDMFascia1.Name = "lblUDMFascia1"
        Me.lblUDMFascia1.Size = New System.Drawing.Size(207, 22)
        Me.lblUDMFascia1.StateCommon.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.lblUDMFascia1.StateCommon.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.lblUDMFascia1.TabIndex = 3
        Me.lblUDMFascia1.Values.Text = "Euro / kWh"
        '
        'txtFascia4
        '
        Me.txtFascia4.Location = New System.Drawing.Point(119, 89)
        Me.txtFascia4.MaxLength = 15
        Me.txtFascia4.Name = "txtFascia4"
        Me.txtFascia4.Size = New System.Drawing.Size(91, 20)
        Me.txtFascia4.TabIndex = 14
        Me.txtFascia4.Text = "0,0"
        Me.txtFascia4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtFascia3
        '
        Me.txtFascia3.Location = New System.Drawing.Point(119, 62)
        Me.txtFascia3.MaxLength = 15
        Me.txtFascia3.Name = "txtFascia3"
        Me.txtFascia3.Size = New System.Drawing.Size(91, 20)
        Me.txtFascia3.TabIndex = 10
        Me.txtFascia3.Text = "0,0"
        Me.txtFascia3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtFascia2
        '
        Me.txtFascia2.Location = New System.Drawing.Point(119, 35)
        Me.txtFascia2.MaxLength = 15
        Me.txtFascia2.Name = "txtFascia2"
        Me.txtFascia2.Size = New System.Drawing.Size(91, 20)
        Me.txtFascia2.TabIndex = 6
        Me.txtFascia2.Text = "0,0"
        Me.txtFascia2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtFascia1
        '
        Me.txtFascia1.Location = New System.Drawing.Point(119, 8)
        Me.txtFascia1.MaxLength = 15
        Me.txtFascia1.Name = "txtFascia1"
        Me.txtFascia1.Size = New System.Drawing.Size(91, 20)
        Me.txtFascia1.TabIndex = 2
        Me.txtFascia1.Text = "0,0"
        Me.txtFascia1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblFascia4
        '
        Me.lblFascia4.AutoSize = False
        Me.lblFascia4.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalPanel
        Me.lblFascia4.Location = New System.Drawing.Point(6, 89)
        Me.lblFascia4.Name = "lblFascia4"
        Me.lblFascia4.Size = New System.Drawing.Size(107, 22)
        Me.lblFascia4.StateCommon.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.lblFascia4.StateCommon.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.lblFascia4.TabIndex = 12
        Me.lblFascia4.Values.Text = "Fascia Oraria 4 :"
        '
        'lblFascia3
        '
        Me.lblFascia3.AutoSize = False
        Me.lblFascia3.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalPanel
        Me.lblFascia3.Location = New System.Drawing.Point(6, 62)
        Me.lblFascia3.Name = "lblFascia3"
        Me.lblFascia3.Size = New System.Drawing.Size(107, 22)
        Me.lblFascia3.StateCommon.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.lblFascia3.StateCommon.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.lblFascia3.TabIndex = 8
        Me.lblFascia3.Values.Text = "Fascia Oraria 3 :"
        '
        'lblFascia2
        '
        Me.lblFascia2.AutoSize = False
        Me.lblFascia2.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalPanel
        Me.lblFascia2.Location = New System.Drawing.Point(6, 35)
        Me.lblFascia2.Name = "lblFascia2"
        Me.lblFascia2.Size = New System.Drawing.Size(107, 22)
        Me.lblFascia2.StateCommon.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.lblFascia2.StateCommon.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.lblFascia2.TabIndex = 4
        Me.lblFascia2.Values.Text = "Fascia Oraria 2 :"
        '
        'lblFascia1
        '
        Me.lblFascia1.AutoSize = False
        Me.lblFascia1.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalPanel
        Me.lblFascia1.Location = New System.Drawing.Point(6, 8)
        Me.lblFascia1.Name = "lblFascia1"
        Me.lblFascia1.Size = New System.Drawing.Size(107, 22)
        Me.lblFascia1.StateCommon.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.lblFascia1.StateCommon.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.lblFascia1.TabIndex = 0
        Me.lblFascia1.Values.Text = "Fascia Oraria 1 :"
        '
        'btnAnnulla
        '
        Me.btnAnnulla.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnAnnulla.Location = New System.Drawing.Point(164, 324)
        Me.btnAnnulla.Name = "btnAnnulla"
        Me.btnAnnulla.Size = New System.Drawing.Size(138, 53)
        Me.btnAnnulla.TabIndex = 7
        Me.btnAnnulla.Values.Image = CType(resources.GetObject("btnAnnulla.Values.Image"), System.Drawing.Image)
        Me.btnAnnulla.Values.Text = "Annulla"
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(20, 324)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(138, 53)
        Me.btnOK.TabIndex = 6
        Me.btnOK.Values.Image = CType(resources.GetObject("btnOK.Values.Image"), System.Drawing.Image)
        Me.btnOK.Values.Text = "OK"
        '
        'GroupBoxCredito
        '
        Me.GroupBoxCredito.Location = New System.Drawing.Point(12, 176)
        Me.GroupBoxCredito.Name = "GroupBoxCredito"
        '
        'GroupBoxCredito.Panel
        '
        Me.GroupBoxCredito.Panel.Controls.Add(Me.lblUDMCreditoAct)
        Me.GroupBoxCredito.Panel.Controls.Add(Me.lblValCreditoAttuale)
        Me.GroupBoxCredito.Panel.Controls.Add(Me.lblCreditoAttuale)
        Me.GroupBoxCredito.Panel.Controls.Add(Me.lblInfo)
        Me.GroupBoxCredito.Panel.Controls.Add(Me.btnInviaCredito)
        Me.GroupBoxCredito.Panel.Controls.Add(Me.lblUDMCreditoAcq)
        Me.GroupBoxCredito.Panel.Controls.Add(Me.cmbUtenza)
        Me.GroupBoxCredito.Panel.Controls.Add(Me.txtCreditoAcq)
        Me.GroupBoxCredito.Panel.Controls.Add(Me.lblUtenza)
        Me.GroupBoxCredito.Panel.Controls.Add(Me.lblCreditoAcq)
        Me.GroupBoxCredito.Size = New System.Drawing.Size(678, 142)
        Me.GroupBoxCredito.TabIndex = 4
        Me.GroupBoxCredito.Text = "Credito Acquistato"
        Me.GroupBoxCredito.Values.Heading = "Credito Acquistato"
        '
        'lblUDMCreditoAct
        '
        Me.lblUDMCreditoAct.BackColor = System.Drawing.Color.LightSeaGreen
        Me.lblUDMCreditoAct.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUDMCreditoAct.ForeColor = System.Drawing.Color.White
        Me.lblUDMCreditoAct.Location = New System.Drawing.Point(307, 57)
        Me.lblUDMCreditoAct.Name = "lblUDMCreditoAct"
        Me.lblUDMCreditoAct.Size = New System.Drawing.Size(213, 39)
        Me.lblUDMCreditoAct.TabIndex = 16
        Me.lblUDMCreditoAct.Text = "Euro"
        Me.lblUDMCreditoAct.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblValCreditoAttuale
        '
        Me.lblValCreditoAttuale.BackColor = System.Drawing.Color.LightSeaGreen
        Me.lblValCreditoAttuale.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblValCreditoAttuale.ForeColor = System.Drawing.Color.White
        Me.lblValCreditoAttuale.Location = New System.Drawing.Point(171, 57)
        Me.lblValCreditoAttuale.Name = "lblValCreditoAttuale"
        Me.lblValCreditoAttuale.Size = New System.Drawing.Size(136, 39)
        Me.lblValCreditoAttuale.TabIndex = 15
        Me.lblValCreditoAttuale.Text = "0"
        Me.lblValCreditoAttuale.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCreditoAttuale
        '
        Me.lblCreditoAttuale.BackColor = System.Drawing.Color.LightSeaGreen
        Me.lblCreditoAttuale.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCreditoAttuale.ForeColor = System.Drawing.Color.White
        Me.lblCreditoAttuale.Image = CType(resources.GetObject("lblCreditoAttuale.Image"), System.Drawing.Image)
        Me.lblCreditoAttuale.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblCreditoAttuale.Location = New System.Drawing.Point(3, 57)
        Me.lblCreditoAttuale.Name = "lblCreditoAttuale"
        Me.lblCreditoAttuale.Size = New System.Drawing.Size(168, 39)
        Me.lblCreditoAttuale.TabIndex = 12
        Me.lblCreditoAttuale.Text = "Credito Attuale :"
        Me.lblCreditoAttuale.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblInfo
        '
        Me.lblInfo.BackColor = System.Drawing.Color.LightSeaGreen
        Me.lblInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfo.ForeColor = System.Drawing.Color.White
        Me.lblInfo.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblInfo.Location = New System.Drawing.Point(3, 93)
        Me.lblInfo.Name = "lblInfo"
        Me.lblInfo.Size = New System.Drawing.Size(517, 25)
        Me.lblInfo.TabIndex = 10
        Me.lblInfo.Text = "Attenzione : Il credito acquistato verrà aggiunto al credito attuale"
        Me.lblInfo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnInviaCredito
        '
        Me.btnInviaCredito.Location = New System.Drawing.Point(526, 20)
        Me.btnInviaCredito.Name = "btnInviaCredito"
        Me.btnInviaCredito.Size = New System.Drawing.Size(138, 79)
        Me.btnInviaCredito.StateCommon.Content.Image.ImageH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.btnInviaCredito.StateCommon.Content.Image.ImageV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.btnInviaCredito.TabIndex = 6
        Me.btnInviaCredito.Values.Image = CType(resources.GetObject("btnInviaCredito.Values.Image"), System.Drawing.Image)
        Me.btnInviaCredito.Values.Text = "Invia Credito [ F2 ]"
        '
        'lblUDMCreditoAcq
        '
        Me.lblUDMCreditoAcq.AutoSize = False
        Me.lblUDMCreditoAcq.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalPanel
        Me.lblUDMCreditoAcq.Location = New System.Drawing.Point(310, 32)
        Me.lblUDMCreditoAcq.Name = "lblUDMCreditoAcq"
        Me.lblUDMCreditoAcq.Size = New System.Drawing.Size(210, 22)
        Me.lblUDMCreditoAcq.StateCommon.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.lblUDMCreditoAcq.StateCommon.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.lblUDMCreditoAcq.TabIndex = 2
        Me.lblUDMCreditoAcq.Values.Text = "Euro"
        '
        'cmbUtenza
        '
        Me.cmbUtenza.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbUtenza.DropDownWidth = 198
        Me.cmbUtenza.Location = New System.Drawing.Point(174, 3)
        Me.cmbUtenza.Name = "cmbUtenza"
        Me.cmbUtenza.Size = New System.Drawing.Size(346, 21)
        Me.cmbUtenza.TabIndex = 2
        '
        'txtCreditoAcq
        '
        Me.txtCreditoAcq.Location = New System.Drawing.Point(174, 32)
        Me.txtCreditoAcq.MaxLength = 15
        Me.txtCreditoAcq.Name = "txtCreditoAcq"
        Me.txtCreditoAcq.Size = New System.Drawing.Size(133, 20)
        Me.txtCreditoAcq.TabIndex = 1
        Me.txtCreditoAcq.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblUtenza
        '
        Me.lblUtenza.AutoSize = False
        Me.lblUtenza.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalPanel
        Me.lblUtenza.Location = New System.Drawing.Point(6, 3)
        Me.lblUtenza.Name = "lblUtenza"
        Me.lblUtenza.Size = New System.Drawing.Size(133, 22)
        Me.lblUtenza.TabIndex = 1
        Me.lblUtenza.Values.Image = My.Resources.Tema_DarkOrange
        Me.lblUtenza.Values.Text = "Utenza :"
        '
        'lblCreditoAcq
        '
        Me.lblCreditoAcq.AutoSize = False
        Me.lblCreditoAcq.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalPanel
        Me.lblCreditoAcq.Location = New System.Drawing.Point(6, 32)
        Me.lblCreditoAcq.Name = "lblCreditoAcq"
        Me.lblCreditoAcq.Size = New System.Drawing.Size(165, 22)
        Me.lblCreditoAcq.StateCommon.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.lblCreditoAcq.StateCommon.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.lblCreditoAcq.TabIndex = 0
        Me.lblCreditoAcq.Values.Text = "Credito Acquistato : "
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
        Me.lblTitolo.Size = New System.Drawing.Size(697, 25)
        Me.lblTitolo.TabIndex = 0
        Me.lblTitolo.Text = "Gestione Costi e Credito"
        Me.lblTitolo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frmCostiCredito
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnAnnulla
        Me.ClientSize = New System.Drawing.Size(697, 383)
        Me.Controls.Add(Me.PanelCostiAcquisti)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCostiCredito"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Costi e Credito"
        CType(Me.PanelCostiAcquisti, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelCostiAcquisti.ResumeLayout(False)
        CType(Me.GroupBoxCosti.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxCosti.Panel.ResumeLayout(False)
        Me.GroupBoxCosti.Panel.PerformLayout()
        CType(Me.GroupBoxCosti, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxCosti.ResumeLayout(False)
        CType(Me.GroupBoxCredito.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxCredito.Panel.ResumeLayout(False)
        Me.GroupBoxCredito.Panel.PerformLayout()
        CType(Me.GroupBoxCredito, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxCredito.ResumeLayout(False)
        CType(Me.cmbUtenza, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelCostiAcquisti As ComponentFactory.Krypton.Toolkit.KryptonPanel

#Region "Costi"
    Friend WithEvents GroupBoxCosti As ComponentFactory.Krypton.Toolkit.KryptonGroupBox
    Friend WithEvents lblUDMFascia4 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblUDMFascia3 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblUDMFascia2 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblUDMFascia1 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents txtFascia4 As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents txtFascia3 As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents txtFascia2 As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents txtFascia1 As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents lblFascia4 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblFascia3 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblFascia2 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblFascia1 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblTitolo As System.Windows.Forms.Label
    Friend WithEvents btnInviaCosti As ComponentFactory.Krypton.Toolkit.KryptonButton
#End Region

#Region "Credito"

    Friend WithEvents GroupBoxCredito As ComponentFactory.Krypton.Toolkit.KryptonGroupBox
    Friend WithEvents lblUDMCreditoAcq As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents txtCreditoAcq As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents lblCreditoAcq As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblUtenza As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents cmbUtenza As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Friend WithEvents btnAnnulla As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents btnOK As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents btnInviaCredito As ComponentFactory.Krypton.Toolkit.KryptonButton
#End Region
    Friend WithEvents btnRiepilogoCrediti As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents txtFascia4Letta As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents txtFascia3Letta As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents txtFascia2Letta As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents txtFascia1Letta As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents lblInfo As System.Windows.Forms.Label
    Friend WithEvents lblCreditoAttuale As System.Windows.Forms.Label
    Friend WithEvents lblValCreditoAttuale As System.Windows.Forms.Label
    Friend WithEvents lblUDMCreditoAct As System.Windows.Forms.Label
End Class
