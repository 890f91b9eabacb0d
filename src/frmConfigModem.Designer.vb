<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmConfigModem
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmConfigModem))
        Me.PanelConfigModem = New ComponentFactory.Krypton.Toolkit.KryptonPanel()
        Me.GroupBoxFTPServer = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox()
        Me.lblFTP_Server = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.chkFTPAuthenticationRequired = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox()
        Me.lblFTP_Username = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.lblFTP_Password = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.txtFTP_Server = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.lblNomeFile = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.txtFTP_Password = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.txtNomeFile = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.txtFTP_Username = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.CheckButtonEmail = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.CheckButtonFTP = New ComponentFactory.Krypton.Toolkit.KryptonCheckButton()
        Me.GroupBoxAPN = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox()
        Me.chkAPNAuthenticationRequired = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox()
        Me.lblGPRS_APN = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.lblGPRS_Username = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.cmbGPRS_APN = New ComponentFactory.Krypton.Toolkit.KryptonComboBox()
        Me.lblGPRS_Password = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.txtGPRS_Username = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.txtGPRS_Password = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.btnDownloadConfig = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.picSfondo = New System.Windows.Forms.PictureBox()
        Me.btnAnnulla = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnOK = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.GroupBoxEmail = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox()
        Me.chkSMTPAuthenticationRequired = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox()
        Me.lblSubject = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.txtSubject = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.lblToEmail = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.txtToEmail = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.lblSMTP_Server = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.lblSMTP_Username = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.lblSMTP_Password = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.txtSMTP_Server = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.lblFromEmail = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.txtSMTP_Password = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.txtFromEmail = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.txtSMTP_Username = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.CheckSetConfigModem = New ComponentFactory.Krypton.Toolkit.KryptonCheckSet(Me.components)
        Me.lblTitolo = New System.Windows.Forms.Label()
        Me.lblPercorsoFile = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.txtPercorsoFile = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        CType(Me.PanelConfigModem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelConfigModem.SuspendLayout()
        CType(Me.GroupBoxFTPServer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupBoxFTPServer.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxFTPServer.Panel.SuspendLayout()
        Me.GroupBoxFTPServer.SuspendLayout()
        CType(Me.GroupBoxAPN, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupBoxAPN.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxAPN.Panel.SuspendLayout()
        Me.GroupBoxAPN.SuspendLayout()
        CType(Me.cmbGPRS_APN, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picSfondo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupBoxEmail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupBoxEmail.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxEmail.Panel.SuspendLayout()
        Me.GroupBoxEmail.SuspendLayout()
        CType(Me.CheckSetConfigModem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelConfigModem
        '
        Me.PanelConfigModem.Controls.Add(Me.CheckButtonEmail)
        Me.PanelConfigModem.Controls.Add(Me.CheckButtonFTP)
        Me.PanelConfigModem.Controls.Add(Me.GroupBoxAPN)
        Me.PanelConfigModem.Controls.Add(Me.btnDownloadConfig)
        Me.PanelConfigModem.Controls.Add(Me.picSfondo)
        Me.PanelConfigModem.Controls.Add(Me.btnAnnulla)
        Me.PanelConfigModem.Controls.Add(Me.btnOK)
        Me.PanelConfigModem.Controls.Add(Me.GroupBoxFTPServer)
        Me.PanelConfigModem.Controls.Add(Me.GroupBoxEmail)
        Me.PanelConfigModem.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelConfigModem.Location = New System.Drawing.Point(0, 0)
        Me.PanelConfigModem.Name = "PanelConfigModem"
        Me.PanelConfigModem.Size = New System.Drawing.Size(677, 415)
        Me.PanelConfigModem.TabIndex = 0
        '
        'GroupBoxFTPServer
        '
        Me.GroupBoxFTPServer.Location = New System.Drawing.Point(12, 173)
        Me.GroupBoxFTPServer.Name = "GroupBoxFTPServer"
        '
        'GroupBoxFTPServer.Panel
        '
        Me.GroupBoxFTPServer.Panel.Controls.Add(Me.lblPercorsoFile)
        Me.GroupBoxFTPServer.Panel.Controls.Add(Me.txtPercorsoFile)
        Me.GroupBoxFTPServer.Panel.Controls.Add(Me.lblFTP_Server)
        Me.GroupBoxFTPServer.Panel.Controls.Add(Me.chkFTPAuthenticationRequired)
        Me.GroupBoxFTPServer.Panel.Controls.Add(Me.lblFTP_Username)
        Me.GroupBoxFTPServer.Panel.Controls.Add(Me.lblFTP_Password)
        Me.GroupBoxFTPServer.Panel.Controls.Add(Me.txtFTP_Server)
        Me.GroupBoxFTPServer.Panel.Controls.Add(Me.lblNomeFile)
        Me.GroupBoxFTPServer.Panel.Controls.Add(Me.txtFTP_Password)
        Me.GroupBoxFTPServer.Panel.Controls.Add(Me.txtNomeFile)
        Me.GroupBoxFTPServer.Panel.Controls.Add(Me.txtFTP_Username)
        Me.GroupBoxFTPServer.Size = New System.Drawing.Size(402, 230)
        Me.GroupBoxFTPServer.TabIndex = 7
        Me.GroupBoxFTPServer.Text = "Configurazione FTP"
        Me.GroupBoxFTPServer.Values.Heading = "Configurazione FTP"
        Me.GroupBoxFTPServer.Values.Image = CType(resources.GetObject("GroupBoxFTPServer.Values.Image"), System.Drawing.Image)
        '
        'lblFTP_Server
        '
        Me.lblFTP_Server.AutoSize = False
        Me.lblFTP_Server.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalPanel
        Me.lblFTP_Server.Location = New System.Drawing.Point(4, 20)
        Me.lblFTP_Server.Name = "lblFTP_Server"
        Me.lblFTP_Server.Size = New System.Drawing.Size(151, 22)
        Me.lblFTP_Server.StateCommon.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.lblFTP_Server.StateCommon.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.lblFTP_Server.TabIndex = 0
        Me.lblFTP_Server.Values.Image = CType(resources.GetObject("lblFTP_Server.Values.Image"), System.Drawing.Image)
        Me.lblFTP_Server.Values.Text = "FTP Server : "
        '
        'chkFTPAuthenticationRequired
        '
        Me.chkFTPAuthenticationRequired.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalPanel
        Me.chkFTPAuthenticationRequired.Location = New System.Drawing.Point(166, 47)
        Me.chkFTPAuthenticationRequired.Name = "chkFTPAuthenticationRequired"
        Me.chkFTPAuthenticationRequired.Size = New System.Drawing.Size(185, 20)
        Me.chkFTPAuthenticationRequired.TabIndex = 2
        Me.chkFTPAuthenticationRequired.Text = "FTP : Autenticazione Richiesta"
        Me.chkFTPAuthenticationRequired.Values.Text = "FTP : Autenticazione Richiesta"
        '
        'lblFTP_Username
        '
        Me.lblFTP_Username.AutoSize = False
        Me.lblFTP_Username.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalPanel
        Me.lblFTP_Username.Location = New System.Drawing.Point(4, 72)
        Me.lblFTP_Username.Name = "lblFTP_Username"
        Me.lblFTP_Username.Size = New System.Drawing.Size(151, 22)
        Me.lblFTP_Username.StateCommon.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.lblFTP_Username.StateCommon.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.lblFTP_Username.TabIndex = 3
        Me.lblFTP_Username.Values.Image = CType(resources.GetObject("lblFTP_Username.Values.Image"), System.Drawing.Image)
        Me.lblFTP_Username.Values.Text = "FTP Username : "
        '
        'lblFTP_Password
        '
        Me.lblFTP_Password.AutoSize = False
        Me.lblFTP_Password.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalPanel
        Me.lblFTP_Password.Location = New System.Drawing.Point(4, 98)
        Me.lblFTP_Password.Name = "lblFTP_Password"
        Me.lblFTP_Password.Size = New System.Drawing.Size(151, 22)
        Me.lblFTP_Password.StateCommon.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.lblFTP_Password.StateCommon.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.lblFTP_Password.TabIndex = 5
        Me.lblFTP_Password.Values.Image = CType(resources.GetObject("lblFTP_Password.Values.Image"), System.Drawing.Image)
        Me.lblFTP_Password.Values.Text = "FTP Password : "
        '
        'txtFTP_Server
        '
        Me.txtFTP_Server.Location = New System.Drawing.Point(161, 21)
        Me.txtFTP_Server.MaxLength = 40
        Me.txtFTP_Server.Name = "txtFTP_Server"
        Me.txtFTP_Server.Size = New System.Drawing.Size(233, 20)
        Me.txtFTP_Server.TabIndex = 1
        Me.txtFTP_Server.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblNomeFile
        '
        Me.lblNomeFile.AutoSize = False
        Me.lblNomeFile.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalPanel
        Me.lblNomeFile.Location = New System.Drawing.Point(4, 150)
        Me.lblNomeFile.Name = "lblNomeFile"
        Me.lblNomeFile.Size = New System.Drawing.Size(151, 22)
        Me.lblNomeFile.StateCommon.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.lblNomeFile.StateCommon.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.lblNomeFile.TabIndex = 7
        Me.lblNomeFile.Values.Image = CType(resources.GetObject("lblNomeFile.Values.Image"), System.Drawing.Image)
        Me.lblNomeFile.Values.Text = "Nome File : "
        '
        'txtFTP_Password
        '
        Me.txtFTP_Password.Location = New System.Drawing.Point(161, 99)
        Me.txtFTP_Password.MaxLength = 40
        Me.txtFTP_Password.Name = "txtFTP_Password"
        Me.txtFTP_Password.Size = New System.Drawing.Size(233, 20)
        Me.txtFTP_Password.TabIndex = 6
        Me.txtFTP_Password.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtNomeFile
        '
        Me.txtNomeFile.Location = New System.Drawing.Point(161, 151)
        Me.txtNomeFile.MaxLength = 40
        Me.txtNomeFile.Name = "txtNomeFile"
        Me.txtNomeFile.Size = New System.Drawing.Size(233, 20)
        Me.txtNomeFile.TabIndex = 8
        Me.txtNomeFile.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtFTP_Username
        '
        Me.txtFTP_Username.Location = New System.Drawing.Point(161, 73)
        Me.txtFTP_Username.MaxLength = 40
        Me.txtFTP_Username.Name = "txtFTP_Username"
        Me.txtFTP_Username.Size = New System.Drawing.Size(233, 20)
        Me.txtFTP_Username.TabIndex = 4
        Me.txtFTP_Username.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CheckButtonEmail
        '
        Me.CheckButtonEmail.Location = New System.Drawing.Point(420, 241)
        Me.CheckButtonEmail.Name = "CheckButtonEmail"
        Me.CheckButtonEmail.Size = New System.Drawing.Size(99, 45)
        Me.CheckButtonEmail.StateCommon.Content.Image.ImageH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.CheckButtonEmail.TabIndex = 3
        Me.CheckButtonEmail.Values.Image = CType(resources.GetObject("CheckButtonEmail.Values.Image"), System.Drawing.Image)
        Me.CheckButtonEmail.Values.Text = "Email"
        '
        'CheckButtonFTP
        '
        Me.CheckButtonFTP.Checked = True
        Me.CheckButtonFTP.Location = New System.Drawing.Point(420, 190)
        Me.CheckButtonFTP.Name = "CheckButtonFTP"
        Me.CheckButtonFTP.Size = New System.Drawing.Size(99, 45)
        Me.CheckButtonFTP.StateCommon.Content.Image.ImageH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.CheckButtonFTP.TabIndex = 2
        Me.CheckButtonFTP.Values.Image = CType(resources.GetObject("CheckButtonFTP.Values.Image"), System.Drawing.Image)
        Me.CheckButtonFTP.Values.Text = "FTP"
        '
        'GroupBoxAPN
        '
        Me.GroupBoxAPN.Location = New System.Drawing.Point(12, 34)
        Me.GroupBoxAPN.Name = "GroupBoxAPN"
        '
        'GroupBoxAPN.Panel
        '
        Me.GroupBoxAPN.Panel.Controls.Add(Me.chkAPNAuthenticationRequired)
        Me.GroupBoxAPN.Panel.Controls.Add(Me.lblGPRS_APN)
        Me.GroupBoxAPN.Panel.Controls.Add(Me.lblGPRS_Username)
        Me.GroupBoxAPN.Panel.Controls.Add(Me.cmbGPRS_APN)
        Me.GroupBoxAPN.Panel.Controls.Add(Me.lblGPRS_Password)
        Me.GroupBoxAPN.Panel.Controls.Add(Me.txtGPRS_Username)
        Me.GroupBoxAPN.Panel.Controls.Add(Me.txtGPRS_Password)
        Me.GroupBoxAPN.Size = New System.Drawing.Size(402, 133)
        Me.GroupBoxAPN.TabIndex = 5
        Me.GroupBoxAPN.Text = "GPRS Access Point Name"
        Me.GroupBoxAPN.Values.Heading = "GPRS Access Point Name"
        '
        'chkAPNAuthenticationRequired
        '
        Me.chkAPNAuthenticationRequired.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalPanel
        Me.chkAPNAuthenticationRequired.Location = New System.Drawing.Point(161, 31)
        Me.chkAPNAuthenticationRequired.Name = "chkAPNAuthenticationRequired"
        Me.chkAPNAuthenticationRequired.Size = New System.Drawing.Size(190, 20)
        Me.chkAPNAuthenticationRequired.TabIndex = 2
        Me.chkAPNAuthenticationRequired.Text = "APN : Autenticazione Richiesta"
        Me.chkAPNAuthenticationRequired.Values.Text = "APN : Autenticazione Richiesta"
        '
        'lblGPRS_APN
        '
        Me.lblGPRS_APN.AutoSize = False
        Me.lblGPRS_APN.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalPanel
        Me.lblGPRS_APN.Location = New System.Drawing.Point(3, 3)
        Me.lblGPRS_APN.Name = "lblGPRS_APN"
        Me.lblGPRS_APN.Size = New System.Drawing.Size(152, 22)
        Me.lblGPRS_APN.StateCommon.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.lblGPRS_APN.StateCommon.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.lblGPRS_APN.TabIndex = 0
        Me.lblGPRS_APN.Values.Image = CType(resources.GetObject("lblGPRS_APN.Values.Image"), System.Drawing.Image)
        Me.lblGPRS_APN.Values.Text = "GPRS APN : "
        '
        'lblGPRS_Username
        '
        Me.lblGPRS_Username.AutoSize = False
        Me.lblGPRS_Username.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalPanel
        Me.lblGPRS_Username.Location = New System.Drawing.Point(3, 56)
        Me.lblGPRS_Username.Name = "lblGPRS_Username"
        Me.lblGPRS_Username.Size = New System.Drawing.Size(152, 22)
        Me.lblGPRS_Username.StateCommon.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.lblGPRS_Username.StateCommon.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.lblGPRS_Username.TabIndex = 3
        Me.lblGPRS_Username.Values.Image = CType(resources.GetObject("lblGPRS_Username.Values.Image"), System.Drawing.Image)
        Me.lblGPRS_Username.Values.Text = "GPRS Username : "
        '
        'cmbGPRS_APN
        '
        Me.cmbGPRS_APN.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbGPRS_APN.DropDownWidth = 194
        Me.cmbGPRS_APN.Items.AddRange(New Object() {"TIM", "Vodafone", "WIND"})
        Me.cmbGPRS_APN.Location = New System.Drawing.Point(161, 4)
        Me.cmbGPRS_APN.Name = "cmbGPRS_APN"
        Me.cmbGPRS_APN.Size = New System.Drawing.Size(232, 21)
        Me.cmbGPRS_APN.TabIndex = 1
        '
        'lblGPRS_Password
        '
        Me.lblGPRS_Password.AutoSize = False
        Me.lblGPRS_Password.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalPanel
        Me.lblGPRS_Password.Location = New System.Drawing.Point(3, 82)
        Me.lblGPRS_Password.Name = "lblGPRS_Password"
        Me.lblGPRS_Password.Size = New System.Drawing.Size(152, 22)
        Me.lblGPRS_Password.StateCommon.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.lblGPRS_Password.StateCommon.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.lblGPRS_Password.TabIndex = 5
        Me.lblGPRS_Password.Values.Image = CType(resources.GetObject("lblGPRS_Password.Values.Image"), System.Drawing.Image)
        Me.lblGPRS_Password.Values.Text = "GPRS Password : "
        '
        'txtGPRS_Username
        '
        Me.txtGPRS_Username.Location = New System.Drawing.Point(161, 57)
        Me.txtGPRS_Username.MaxLength = 40
        Me.txtGPRS_Username.Name = "txtGPRS_Username"
        Me.txtGPRS_Username.Size = New System.Drawing.Size(232, 20)
        Me.txtGPRS_Username.TabIndex = 4
        Me.txtGPRS_Username.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtGPRS_Password
        '
        Me.txtGPRS_Password.Location = New System.Drawing.Point(161, 83)
        Me.txtGPRS_Password.MaxLength = 40
        Me.txtGPRS_Password.Name = "txtGPRS_Password"
        Me.txtGPRS_Password.Size = New System.Drawing.Size(232, 20)
        Me.txtGPRS_Password.TabIndex = 6
        Me.txtGPRS_Password.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btnDownloadConfig
        '
        Me.btnDownloadConfig.Location = New System.Drawing.Point(418, 359)
        Me.btnDownloadConfig.Name = "btnDownloadConfig"
        Me.btnDownloadConfig.Size = New System.Drawing.Size(247, 44)
        Me.btnDownloadConfig.TabIndex = 4
        Me.btnDownloadConfig.Values.Image = CType(resources.GetObject("btnDownloadConfig.Values.Image"), System.Drawing.Image)
        Me.btnDownloadConfig.Values.Text = "Download Configurazione"
        '
        'picSfondo
        '
        Me.picSfondo.BackColor = System.Drawing.Color.Transparent
        Me.picSfondo.Image = CType(resources.GetObject("picSfondo.Image"), System.Drawing.Image)
        Me.picSfondo.Location = New System.Drawing.Point(525, 45)
        Me.picSfondo.Name = "picSfondo"
        Me.picSfondo.Size = New System.Drawing.Size(142, 250)
        Me.picSfondo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.picSfondo.TabIndex = 22
        Me.picSfondo.TabStop = False
        '
        'btnAnnulla
        '
        Me.btnAnnulla.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnAnnulla.Location = New System.Drawing.Point(420, 95)
        Me.btnAnnulla.Name = "btnAnnulla"
        Me.btnAnnulla.Size = New System.Drawing.Size(94, 44)
        Me.btnAnnulla.TabIndex = 1
        Me.btnAnnulla.Values.Image = CType(resources.GetObject("btnAnnulla.Values.Image"), System.Drawing.Image)
        Me.btnAnnulla.Values.Text = "Annulla"
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(420, 45)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(94, 44)
        Me.btnOK.TabIndex = 0
        Me.btnOK.Values.Image = CType(resources.GetObject("btnOK.Values.Image"), System.Drawing.Image)
        Me.btnOK.Values.Text = "OK"
        '
        'GroupBoxEmail
        '
        Me.GroupBoxEmail.Location = New System.Drawing.Point(12, 173)
        Me.GroupBoxEmail.Name = "GroupBoxEmail"
        '
        'GroupBoxEmail.Panel
        '
        Me.GroupBoxEmail.Panel.Controls.Add(Me.chkSMTPAuthenticationRequired)
        Me.GroupBoxEmail.Panel.Controls.Add(Me.lblSubject)
        Me.GroupBoxEmail.Panel.Controls.Add(Me.txtSubject)
        Me.GroupBoxEmail.Panel.Controls.Add(Me.lblToEmail)
        Me.GroupBoxEmail.Panel.Controls.Add(Me.txtToEmail)
        Me.GroupBoxEmail.Panel.Controls.Add(Me.lblSMTP_Server)
        Me.GroupBoxEmail.Panel.Controls.Add(Me.lblSMTP_Username)
        Me.GroupBoxEmail.Panel.Controls.Add(Me.lblSMTP_Password)
        Me.GroupBoxEmail.Panel.Controls.Add(Me.txtSMTP_Server)
        Me.GroupBoxEmail.Panel.Controls.Add(Me.lblFromEmail)
        Me.GroupBoxEmail.Panel.Controls.Add(Me.txtSMTP_Password)
        Me.GroupBoxEmail.Panel.Controls.Add(Me.txtFromEmail)
        Me.GroupBoxEmail.Panel.Controls.Add(Me.txtSMTP_Username)
        Me.GroupBoxEmail.Size = New System.Drawing.Size(402, 230)
        Me.GroupBoxEmail.TabIndex = 6
        Me.GroupBoxEmail.Text = "Email Configuration"
        Me.GroupBoxEmail.Values.Heading = "Email Configuration"
        Me.GroupBoxEmail.Values.Image = CType(resources.GetObject("GroupBoxEmail.Values.Image"), System.Drawing.Image)
        '
        'chkSMTPAuthenticationRequired
        '
        Me.chkSMTPAuthenticationRequired.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalPanel
        Me.chkSMTPAuthenticationRequired.Location = New System.Drawing.Point(161, 33)
        Me.chkSMTPAuthenticationRequired.Name = "chkSMTPAuthenticationRequired"
        Me.chkSMTPAuthenticationRequired.Size = New System.Drawing.Size(197, 20)
        Me.chkSMTPAuthenticationRequired.TabIndex = 2
        Me.chkSMTPAuthenticationRequired.Text = "SMTP : Autenticazione Richiesta"
        Me.chkSMTPAuthenticationRequired.Values.Text = "SMTP : Autenticazione Richiesta"
        '
        'lblSubject
        '
        Me.lblSubject.AutoSize = False
        Me.lblSubject.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalPanel
        Me.lblSubject.Location = New System.Drawing.Point(4, 165)
        Me.lblSubject.Name = "lblSubject"
        Me.lblSubject.Size = New System.Drawing.Size(151, 22)
        Me.lblSubject.StateCommon.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.lblSubject.StateCommon.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.lblSubject.TabIndex = 11
        Me.lblSubject.Values.Image = CType(resources.GetObject("lblSubject.Values.Image"), System.Drawing.Image)
        Me.lblSubject.Values.Text = "Oggetto : "
        '
        'txtSubject
        '
        Me.txtSubject.Location = New System.Drawing.Point(161, 166)
        Me.txtSubject.MaxLength = 40
        Me.txtSubject.Name = "txtSubject"
        Me.txtSubject.Size = New System.Drawing.Size(233, 20)
        Me.txtSubject.TabIndex = 12
        Me.txtSubject.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblToEmail
        '
        Me.lblToEmail.AutoSize = False
        Me.lblToEmail.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalPanel
        Me.lblToEmail.Location = New System.Drawing.Point(4, 138)
        Me.lblToEmail.Name = "lblToEmail"
        Me.lblToEmail.Size = New System.Drawing.Size(151, 22)
        Me.lblToEmail.StateCommon.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.lblToEmail.StateCommon.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.lblToEmail.TabIndex = 9
        Me.lblToEmail.Values.Image = CType(resources.GetObject("lblToEmail.Values.Image"), System.Drawing.Image)
        Me.lblToEmail.Values.Text = "Email [A] : "
        '
        'txtToEmail
        '
        Me.txtToEmail.Location = New System.Drawing.Point(161, 139)
        Me.txtToEmail.MaxLength = 40
        Me.txtToEmail.Name = "txtToEmail"
        Me.txtToEmail.Size = New System.Drawing.Size(233, 20)
        Me.txtToEmail.TabIndex = 10
        Me.txtToEmail.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblSMTP_Server
        '
        Me.lblSMTP_Server.AutoSize = False
        Me.lblSMTP_Server.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalPanel
        Me.lblSMTP_Server.Location = New System.Drawing.Point(4, 5)
        Me.lblSMTP_Server.Name = "lblSMTP_Server"
        Me.lblSMTP_Server.Size = New System.Drawing.Size(151, 22)
        Me.lblSMTP_Server.StateCommon.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.lblSMTP_Server.StateCommon.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.lblSMTP_Server.TabIndex = 0
        Me.lblSMTP_Server.Values.Image = CType(resources.GetObject("lblSMTP_Server.Values.Image"), System.Drawing.Image)
        Me.lblSMTP_Server.Values.Text = "SMTP Server : "
        '
        'lblSMTP_Username
        '
        Me.lblSMTP_Username.AutoSize = False
        Me.lblSMTP_Username.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalPanel
        Me.lblSMTP_Username.Location = New System.Drawing.Point(4, 58)
        Me.lblSMTP_Username.Name = "lblSMTP_Username"
        Me.lblSMTP_Username.Size = New System.Drawing.Size(151, 22)
        Me.lblSMTP_Username.StateCommon.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.lblSMTP_Username.StateCommon.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.lblSMTP_Username.TabIndex = 3
        Me.lblSMTP_Username.Values.Image = CType(resources.GetObject("lblSMTP_Username.Values.Image"), System.Drawing.Image)
        Me.lblSMTP_Username.Values.Text = "SMTP Username : "
        '
        'lblSMTP_Password
        '
        Me.lblSMTP_Password.AutoSize = False
        Me.lblSMTP_Password.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalPanel
        Me.lblSMTP_Password.Location = New System.Drawing.Point(4, 84)
        Me.lblSMTP_Password.Name = "lblSMTP_Password"
        Me.lblSMTP_Password.Size = New System.Drawing.Size(151, 22)
        Me.lblSMTP_Password.StateCommon.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.lblSMTP_Password.StateCommon.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.lblSMTP_Password.TabIndex = 5
        Me.lblSMTP_Password.Values.Image = CType(resources.GetObject("lblSMTP_Password.Values.Image"), System.Drawing.Image)
        Me.lblSMTP_Password.Values.Text = "SMTP Password : "
        '
        'txtSMTP_Server
        '
        Me.txtSMTP_Server.Location = New System.Drawing.Point(161, 6)
        Me.txtSMTP_Server.MaxLength = 40
        Me.txtSMTP_Server.Name = "txtSMTP_Server"
        Me.txtSMTP_Server.Size = New System.Drawing.Size(233, 20)
        Me.txtSMTP_Server.TabIndex = 1
        Me.txtSMTP_Server.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblFromEmail
        '
        Me.lblFromEmail.AutoSize = False
        Me.lblFromEmail.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalPanel
        Me.lblFromEmail.Location = New System.Drawing.Point(4, 111)
        Me.lblFromEmail.Name = "lblFromEmail"
        Me.lblFromEmail.Size = New System.Drawing.Size(151, 22)
        Me.lblFromEmail.StateCommon.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.lblFromEmail.StateCommon.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.lblFromEmail.TabIndex = 7
        Me.lblFromEmail.Values.Image = CType(resources.GetObject("lblFromEmail.Values.Image"), System.Drawing.Image)
        Me.lblFromEmail.Values.Text = "Email [DA] : "
        '
        'txtSMTP_Password
        '
        Me.txtSMTP_Password.Location = New System.Drawing.Point(161, 85)
        Me.txtSMTP_Password.MaxLength = 40
        Me.txtSMTP_Password.Name = "txtSMTP_Password"
        Me.txtSMTP_Password.Size = New System.Drawing.Size(233, 20)
        Me.txtSMTP_Password.TabIndex = 6
        Me.txtSMTP_Password.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtFromEmail
        '
        Me.txtFromEmail.Location = New System.Drawing.Point(161, 112)
        Me.txtFromEmail.MaxLength = 40
        Me.txtFromEmail.Name = "txtFromEmail"
        Me.txtFromEmail.Size = New System.Drawing.Size(233, 20)
        Me.txtFromEmail.TabIndex = 8
        Me.txtFromEmail.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtSMTP_Username
        '
        Me.txtSMTP_Username.Location = New System.Drawing.Point(161, 59)
        Me.txtSMTP_Username.MaxLength = 40
        Me.txtSMTP_Username.Name = "txtSMTP_Username"
        Me.txtSMTP_Username.Size = New System.Drawing.Size(233, 20)
        Me.txtSMTP_Username.TabIndex = 4
        Me.txtSMTP_Username.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CheckSetConfigModem
        '
        Me.CheckSetConfigModem.CheckButtons.Add(Me.CheckButtonEmail)
        Me.CheckSetConfigModem.CheckButtons.Add(Me.CheckButtonFTP)
        Me.CheckSetConfigModem.CheckedButton = Me.CheckButtonFTP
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
        Me.lblTitolo.Size = New System.Drawing.Size(677, 25)
        Me.lblTitolo.TabIndex = 0
        Me.lblTitolo.Text = "Configurazione Modem"
        Me.lblTitolo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPercorsoFile
        '
        Me.lblPercorsoFile.AutoSize = False
        Me.lblPercorsoFile.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalPanel
        Me.lblPercorsoFile.Location = New System.Drawing.Point(4, 124)
        Me.lblPercorsoFile.Name = "lblPercorsoFile"
        Me.lblPercorsoFile.Size = New System.Drawing.Size(151, 22)
        Me.lblPercorsoFile.StateCommon.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.lblPercorsoFile.StateCommon.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.lblPercorsoFile.TabIndex = 12
        Me.lblPercorsoFile.Values.Image = My.Resources.Resources.Tema_Black
        Me.lblPercorsoFile.Values.Text = "Percorso File : "
        '
        'txtPercorsoFile
        '
        Me.txtPercorsoFile.Location = New System.Drawing.Point(161, 125)
        Me.txtPercorsoFile.MaxLength = 40
        Me.txtPercorsoFile.Name = "txtPercorsoFile"
        Me.txtPercorsoFile.Size = New System.Drawing.Size(233, 20)
        Me.txtPercorsoFile.TabIndex = 11
        Me.txtPercorsoFile.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'frmConfigModem
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnAnnulla
        Me.ClientSize = New System.Drawing.Size(677, 415)
        Me.Controls.Add(Me.lblTitolo)
        Me.Controls.Add(Me.PanelConfigModem)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmConfigModem"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Configurazione Modem"
        CType(Me.PanelConfigModem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelConfigModem.ResumeLayout(False)
        CType(Me.GroupBoxFTPServer.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxFTPServer.Panel.ResumeLayout(False)
        Me.GroupBoxFTPServer.Panel.PerformLayout()
        CType(Me.GroupBoxFTPServer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxFTPServer.ResumeLayout(False)
        CType(Me.GroupBoxAPN.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxAPN.Panel.ResumeLayout(False)
        Me.GroupBoxAPN.Panel.PerformLayout()
        CType(Me.GroupBoxAPN, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxAPN.ResumeLayout(False)
        CType(Me.cmbGPRS_APN, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picSfondo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupBoxEmail.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxEmail.Panel.ResumeLayout(False)
        Me.GroupBoxEmail.Panel.PerformLayout()
        CType(Me.GroupBoxEmail, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxEmail.ResumeLayout(False)
        CType(Me.CheckSetConfigModem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelConfigModem As ComponentFactory.Krypton.Toolkit.KryptonPanel

    Public Sub New()

        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

    End Sub
    Friend WithEvents txtFTP_Password As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents txtFTP_Username As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents txtFTP_Server As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents txtGPRS_Password As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents txtGPRS_Username As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents txtNomeFile As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents lblFTP_Password As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblFTP_Username As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblFTP_Server As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblGPRS_Password As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblGPRS_Username As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblGPRS_APN As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents picSfondo As System.Windows.Forms.PictureBox
    Friend WithEvents btnAnnulla As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents btnOK As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents btnDownloadConfig As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents lblNomeFile As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents cmbGPRS_APN As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Friend WithEvents chkFTPAuthenticationRequired As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Friend WithEvents GroupBoxAPN As ComponentFactory.Krypton.Toolkit.KryptonGroupBox
    Friend WithEvents GroupBoxFTPServer As ComponentFactory.Krypton.Toolkit.KryptonGroupBox
    Friend WithEvents CheckButtonEmail As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Friend WithEvents CheckButtonFTP As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Friend WithEvents GroupBoxEmail As ComponentFactory.Krypton.Toolkit.KryptonGroupBox
    Friend WithEvents lblSMTP_Server As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblSMTP_Username As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblSMTP_Password As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents txtSMTP_Server As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents lblFromEmail As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents txtSMTP_Password As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents txtFromEmail As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents txtSMTP_Username As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents lblToEmail As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents txtToEmail As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents lblSubject As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents txtSubject As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents chkSMTPAuthenticationRequired As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Friend WithEvents chkAPNAuthenticationRequired As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Friend WithEvents CheckSetConfigModem As ComponentFactory.Krypton.Toolkit.KryptonCheckSet
    Friend WithEvents lblTitolo As System.Windows.Forms.Label
    Friend WithEvents lblPercorsoFile As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents txtPercorsoFile As ComponentFactory.Krypton.Toolkit.KryptonTextBox

End Class
