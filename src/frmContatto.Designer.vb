<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmContatto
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmContatto))
        Me.PanelContatto = New ComponentFactory.Krypton.Toolkit.KryptonPanel
        Me.lblTitolo = New System.Windows.Forms.Label
        Me.picSfondo = New System.Windows.Forms.PictureBox
        Me.lblCognome = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.txtCognome = New ComponentFactory.Krypton.Toolkit.KryptonTextBox
        Me.btnAnnulla = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.btnOK = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.lblCodiceFiscale = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.txtCodiceFiscale = New ComponentFactory.Krypton.Toolkit.KryptonTextBox
        Me.lblCliente = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.txtCAP = New ComponentFactory.Krypton.Toolkit.KryptonTextBox
        Me.lblIndirizzo = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.txtIndirizzo = New ComponentFactory.Krypton.Toolkit.KryptonTextBox
        Me.lblCAP = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.txtCitta = New ComponentFactory.Krypton.Toolkit.KryptonTextBox
        Me.lblCitta = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.txtCliente = New ComponentFactory.Krypton.Toolkit.KryptonTextBox
        Me.lblTelefono = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.txtTelefono = New ComponentFactory.Krypton.Toolkit.KryptonTextBox
        Me.txtEmail = New ComponentFactory.Krypton.Toolkit.KryptonTextBox
        Me.lblEmail = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        CType(Me.PanelContatto, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelContatto.SuspendLayout()
        CType(Me.picSfondo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelContatto
        '
        Me.PanelContatto.Controls.Add(Me.lblTitolo)
        Me.PanelContatto.Controls.Add(Me.picSfondo)
        Me.PanelContatto.Controls.Add(Me.lblCognome)
        Me.PanelContatto.Controls.Add(Me.txtCognome)
        Me.PanelContatto.Controls.Add(Me.btnAnnulla)
        Me.PanelContatto.Controls.Add(Me.btnOK)
        Me.PanelContatto.Controls.Add(Me.lblCodiceFiscale)
        Me.PanelContatto.Controls.Add(Me.txtCodiceFiscale)
        Me.PanelContatto.Controls.Add(Me.lblCliente)
        Me.PanelContatto.Controls.Add(Me.txtCAP)
        Me.PanelContatto.Controls.Add(Me.lblIndirizzo)
        Me.PanelContatto.Controls.Add(Me.txtIndirizzo)
        Me.PanelContatto.Controls.Add(Me.lblCAP)
        Me.PanelContatto.Controls.Add(Me.txtCitta)
        Me.PanelContatto.Controls.Add(Me.lblCitta)
        Me.PanelContatto.Controls.Add(Me.txtCliente)
        Me.PanelContatto.Controls.Add(Me.lblTelefono)
        Me.PanelContatto.Controls.Add(Me.txtTelefono)
        Me.PanelContatto.Controls.Add(Me.txtEmail)
        Me.PanelContatto.Controls.Add(Me.lblEmail)
        Me.PanelContatto.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelContatto.Location = New System.Drawing.Point(0, 0)
        Me.PanelContatto.Name = "PanelContatto"
        Me.PanelContatto.Size = New System.Drawing.Size(489, 244)
        Me.PanelContatto.TabIndex = 0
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
        Me.lblTitolo.Size = New System.Drawing.Size(489, 25)
        Me.lblTitolo.TabIndex = 22
        Me.lblTitolo.Text = "Nuovo Contatto"
        Me.lblTitolo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'picSfondo
        '
        Me.picSfondo.BackColor = System.Drawing.Color.Transparent
        Me.picSfondo.Image = CType(resources.GetObject("picSfondo.Image"), System.Drawing.Image)
        Me.picSfondo.Location = New System.Drawing.Point(383, 28)
        Me.picSfondo.Name = "picSfondo"
        Me.picSfondo.Size = New System.Drawing.Size(94, 99)
        Me.picSfondo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.picSfondo.TabIndex = 21
        Me.picSfondo.TabStop = False
        '
        'lblCognome
        '
        Me.lblCognome.AutoSize = False
        Me.lblCognome.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalPanel
        Me.lblCognome.Location = New System.Drawing.Point(12, 53)
        Me.lblCognome.Name = "lblCognome"
        Me.lblCognome.Size = New System.Drawing.Size(93, 21)
        Me.lblCognome.StateCommon.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.lblCognome.StateCommon.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.lblCognome.TabIndex = 1
        Me.lblCognome.Values.Text = "Cognome :"
        '
        'txtCognome
        '
        Me.txtCognome.Location = New System.Drawing.Point(111, 54)
        Me.txtCognome.MaxLength = 50
        Me.txtCognome.Name = "txtCognome"
        Me.txtCognome.Size = New System.Drawing.Size(266, 20)
        Me.txtCognome.TabIndex = 9
        Me.txtCognome.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btnAnnulla
        '
        Me.btnAnnulla.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnAnnulla.Location = New System.Drawing.Point(383, 191)
        Me.btnAnnulla.Name = "btnAnnulla"
        Me.btnAnnulla.Size = New System.Drawing.Size(94, 44)
        Me.btnAnnulla.TabIndex = 17
        Me.btnAnnulla.Values.Image = CType(resources.GetObject("btnAnnulla.Values.Image"), System.Drawing.Image)
        Me.btnAnnulla.Values.Text = "Annulla"
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(383, 133)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(94, 47)
        Me.btnOK.TabIndex = 16
        Me.btnOK.Values.Image = CType(resources.GetObject("btnOK.Values.Image"), System.Drawing.Image)
        Me.btnOK.Values.Text = "OK"
        '
        'lblCodiceFiscale
        '
        Me.lblCodiceFiscale.AutoSize = False
        Me.lblCodiceFiscale.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalPanel
        Me.lblCodiceFiscale.Location = New System.Drawing.Point(12, 79)
        Me.lblCodiceFiscale.Name = "lblCodiceFiscale"
        Me.lblCodiceFiscale.Size = New System.Drawing.Size(93, 21)
        Me.lblCodiceFiscale.StateCommon.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.lblCodiceFiscale.StateCommon.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.lblCodiceFiscale.TabIndex = 2
        Me.lblCodiceFiscale.Values.Text = "Codice Fiscale :"
        '
        'txtCodiceFiscale
        '
        Me.txtCodiceFiscale.Location = New System.Drawing.Point(111, 80)
        Me.txtCodiceFiscale.MaxLength = 50
        Me.txtCodiceFiscale.Name = "txtCodiceFiscale"
        Me.txtCodiceFiscale.Size = New System.Drawing.Size(266, 20)
        Me.txtCodiceFiscale.TabIndex = 10
        Me.txtCodiceFiscale.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblCliente
        '
        Me.lblCliente.AutoSize = False
        Me.lblCliente.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalPanel
        Me.lblCliente.Location = New System.Drawing.Point(12, 27)
        Me.lblCliente.Name = "lblCliente"
        Me.lblCliente.Size = New System.Drawing.Size(93, 21)
        Me.lblCliente.StateCommon.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.lblCliente.StateCommon.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.lblCliente.TabIndex = 0
        Me.lblCliente.Values.Text = "Nome : "
        '
        'txtCAP
        '
        Me.txtCAP.Location = New System.Drawing.Point(111, 133)
        Me.txtCAP.MaxLength = 50
        Me.txtCAP.Name = "txtCAP"
        Me.txtCAP.Size = New System.Drawing.Size(266, 20)
        Me.txtCAP.TabIndex = 12
        Me.txtCAP.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblIndirizzo
        '
        Me.lblIndirizzo.AutoSize = False
        Me.lblIndirizzo.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalPanel
        Me.lblIndirizzo.Location = New System.Drawing.Point(12, 105)
        Me.lblIndirizzo.Name = "lblIndirizzo"
        Me.lblIndirizzo.Size = New System.Drawing.Size(93, 21)
        Me.lblIndirizzo.StateCommon.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.lblIndirizzo.StateCommon.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.lblIndirizzo.TabIndex = 3
        Me.lblIndirizzo.Values.Text = "Indirizzo :"
        '
        'txtIndirizzo
        '
        Me.txtIndirizzo.Location = New System.Drawing.Point(111, 106)
        Me.txtIndirizzo.MaxLength = 50
        Me.txtIndirizzo.Name = "txtIndirizzo"
        Me.txtIndirizzo.Size = New System.Drawing.Size(266, 20)
        Me.txtIndirizzo.TabIndex = 11
        Me.txtIndirizzo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblCAP
        '
        Me.lblCAP.AutoSize = False
        Me.lblCAP.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalPanel
        Me.lblCAP.Location = New System.Drawing.Point(12, 132)
        Me.lblCAP.Name = "lblCAP"
        Me.lblCAP.Size = New System.Drawing.Size(93, 21)
        Me.lblCAP.StateCommon.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.lblCAP.StateCommon.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.lblCAP.TabIndex = 4
        Me.lblCAP.Values.Text = "CAP :"
        '
        'txtCitta
        '
        Me.txtCitta.Location = New System.Drawing.Point(111, 160)
        Me.txtCitta.MaxLength = 50
        Me.txtCitta.Name = "txtCitta"
        Me.txtCitta.Size = New System.Drawing.Size(266, 20)
        Me.txtCitta.TabIndex = 13
        Me.txtCitta.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblCitta
        '
        Me.lblCitta.AutoSize = False
        Me.lblCitta.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalPanel
        Me.lblCitta.Location = New System.Drawing.Point(12, 159)
        Me.lblCitta.Name = "lblCitta"
        Me.lblCitta.Size = New System.Drawing.Size(93, 21)
        Me.lblCitta.StateCommon.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.lblCitta.StateCommon.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.lblCitta.TabIndex = 5
        Me.lblCitta.Values.Text = "Citta : "
        '
        'txtCliente
        '
        Me.txtCliente.Location = New System.Drawing.Point(111, 28)
        Me.txtCliente.MaxLength = 50
        Me.txtCliente.Name = "txtCliente"
        Me.txtCliente.Size = New System.Drawing.Size(266, 20)
        Me.txtCliente.TabIndex = 8
        Me.txtCliente.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblTelefono
        '
        Me.lblTelefono.AutoSize = False
        Me.lblTelefono.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalPanel
        Me.lblTelefono.Location = New System.Drawing.Point(12, 186)
        Me.lblTelefono.Name = "lblTelefono"
        Me.lblTelefono.Size = New System.Drawing.Size(93, 21)
        Me.lblTelefono.StateCommon.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.lblTelefono.StateCommon.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.lblTelefono.TabIndex = 6
        Me.lblTelefono.Values.Text = "Telefono : "
        '
        'txtTelefono
        '
        Me.txtTelefono.Location = New System.Drawing.Point(111, 187)
        Me.txtTelefono.MaxLength = 50
        Me.txtTelefono.Name = "txtTelefono"
        Me.txtTelefono.Size = New System.Drawing.Size(266, 20)
        Me.txtTelefono.TabIndex = 14
        Me.txtTelefono.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtEmail
        '
        Me.txtEmail.Location = New System.Drawing.Point(111, 214)
        Me.txtEmail.MaxLength = 50
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(266, 20)
        Me.txtEmail.TabIndex = 15
        Me.txtEmail.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblEmail
        '
        Me.lblEmail.AutoSize = False
        Me.lblEmail.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalPanel
        Me.lblEmail.Location = New System.Drawing.Point(12, 213)
        Me.lblEmail.Name = "lblEmail"
        Me.lblEmail.Size = New System.Drawing.Size(93, 21)
        Me.lblEmail.StateCommon.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.lblEmail.StateCommon.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.lblEmail.TabIndex = 7
        Me.lblEmail.Values.Text = "Email : "
        '
        'frmContatto
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnAnnulla
        Me.ClientSize = New System.Drawing.Size(489, 244)
        Me.Controls.Add(Me.PanelContatto)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmContatto"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Nuovo Contatto"
        CType(Me.PanelContatto, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelContatto.ResumeLayout(False)
        Me.PanelContatto.PerformLayout()
        CType(Me.picSfondo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelContatto As ComponentFactory.Krypton.Toolkit.KryptonPanel

    Sub New()

        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

        ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent().

    End Sub
    Friend WithEvents lblCodiceFiscale As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents txtCodiceFiscale As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents lblCliente As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblIndirizzo As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblCAP As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblCitta As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblTelefono As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents txtEmail As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents lblEmail As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents txtTelefono As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents txtCliente As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents txtCitta As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents txtIndirizzo As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents txtCAP As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents btnAnnulla As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents btnOK As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents lblCognome As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents txtCognome As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents picSfondo As System.Windows.Forms.PictureBox
    Friend WithEvents lblTitolo As System.Windows.Forms.Label
End Class
