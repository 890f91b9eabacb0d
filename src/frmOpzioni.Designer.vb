<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOpzioni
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmOpzioni))
        Me.PanelOpzioni = New ComponentFactory.Krypton.Toolkit.KryptonPanel()
        Me.GroupBoxLogo = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox()
        Me.btnLogo = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.lblLogo = New System.Windows.Forms.Label()
        Me.PicLogo = New System.Windows.Forms.PictureBox()
        Me.GroupBoxSerRem = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox()
        Me.cmbBaudRate = New ComponentFactory.Krypton.Toolkit.KryptonComboBox()
        Me.cmbPortaCom = New ComponentFactory.Krypton.Toolkit.KryptonComboBox()
        Me.lblPortaComPc = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.lblBaudRate = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.lblPortaCOM = New System.Windows.Forms.Label()
        Me.lblIPAddress = New System.Windows.Forms.Label()
        Me.rbRemoto = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton()
        Me.txtIpAddr1 = New System.Windows.Forms.TextBox()
        Me.rbSeriale = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton()
        Me.txtIpAddr2 = New System.Windows.Forms.TextBox()
        Me.txtIpAddr3 = New System.Windows.Forms.TextBox()
        Me.txtPort = New System.Windows.Forms.TextBox()
        Me.txtIpAddr0 = New System.Windows.Forms.TextBox()
        Me.LabelPorta = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.LabelDot1 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.LabelDot3 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.LabelDot2 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.btnAnnulla = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnOK = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.lblTitolo = New System.Windows.Forms.Label()
        Me.GroupBoxConfigEmail = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox()
        Me.chkEnableSSL = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox()
        Me.txtSMTP_Port = New System.Windows.Forms.TextBox()
        Me.lblSMTP_Port = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.lblSMTP_Server = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.txtSMTP_Server = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.lblSubject = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.txtSubject = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.chkSMTPAuthenticationRequired = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox()
        Me.lblSMTP_Username = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.lblSMTP_Password = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.lblFromEmail = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.txtSMTP_Password = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.txtFromEmail = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.txtSMTP_Username = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.GroupBoxProgramma = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox()
        Me.lblTemaProgramma = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.lblLinguaPC = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.cmbTemaProgramma = New ComponentFactory.Krypton.Toolkit.KryptonComboBox()
        Me.cmbLinguaPC = New ComponentFactory.Krypton.Toolkit.KryptonComboBox()
        Me.lblLinguaScelta = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.lblTemaScelto = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.GroupBoxFTPServer = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox()
        Me.btnDatiFTP = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.chkFTPAuthenticationRequired = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox()
        Me.lblFTP_Username = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.lblFTP_Password = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.txtFTP_Password = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.txtFTP_Username = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.lblFTP_Server = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.txtFTP_Server = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        CType(Me.PanelOpzioni, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelOpzioni.SuspendLayout()
        CType(Me.GroupBoxLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupBoxLogo.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxLogo.Panel.SuspendLayout()
        Me.GroupBoxLogo.SuspendLayout()
        CType(Me.PicLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupBoxSerRem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupBoxSerRem.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxSerRem.Panel.SuspendLayout()
        Me.GroupBoxSerRem.SuspendLayout()
        CType(Me.cmbBaudRate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbPortaCom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupBoxConfigEmail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupBoxConfigEmail.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxConfigEmail.Panel.SuspendLayout()
        Me.GroupBoxConfigEmail.SuspendLayout()
        CType(Me.GroupBoxProgramma, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupBoxProgramma.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxProgramma.Panel.SuspendLayout()
        Me.GroupBoxProgramma.SuspendLayout()
        CType(Me.cmbTemaProgramma, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbLinguaPC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupBoxFTPServer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupBoxFTPServer.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxFTPServer.Panel.SuspendLayout()
        Me.GroupBoxFTPServer.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelOpzioni
        '
        Me.PanelOpzioni.Controls.Add(Me.GroupBoxLogo)
        Me.PanelOpzioni.Controls.Add(Me.GroupBoxSerRem)
        Me.PanelOpzioni.Controls.Add(Me.btnAnnulla)
        Me.PanelOpzioni.Controls.Add(Me.btnOK)
        Me.PanelOpzioni.Controls.Add(Me.lblTitolo)
        Me.PanelOpzioni.Controls.Add(Me.GroupBoxConfigEmail)
        Me.PanelOpzioni.Controls.Add(Me.GroupBoxProgramma)
        Me.PanelOpzioni.Controls.Add(Me.GroupBoxFTPServer)
        Me.PanelOpzioni.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelOpzioni.Location = New System.Drawing.Point(0, 0)
        Me.PanelOpzioni.Name = "PanelOpzioni"
        Me.PanelOpzioni.Size = New System.Drawing.Size(1039, 622)
        Me.PanelOpzioni.TabIndex = 0
        '
        'GroupBoxLogo
        '
        Me.GroupBoxLogo.Location = New System.Drawing.Point(540, 193)
        Me.GroupBoxLogo.Name = "GroupBoxLogo"
        '
        'GroupBoxLogo.Panel
        '
        Me.GroupBoxLogo.Panel.Controls.Add(Me.btnLogo)
        Me.GroupBoxLogo.Panel.Controls.Add(Me.lblLogo)
        Me.GroupBoxLogo.Panel.Controls.Add(Me.PicLogo)
        Me.GroupBoxLogo.Size = New System.Drawing.Size(488, 299)
        Me.GroupBoxLogo.TabIndex = 226
        Me.GroupBoxLogo.Text = "Impostazioni Programma"
        Me.GroupBoxLogo.Values.Heading = "Impostazioni Programma"
        '
        'btnLogo
        '
        Me.btnLogo.Location = New System.Drawing.Point(138, 219)
        Me.btnLogo.Name = "btnLogo"
        Me.btnLogo.Size = New System.Drawing.Size(209, 44)
        Me.btnLogo.TabIndex = 5
        Me.btnLogo.Values.Image = CType(resources.GetObject("btnLogo.Values.Image"), System.Drawing.Image)
        Me.btnLogo.Values.Text = "Seleziona Logo [ F1 ]"
        '
        'lblLogo
        '
        Me.lblLogo.BackColor = System.Drawing.Color.LemonChiffon
        Me.lblLogo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblLogo.Font = New System.Drawing.Font("Century Gothic", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLogo.ForeColor = System.Drawing.Color.Black
        Me.lblLogo.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblLogo.Location = New System.Drawing.Point(5, 12)
        Me.lblLogo.Name = "lblLogo"
        Me.lblLogo.Size = New System.Drawing.Size(474, 26)
        Me.lblLogo.TabIndex = 4
        Me.lblLogo.Text = "Inserire il Logo da visualizzare [dimensioni consigliate = 290 x 110] :"
        Me.lblLogo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PicLogo
        '
        Me.PicLogo.BackColor = System.Drawing.Color.White
        Me.PicLogo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PicLogo.Location = New System.Drawing.Point(5, 41)
        Me.PicLogo.Name = "PicLogo"
        Me.PicLogo.Size = New System.Drawing.Size(474, 175)
        Me.PicLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PicLogo.TabIndex = 224
        Me.PicLogo.TabStop = False
        '
        'GroupBoxSerRem
        '
        Me.GroupBoxSerRem.Location = New System.Drawing.Point(12, 28)
        Me.GroupBoxSerRem.Name = "GroupBoxSerRem"
        '
        'GroupBoxSerRem.Panel
        '
        Me.GroupBoxSerRem.Panel.Controls.Add(Me.cmbBaudRate)
        Me.GroupBoxSerRem.Panel.Controls.Add(Me.cmbPortaCom)
        Me.GroupBoxSerRem.Panel.Controls.Add(Me.lblPortaComPc)
        Me.GroupBoxSerRem.Panel.Controls.Add(Me.lblBaudRate)
        Me.GroupBoxSerRem.Panel.Controls.Add(Me.lblPortaCOM)
        Me.GroupBoxSerRem.Panel.Controls.Add(Me.lblIPAddress)
        Me.GroupBoxSerRem.Panel.Controls.Add(Me.rbRemoto)
        Me.GroupBoxSerRem.Panel.Controls.Add(Me.txtIpAddr1)
        Me.GroupBoxSerRem.Panel.Controls.Add(Me.rbSeriale)
        Me.GroupBoxSerRem.Panel.Controls.Add(Me.txtIpAddr2)
        Me.GroupBoxSerRem.Panel.Controls.Add(Me.txtIpAddr3)
        Me.GroupBoxSerRem.Panel.Controls.Add(Me.txtPort)
        Me.GroupBoxSerRem.Panel.Controls.Add(Me.txtIpAddr0)
        Me.GroupBoxSerRem.Panel.Controls.Add(Me.LabelPorta)
        Me.GroupBoxSerRem.Panel.Controls.Add(Me.LabelDot1)
        Me.GroupBoxSerRem.Panel.Controls.Add(Me.LabelDot3)
        Me.GroupBoxSerRem.Panel.Controls.Add(Me.LabelDot2)
        Me.GroupBoxSerRem.Size = New System.Drawing.Size(520, 159)
        Me.GroupBoxSerRem.TabIndex = 1
        Me.GroupBoxSerRem.Text = "Selezionare il tipo di comunicazione"
        Me.GroupBoxSerRem.Values.Heading = "Selezionare il tipo di comunicazione"
        '
        'cmbBaudRate
        '
        Me.cmbBaudRate.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbBaudRate.DropDownWidth = 198
        Me.cmbBaudRate.Location = New System.Drawing.Point(386, 45)
        Me.cmbBaudRate.Name = "cmbBaudRate"
        Me.cmbBaudRate.Size = New System.Drawing.Size(109, 21)
        Me.cmbBaudRate.TabIndex = 5
        '
        'cmbPortaCom
        '
        Me.cmbPortaCom.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPortaCom.DropDownWidth = 198
        Me.cmbPortaCom.Location = New System.Drawing.Point(386, 11)
        Me.cmbPortaCom.Name = "cmbPortaCom"
        Me.cmbPortaCom.Size = New System.Drawing.Size(109, 21)
        Me.cmbPortaCom.TabIndex = 3
        '
        'lblPortaComPc
        '
        Me.lblPortaComPc.AutoSize = False
        Me.lblPortaComPc.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalPanel
        Me.lblPortaComPc.Location = New System.Drawing.Point(284, 7)
        Me.lblPortaComPc.Name = "lblPortaComPc"
        Me.lblPortaComPc.Size = New System.Drawing.Size(99, 28)
        Me.lblPortaComPc.TabIndex = 2
        Me.lblPortaComPc.Values.Image = CType(resources.GetObject("lblPortaComPc.Values.Image"), System.Drawing.Image)
        Me.lblPortaComPc.Values.Text = "Porta COM :"
        '
        'lblBaudRate
        '
        Me.lblBaudRate.AutoSize = False
        Me.lblBaudRate.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalPanel
        Me.lblBaudRate.Location = New System.Drawing.Point(284, 41)
        Me.lblBaudRate.Name = "lblBaudRate"
        Me.lblBaudRate.Size = New System.Drawing.Size(99, 28)
        Me.lblBaudRate.TabIndex = 4
        Me.lblBaudRate.Values.Image = CType(resources.GetObject("lblBaudRate.Values.Image"), System.Drawing.Image)
        Me.lblBaudRate.Values.Text = "Baud Rate :"
        '
        'lblPortaCOM
        '
        Me.lblPortaCOM.BackColor = System.Drawing.Color.Gainsboro
        Me.lblPortaCOM.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPortaCOM.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPortaCOM.ForeColor = System.Drawing.Color.Black
        Me.lblPortaCOM.Image = CType(resources.GetObject("lblPortaCOM.Image"), System.Drawing.Image)
        Me.lblPortaCOM.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblPortaCOM.Location = New System.Drawing.Point(112, 7)
        Me.lblPortaCOM.Name = "lblPortaCOM"
        Me.lblPortaCOM.Size = New System.Drawing.Size(163, 61)
        Me.lblPortaCOM.TabIndex = 1
        Me.lblPortaCOM.Text = "Porta COM"
        Me.lblPortaCOM.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblIPAddress
        '
        Me.lblIPAddress.BackColor = System.Drawing.Color.Gainsboro
        Me.lblIPAddress.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblIPAddress.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIPAddress.ForeColor = System.Drawing.Color.Black
        Me.lblIPAddress.Image = CType(resources.GetObject("lblIPAddress.Image"), System.Drawing.Image)
        Me.lblIPAddress.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblIPAddress.Location = New System.Drawing.Point(112, 82)
        Me.lblIPAddress.Name = "lblIPAddress"
        Me.lblIPAddress.Size = New System.Drawing.Size(163, 45)
        Me.lblIPAddress.TabIndex = 7
        Me.lblIPAddress.Text = "Indirizzo IP"
        Me.lblIPAddress.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'rbRemoto
        '
        Me.rbRemoto.AutoSize = False
        Me.rbRemoto.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.BoldPanel
        Me.rbRemoto.Location = New System.Drawing.Point(20, 81)
        Me.rbRemoto.Name = "rbRemoto"
        Me.rbRemoto.Size = New System.Drawing.Size(87, 45)
        Me.rbRemoto.TabIndex = 6
        Me.rbRemoto.Values.Text = "Remoto"
        '
        'txtIpAddr1
        '
        Me.txtIpAddr1.Location = New System.Drawing.Point(338, 82)
        Me.txtIpAddr1.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.txtIpAddr1.MaxLength = 3
        Me.txtIpAddr1.Name = "txtIpAddr1"
        Me.txtIpAddr1.Size = New System.Drawing.Size(44, 20)
        Me.txtIpAddr1.TabIndex = 10
        Me.txtIpAddr1.Text = "168"
        Me.txtIpAddr1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'rbSeriale
        '
        Me.rbSeriale.AutoSize = False
        Me.rbSeriale.Checked = True
        Me.rbSeriale.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.BoldPanel
        Me.rbSeriale.Location = New System.Drawing.Point(20, 7)
        Me.rbSeriale.Name = "rbSeriale"
        Me.rbSeriale.Size = New System.Drawing.Size(87, 61)
        Me.rbSeriale.TabIndex = 0
        Me.rbSeriale.Values.Text = "Seriale"
        '
        'txtIpAddr2
        '
        Me.txtIpAddr2.Location = New System.Drawing.Point(395, 82)
        Me.txtIpAddr2.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.txtIpAddr2.MaxLength = 3
        Me.txtIpAddr2.Name = "txtIpAddr2"
        Me.txtIpAddr2.Size = New System.Drawing.Size(44, 20)
        Me.txtIpAddr2.TabIndex = 12
        Me.txtIpAddr2.Text = "1"
        Me.txtIpAddr2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtIpAddr3
        '
        Me.txtIpAddr3.Location = New System.Drawing.Point(452, 82)
        Me.txtIpAddr3.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.txtIpAddr3.MaxLength = 3
        Me.txtIpAddr3.Name = "txtIpAddr3"
        Me.txtIpAddr3.Size = New System.Drawing.Size(44, 20)
        Me.txtIpAddr3.TabIndex = 13
        Me.txtIpAddr3.Text = "120"
        Me.txtIpAddr3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtPort
        '
        Me.txtPort.Location = New System.Drawing.Point(382, 107)
        Me.txtPort.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.txtPort.MaxLength = 5
        Me.txtPort.Name = "txtPort"
        Me.txtPort.Size = New System.Drawing.Size(114, 20)
        Me.txtPort.TabIndex = 16
        Me.txtPort.Text = "2101"
        Me.txtPort.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtIpAddr0
        '
        Me.txtIpAddr0.Location = New System.Drawing.Point(281, 82)
        Me.txtIpAddr0.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.txtIpAddr0.MaxLength = 3
        Me.txtIpAddr0.Name = "txtIpAddr0"
        Me.txtIpAddr0.Size = New System.Drawing.Size(44, 20)
        Me.txtIpAddr0.TabIndex = 8
        Me.txtIpAddr0.Text = "192"
        Me.txtIpAddr0.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabelPorta
        '
        Me.LabelPorta.AutoSize = False
        Me.LabelPorta.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalPanel
        Me.LabelPorta.Location = New System.Drawing.Point(281, 105)
        Me.LabelPorta.Name = "LabelPorta"
        Me.LabelPorta.Size = New System.Drawing.Size(96, 22)
        Me.LabelPorta.TabIndex = 15
        Me.LabelPorta.Values.Image = Global.VALNOTRA.My.Resources.Resources.Tema_Black
        Me.LabelPorta.Values.Text = "Porta :"
        '
        'LabelDot1
        '
        Me.LabelDot1.AutoSize = False
        Me.LabelDot1.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.BoldPanel
        Me.LabelDot1.Location = New System.Drawing.Point(325, 82)
        Me.LabelDot1.Name = "LabelDot1"
        Me.LabelDot1.Size = New System.Drawing.Size(13, 21)
        Me.LabelDot1.StateCommon.ShortText.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelDot1.StateCommon.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.LabelDot1.StateCommon.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.LabelDot1.TabIndex = 9
        Me.LabelDot1.Values.Text = "."
        '
        'LabelDot3
        '
        Me.LabelDot3.AutoSize = False
        Me.LabelDot3.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.BoldPanel
        Me.LabelDot3.Location = New System.Drawing.Point(439, 82)
        Me.LabelDot3.Name = "LabelDot3"
        Me.LabelDot3.Size = New System.Drawing.Size(13, 21)
        Me.LabelDot3.StateCommon.ShortText.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelDot3.StateCommon.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.LabelDot3.StateCommon.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.LabelDot3.TabIndex = 14
        Me.LabelDot3.Values.Text = "."
        '
        'LabelDot2
        '
        Me.LabelDot2.AutoSize = False
        Me.LabelDot2.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.BoldPanel
        Me.LabelDot2.Location = New System.Drawing.Point(382, 82)
        Me.LabelDot2.Name = "LabelDot2"
        Me.LabelDot2.Size = New System.Drawing.Size(13, 21)
        Me.LabelDot2.StateCommon.ShortText.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelDot2.StateCommon.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.LabelDot2.StateCommon.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.LabelDot2.TabIndex = 11
        Me.LabelDot2.Values.Text = "."
        '
        'btnAnnulla
        '
        Me.btnAnnulla.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnAnnulla.Location = New System.Drawing.Point(795, 547)
        Me.btnAnnulla.Name = "btnAnnulla"
        Me.btnAnnulla.Size = New System.Drawing.Size(94, 44)
        Me.btnAnnulla.TabIndex = 7
        Me.btnAnnulla.Values.Image = CType(resources.GetObject("btnAnnulla.Values.Image"), System.Drawing.Image)
        Me.btnAnnulla.Values.Text = "Annulla"
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(680, 547)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(94, 44)
        Me.btnOK.TabIndex = 6
        Me.btnOK.Values.Image = CType(resources.GetObject("btnOK.Values.Image"), System.Drawing.Image)
        Me.btnOK.Values.Text = "OK"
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
        Me.lblTitolo.Size = New System.Drawing.Size(1039, 25)
        Me.lblTitolo.TabIndex = 0
        Me.lblTitolo.Text = "Impostazioni"
        Me.lblTitolo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBoxConfigEmail
        '
        Me.GroupBoxConfigEmail.Location = New System.Drawing.Point(12, 405)
        Me.GroupBoxConfigEmail.Name = "GroupBoxConfigEmail"
        '
        'GroupBoxConfigEmail.Panel
        '
        Me.GroupBoxConfigEmail.Panel.Controls.Add(Me.chkEnableSSL)
        Me.GroupBoxConfigEmail.Panel.Controls.Add(Me.txtSMTP_Port)
        Me.GroupBoxConfigEmail.Panel.Controls.Add(Me.lblSMTP_Port)
        Me.GroupBoxConfigEmail.Panel.Controls.Add(Me.lblSMTP_Server)
        Me.GroupBoxConfigEmail.Panel.Controls.Add(Me.txtSMTP_Server)
        Me.GroupBoxConfigEmail.Panel.Controls.Add(Me.lblSubject)
        Me.GroupBoxConfigEmail.Panel.Controls.Add(Me.txtSubject)
        Me.GroupBoxConfigEmail.Panel.Controls.Add(Me.chkSMTPAuthenticationRequired)
        Me.GroupBoxConfigEmail.Panel.Controls.Add(Me.lblSMTP_Username)
        Me.GroupBoxConfigEmail.Panel.Controls.Add(Me.lblSMTP_Password)
        Me.GroupBoxConfigEmail.Panel.Controls.Add(Me.lblFromEmail)
        Me.GroupBoxConfigEmail.Panel.Controls.Add(Me.txtSMTP_Password)
        Me.GroupBoxConfigEmail.Panel.Controls.Add(Me.txtFromEmail)
        Me.GroupBoxConfigEmail.Panel.Controls.Add(Me.txtSMTP_Username)
        Me.GroupBoxConfigEmail.Size = New System.Drawing.Size(520, 206)
        Me.GroupBoxConfigEmail.TabIndex = 2
        Me.GroupBoxConfigEmail.Text = "Configurazione Email"
        Me.GroupBoxConfigEmail.Values.Heading = "Configurazione Email"
        '
        'chkEnableSSL
        '
        Me.chkEnableSSL.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalPanel
        Me.chkEnableSSL.Location = New System.Drawing.Point(219, 12)
        Me.chkEnableSSL.Name = "chkEnableSSL"
        Me.chkEnableSSL.Size = New System.Drawing.Size(42, 20)
        Me.chkEnableSSL.TabIndex = 2
        Me.chkEnableSSL.Text = "SSL"
        Me.chkEnableSSL.Values.Text = "SSL"
        '
        'txtSMTP_Port
        '
        Me.txtSMTP_Port.Location = New System.Drawing.Point(143, 11)
        Me.txtSMTP_Port.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.txtSMTP_Port.MaxLength = 8
        Me.txtSMTP_Port.Name = "txtSMTP_Port"
        Me.txtSMTP_Port.Size = New System.Drawing.Size(71, 20)
        Me.txtSMTP_Port.TabIndex = 1
        Me.txtSMTP_Port.Text = "25"
        Me.txtSMTP_Port.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblSMTP_Port
        '
        Me.lblSMTP_Port.AutoSize = False
        Me.lblSMTP_Port.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalPanel
        Me.lblSMTP_Port.Location = New System.Drawing.Point(3, 10)
        Me.lblSMTP_Port.Name = "lblSMTP_Port"
        Me.lblSMTP_Port.Size = New System.Drawing.Size(135, 22)
        Me.lblSMTP_Port.StateCommon.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.lblSMTP_Port.StateCommon.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.lblSMTP_Port.TabIndex = 0
        Me.lblSMTP_Port.Values.Image = CType(resources.GetObject("lblSMTP_Port.Values.Image"), System.Drawing.Image)
        Me.lblSMTP_Port.Values.Text = "SMTP Port : "
        '
        'lblSMTP_Server
        '
        Me.lblSMTP_Server.AutoSize = False
        Me.lblSMTP_Server.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalPanel
        Me.lblSMTP_Server.Location = New System.Drawing.Point(3, 37)
        Me.lblSMTP_Server.Name = "lblSMTP_Server"
        Me.lblSMTP_Server.Size = New System.Drawing.Size(135, 22)
        Me.lblSMTP_Server.StateCommon.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.lblSMTP_Server.StateCommon.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.lblSMTP_Server.TabIndex = 4
        Me.lblSMTP_Server.Values.Image = CType(resources.GetObject("lblSMTP_Server.Values.Image"), System.Drawing.Image)
        Me.lblSMTP_Server.Values.Text = "SMTP Server : "
        '
        'txtSMTP_Server
        '
        Me.txtSMTP_Server.Location = New System.Drawing.Point(143, 38)
        Me.txtSMTP_Server.MaxLength = 50
        Me.txtSMTP_Server.Name = "txtSMTP_Server"
        Me.txtSMTP_Server.Size = New System.Drawing.Size(352, 20)
        Me.txtSMTP_Server.TabIndex = 5
        Me.txtSMTP_Server.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblSubject
        '
        Me.lblSubject.AutoSize = False
        Me.lblSubject.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalPanel
        Me.lblSubject.Location = New System.Drawing.Point(3, 142)
        Me.lblSubject.Name = "lblSubject"
        Me.lblSubject.Size = New System.Drawing.Size(135, 22)
        Me.lblSubject.StateCommon.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.lblSubject.StateCommon.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.lblSubject.TabIndex = 12
        Me.lblSubject.Values.Image = CType(resources.GetObject("lblSubject.Values.Image"), System.Drawing.Image)
        Me.lblSubject.Values.Text = "Oggetto : "
        '
        'txtSubject
        '
        Me.txtSubject.Location = New System.Drawing.Point(143, 143)
        Me.txtSubject.MaxLength = 50
        Me.txtSubject.Name = "txtSubject"
        Me.txtSubject.Size = New System.Drawing.Size(352, 20)
        Me.txtSubject.TabIndex = 13
        Me.txtSubject.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'chkSMTPAuthenticationRequired
        '
        Me.chkSMTPAuthenticationRequired.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalPanel
        Me.chkSMTPAuthenticationRequired.Location = New System.Drawing.Point(284, 12)
        Me.chkSMTPAuthenticationRequired.Name = "chkSMTPAuthenticationRequired"
        Me.chkSMTPAuthenticationRequired.Size = New System.Drawing.Size(197, 20)
        Me.chkSMTPAuthenticationRequired.TabIndex = 3
        Me.chkSMTPAuthenticationRequired.Text = "SMTP : Autenticazione Richiesta"
        Me.chkSMTPAuthenticationRequired.Values.Text = "SMTP : Autenticazione Richiesta"
        '
        'lblSMTP_Username
        '
        Me.lblSMTP_Username.AutoSize = False
        Me.lblSMTP_Username.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalPanel
        Me.lblSMTP_Username.Location = New System.Drawing.Point(3, 63)
        Me.lblSMTP_Username.Name = "lblSMTP_Username"
        Me.lblSMTP_Username.Size = New System.Drawing.Size(135, 22)
        Me.lblSMTP_Username.StateCommon.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.lblSMTP_Username.StateCommon.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.lblSMTP_Username.TabIndex = 6
        Me.lblSMTP_Username.Values.Image = CType(resources.GetObject("lblSMTP_Username.Values.Image"), System.Drawing.Image)
        Me.lblSMTP_Username.Values.Text = "SMTP Username : "
        '
        'lblSMTP_Password
        '
        Me.lblSMTP_Password.AutoSize = False
        Me.lblSMTP_Password.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalPanel
        Me.lblSMTP_Password.Location = New System.Drawing.Point(3, 89)
        Me.lblSMTP_Password.Name = "lblSMTP_Password"
        Me.lblSMTP_Password.Size = New System.Drawing.Size(135, 22)
        Me.lblSMTP_Password.StateCommon.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.lblSMTP_Password.StateCommon.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.lblSMTP_Password.TabIndex = 8
        Me.lblSMTP_Password.Values.Image = CType(resources.GetObject("lblSMTP_Password.Values.Image"), System.Drawing.Image)
        Me.lblSMTP_Password.Values.Text = "SMTP Password : "
        '
        'lblFromEmail
        '
        Me.lblFromEmail.AutoSize = False
        Me.lblFromEmail.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalPanel
        Me.lblFromEmail.Location = New System.Drawing.Point(3, 117)
        Me.lblFromEmail.Name = "lblFromEmail"
        Me.lblFromEmail.Size = New System.Drawing.Size(135, 22)
        Me.lblFromEmail.StateCommon.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.lblFromEmail.StateCommon.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.lblFromEmail.TabIndex = 10
        Me.lblFromEmail.Values.Image = CType(resources.GetObject("lblFromEmail.Values.Image"), System.Drawing.Image)
        Me.lblFromEmail.Values.Text = "Email [DA] : "
        '
        'txtSMTP_Password
        '
        Me.txtSMTP_Password.Location = New System.Drawing.Point(143, 90)
        Me.txtSMTP_Password.MaxLength = 50
        Me.txtSMTP_Password.Name = "txtSMTP_Password"
        Me.txtSMTP_Password.Size = New System.Drawing.Size(352, 20)
        Me.txtSMTP_Password.TabIndex = 9
        Me.txtSMTP_Password.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtFromEmail
        '
        Me.txtFromEmail.Location = New System.Drawing.Point(143, 117)
        Me.txtFromEmail.MaxLength = 50
        Me.txtFromEmail.Name = "txtFromEmail"
        Me.txtFromEmail.Size = New System.Drawing.Size(352, 20)
        Me.txtFromEmail.TabIndex = 11
        Me.txtFromEmail.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtSMTP_Username
        '
        Me.txtSMTP_Username.Location = New System.Drawing.Point(143, 64)
        Me.txtSMTP_Username.MaxLength = 50
        Me.txtSMTP_Username.Name = "txtSMTP_Username"
        Me.txtSMTP_Username.Size = New System.Drawing.Size(352, 20)
        Me.txtSMTP_Username.TabIndex = 7
        Me.txtSMTP_Username.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBoxProgramma
        '
        Me.GroupBoxProgramma.Location = New System.Drawing.Point(540, 28)
        Me.GroupBoxProgramma.Name = "GroupBoxProgramma"
        '
        'GroupBoxProgramma.Panel
        '
        Me.GroupBoxProgramma.Panel.Controls.Add(Me.lblTemaProgramma)
        Me.GroupBoxProgramma.Panel.Controls.Add(Me.lblLinguaPC)
        Me.GroupBoxProgramma.Panel.Controls.Add(Me.cmbTemaProgramma)
        Me.GroupBoxProgramma.Panel.Controls.Add(Me.cmbLinguaPC)
        Me.GroupBoxProgramma.Panel.Controls.Add(Me.lblLinguaScelta)
        Me.GroupBoxProgramma.Panel.Controls.Add(Me.lblTemaScelto)
        Me.GroupBoxProgramma.Size = New System.Drawing.Size(488, 159)
        Me.GroupBoxProgramma.TabIndex = 3
        Me.GroupBoxProgramma.Text = "Impostazioni Programma"
        Me.GroupBoxProgramma.Values.Heading = "Impostazioni Programma"
        '
        'lblTemaProgramma
        '
        Me.lblTemaProgramma.AutoSize = False
        Me.lblTemaProgramma.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalPanel
        Me.lblTemaProgramma.Location = New System.Drawing.Point(49, 36)
        Me.lblTemaProgramma.Name = "lblTemaProgramma"
        Me.lblTemaProgramma.Size = New System.Drawing.Size(165, 28)
        Me.lblTemaProgramma.TabIndex = 0
        Me.lblTemaProgramma.Values.Image = CType(resources.GetObject("lblTemaProgramma.Values.Image"), System.Drawing.Image)
        Me.lblTemaProgramma.Values.Text = "Tema del Programma :"
        '
        'lblLinguaPC
        '
        Me.lblLinguaPC.AutoSize = False
        Me.lblLinguaPC.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalPanel
        Me.lblLinguaPC.Location = New System.Drawing.Point(49, 70)
        Me.lblLinguaPC.Name = "lblLinguaPC"
        Me.lblLinguaPC.Size = New System.Drawing.Size(165, 28)
        Me.lblLinguaPC.TabIndex = 2
        Me.lblLinguaPC.Values.Image = CType(resources.GetObject("lblLinguaPC.Values.Image"), System.Drawing.Image)
        Me.lblLinguaPC.Values.Text = "Lingua PC :"
        '
        'cmbTemaProgramma
        '
        Me.cmbTemaProgramma.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTemaProgramma.DropDownWidth = 198
        Me.cmbTemaProgramma.Location = New System.Drawing.Point(214, 40)
        Me.cmbTemaProgramma.Name = "cmbTemaProgramma"
        Me.cmbTemaProgramma.Size = New System.Drawing.Size(185, 21)
        Me.cmbTemaProgramma.TabIndex = 1
        '
        'cmbLinguaPC
        '
        Me.cmbLinguaPC.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLinguaPC.DropDownWidth = 198
        Me.cmbLinguaPC.Location = New System.Drawing.Point(214, 74)
        Me.cmbLinguaPC.Name = "cmbLinguaPC"
        Me.cmbLinguaPC.Size = New System.Drawing.Size(185, 21)
        Me.cmbLinguaPC.TabIndex = 3
        '
        'lblLinguaScelta
        '
        Me.lblLinguaScelta.AutoSize = False
        Me.lblLinguaScelta.Location = New System.Drawing.Point(405, 70)
        Me.lblLinguaScelta.Name = "lblLinguaScelta"
        Me.lblLinguaScelta.Size = New System.Drawing.Size(31, 28)
        Me.lblLinguaScelta.TabIndex = 5
        Me.lblLinguaScelta.Values.Text = ""
        '
        'lblTemaScelto
        '
        Me.lblTemaScelto.AutoSize = False
        Me.lblTemaScelto.Location = New System.Drawing.Point(405, 36)
        Me.lblTemaScelto.Name = "lblTemaScelto"
        Me.lblTemaScelto.Size = New System.Drawing.Size(31, 28)
        Me.lblTemaScelto.TabIndex = 4
        Me.lblTemaScelto.Values.Text = ""
        '
        'GroupBoxFTPServer
        '
        Me.GroupBoxFTPServer.Location = New System.Drawing.Point(12, 193)
        Me.GroupBoxFTPServer.Name = "GroupBoxFTPServer"
        '
        'GroupBoxFTPServer.Panel
        '
        Me.GroupBoxFTPServer.Panel.Controls.Add(Me.btnDatiFTP)
        Me.GroupBoxFTPServer.Panel.Controls.Add(Me.chkFTPAuthenticationRequired)
        Me.GroupBoxFTPServer.Panel.Controls.Add(Me.lblFTP_Username)
        Me.GroupBoxFTPServer.Panel.Controls.Add(Me.lblFTP_Password)
        Me.GroupBoxFTPServer.Panel.Controls.Add(Me.txtFTP_Password)
        Me.GroupBoxFTPServer.Panel.Controls.Add(Me.txtFTP_Username)
        Me.GroupBoxFTPServer.Panel.Controls.Add(Me.lblFTP_Server)
        Me.GroupBoxFTPServer.Panel.Controls.Add(Me.txtFTP_Server)
        Me.GroupBoxFTPServer.Size = New System.Drawing.Size(520, 206)
        Me.GroupBoxFTPServer.TabIndex = 225
        Me.GroupBoxFTPServer.Text = "Configurazione FTP"
        Me.GroupBoxFTPServer.Values.Heading = "Configurazione FTP"
        '
        'btnDatiFTP
        '
        Me.btnDatiFTP.Location = New System.Drawing.Point(143, 116)
        Me.btnDatiFTP.Name = "btnDatiFTP"
        Me.btnDatiFTP.Size = New System.Drawing.Size(209, 44)
        Me.btnDatiFTP.TabIndex = 227
        Me.btnDatiFTP.Values.Image = CType(resources.GetObject("btnDatiFTP.Values.Image"), System.Drawing.Image)
        Me.btnDatiFTP.Values.Text = "Copia Dati sul Server FTP"
        '
        'chkFTPAuthenticationRequired
        '
        Me.chkFTPAuthenticationRequired.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalPanel
        Me.chkFTPAuthenticationRequired.Location = New System.Drawing.Point(143, 38)
        Me.chkFTPAuthenticationRequired.Name = "chkFTPAuthenticationRequired"
        Me.chkFTPAuthenticationRequired.Size = New System.Drawing.Size(185, 20)
        Me.chkFTPAuthenticationRequired.TabIndex = 3
        Me.chkFTPAuthenticationRequired.Text = "FTP : Autenticazione Richiesta"
        Me.chkFTPAuthenticationRequired.Values.Text = "FTP : Autenticazione Richiesta"
        '
        'lblFTP_Username
        '
        Me.lblFTP_Username.AutoSize = False
        Me.lblFTP_Username.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalPanel
        Me.lblFTP_Username.Location = New System.Drawing.Point(3, 63)
        Me.lblFTP_Username.Name = "lblFTP_Username"
        Me.lblFTP_Username.Size = New System.Drawing.Size(135, 22)
        Me.lblFTP_Username.StateCommon.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.lblFTP_Username.StateCommon.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.lblFTP_Username.TabIndex = 6
        Me.lblFTP_Username.Values.Image = CType(resources.GetObject("lblFTP_Username.Values.Image"), System.Drawing.Image)
        Me.lblFTP_Username.Values.Text = "FTP Username : "
        '
        'lblFTP_Password
        '
        Me.lblFTP_Password.AutoSize = False
        Me.lblFTP_Password.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalPanel
        Me.lblFTP_Password.Location = New System.Drawing.Point(3, 89)
        Me.lblFTP_Password.Name = "lblFTP_Password"
        Me.lblFTP_Password.Size = New System.Drawing.Size(135, 22)
        Me.lblFTP_Password.StateCommon.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.lblFTP_Password.StateCommon.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.lblFTP_Password.TabIndex = 8
        Me.lblFTP_Password.Values.Image = CType(resources.GetObject("lblFTP_Password.Values.Image"), System.Drawing.Image)
        Me.lblFTP_Password.Values.Text = "FTP Password : "
        '
        'txtFTP_Password
        '
        Me.txtFTP_Password.Location = New System.Drawing.Point(143, 90)
        Me.txtFTP_Password.MaxLength = 50
        Me.txtFTP_Password.Name = "txtFTP_Password"
        Me.txtFTP_Password.Size = New System.Drawing.Size(352, 20)
        Me.txtFTP_Password.TabIndex = 9
        Me.txtFTP_Password.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtFTP_Username
        '
        Me.txtFTP_Username.Location = New System.Drawing.Point(143, 64)
        Me.txtFTP_Username.MaxLength = 50
        Me.txtFTP_Username.Name = "txtFTP_Username"
        Me.txtFTP_Username.Size = New System.Drawing.Size(352, 20)
        Me.txtFTP_Username.TabIndex = 7
        Me.txtFTP_Username.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblFTP_Server
        '
        Me.lblFTP_Server.AutoSize = False
        Me.lblFTP_Server.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalPanel
        Me.lblFTP_Server.Location = New System.Drawing.Point(2, 11)
        Me.lblFTP_Server.Name = "lblFTP_Server"
        Me.lblFTP_Server.Size = New System.Drawing.Size(135, 22)
        Me.lblFTP_Server.StateCommon.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.lblFTP_Server.StateCommon.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.lblFTP_Server.TabIndex = 4
        Me.lblFTP_Server.Values.Image = CType(resources.GetObject("lblFTP_Server.Values.Image"), System.Drawing.Image)
        Me.lblFTP_Server.Values.Text = "FTP Server : "
        '
        'txtFTP_Server
        '
        Me.txtFTP_Server.Location = New System.Drawing.Point(142, 12)
        Me.txtFTP_Server.MaxLength = 50
        Me.txtFTP_Server.Name = "txtFTP_Server"
        Me.txtFTP_Server.Size = New System.Drawing.Size(352, 20)
        Me.txtFTP_Server.TabIndex = 5
        Me.txtFTP_Server.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'frmOpzioni
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnAnnulla
        Me.ClientSize = New System.Drawing.Size(1039, 622)
        Me.Controls.Add(Me.PanelOpzioni)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmOpzioni"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Impostazioni"
        CType(Me.PanelOpzioni, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelOpzioni.ResumeLayout(False)
        CType(Me.GroupBoxLogo.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxLogo.Panel.ResumeLayout(False)
        CType(Me.GroupBoxLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxLogo.ResumeLayout(False)
        CType(Me.PicLogo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupBoxSerRem.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxSerRem.Panel.ResumeLayout(False)
        Me.GroupBoxSerRem.Panel.PerformLayout()
        CType(Me.GroupBoxSerRem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxSerRem.ResumeLayout(False)
        CType(Me.cmbBaudRate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbPortaCom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupBoxConfigEmail.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxConfigEmail.Panel.ResumeLayout(False)
        Me.GroupBoxConfigEmail.Panel.PerformLayout()
        CType(Me.GroupBoxConfigEmail, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxConfigEmail.ResumeLayout(False)
        CType(Me.GroupBoxProgramma.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxProgramma.Panel.ResumeLayout(False)
        CType(Me.GroupBoxProgramma, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxProgramma.ResumeLayout(False)
        CType(Me.cmbTemaProgramma, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbLinguaPC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupBoxFTPServer.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxFTPServer.Panel.ResumeLayout(False)
        Me.GroupBoxFTPServer.Panel.PerformLayout()
        CType(Me.GroupBoxFTPServer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxFTPServer.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelOpzioni As ComponentFactory.Krypton.Toolkit.KryptonPanel
    Friend WithEvents lblLinguaScelta As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblTemaScelto As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents cmbLinguaPC As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Friend WithEvents lblLinguaPC As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents cmbTemaProgramma As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Friend WithEvents lblTemaProgramma As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblTitolo As System.Windows.Forms.Label
    Friend WithEvents btnAnnulla As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents btnOK As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents GroupBoxProgramma As ComponentFactory.Krypton.Toolkit.KryptonGroupBox
    Friend WithEvents GroupBoxConfigEmail As ComponentFactory.Krypton.Toolkit.KryptonGroupBox
    Friend WithEvents chkEnableSSL As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Friend WithEvents txtSMTP_Port As System.Windows.Forms.TextBox
    Friend WithEvents lblSMTP_Port As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblSMTP_Server As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents txtSMTP_Server As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents lblSubject As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents txtSubject As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents chkSMTPAuthenticationRequired As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Friend WithEvents lblSMTP_Username As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblSMTP_Password As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblFromEmail As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents txtSMTP_Password As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents txtFromEmail As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents txtSMTP_Username As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents GroupBoxSerRem As ComponentFactory.Krypton.Toolkit.KryptonGroupBox
    Private WithEvents lblPortaCOM As System.Windows.Forms.Label
    Private WithEvents lblIPAddress As System.Windows.Forms.Label
    Friend WithEvents rbRemoto As ComponentFactory.Krypton.Toolkit.KryptonRadioButton
    Friend WithEvents txtIpAddr1 As System.Windows.Forms.TextBox
    Friend WithEvents rbSeriale As ComponentFactory.Krypton.Toolkit.KryptonRadioButton
    Friend WithEvents txtIpAddr2 As System.Windows.Forms.TextBox
    Friend WithEvents txtIpAddr3 As System.Windows.Forms.TextBox
    Friend WithEvents txtPort As System.Windows.Forms.TextBox
    Friend WithEvents txtIpAddr0 As System.Windows.Forms.TextBox
    Friend WithEvents LabelPorta As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents LabelDot1 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents LabelDot3 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents LabelDot2 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents cmbBaudRate As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Friend WithEvents cmbPortaCom As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Friend WithEvents lblPortaComPc As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblBaudRate As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents btnLogo As ComponentFactory.Krypton.Toolkit.KryptonButton
    Private WithEvents lblLogo As System.Windows.Forms.Label
    Friend WithEvents PicLogo As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBoxFTPServer As ComponentFactory.Krypton.Toolkit.KryptonGroupBox
    Friend WithEvents lblFTP_Server As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents txtFTP_Server As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents chkFTPAuthenticationRequired As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Friend WithEvents lblFTP_Username As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblFTP_Password As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents txtFTP_Password As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents txtFTP_Username As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents GroupBoxLogo As ComponentFactory.Krypton.Toolkit.KryptonGroupBox
    Friend WithEvents btnDatiFTP As ComponentFactory.Krypton.Toolkit.KryptonButton

End Class
