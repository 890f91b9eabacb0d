<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmImpostazioniModem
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
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmImpostazioniModem))
		Me.KryptonPanel = New ComponentFactory.Krypton.Toolkit.KryptonPanel
		Me.lblTitolo = New System.Windows.Forms.Label
		Me.btnOK = New ComponentFactory.Krypton.Toolkit.KryptonButton
		Me.btnDownloadScript = New ComponentFactory.Krypton.Toolkit.KryptonButton
		Me.btnConfigModem = New ComponentFactory.Krypton.Toolkit.KryptonButton
		Me.picSfondo = New System.Windows.Forms.PictureBox
		CType(Me.KryptonPanel, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.KryptonPanel.SuspendLayout()
		CType(Me.picSfondo, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'KryptonPanel
		'
		Me.KryptonPanel.Controls.Add(Me.lblTitolo)
		Me.KryptonPanel.Controls.Add(Me.btnOK)
		Me.KryptonPanel.Controls.Add(Me.btnDownloadScript)
		Me.KryptonPanel.Controls.Add(Me.btnConfigModem)
		Me.KryptonPanel.Controls.Add(Me.picSfondo)
		Me.KryptonPanel.Dock = System.Windows.Forms.DockStyle.Fill
		Me.KryptonPanel.Location = New System.Drawing.Point(0, 0)
		Me.KryptonPanel.Name = "KryptonPanel"
		Me.KryptonPanel.Size = New System.Drawing.Size(499, 195)
		Me.KryptonPanel.TabIndex = 0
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
		Me.lblTitolo.Size = New System.Drawing.Size(499, 25)
		Me.lblTitolo.TabIndex = 0
		Me.lblTitolo.Text = "Impostazioni Modem"
		Me.lblTitolo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'btnOK
		'
		Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.Cancel
		Me.btnOK.Location = New System.Drawing.Point(369, 28)
		Me.btnOK.Name = "btnOK"
		Me.btnOK.Size = New System.Drawing.Size(120, 158)
		Me.btnOK.TabIndex = 3
		Me.btnOK.Values.Image = CType(resources.GetObject("btnOK.Values.Image"), System.Drawing.Image)
		Me.btnOK.Values.Text = "OK"
		'
		'btnDownloadScript
		'
		Me.btnDownloadScript.Location = New System.Drawing.Point(160, 28)
		Me.btnDownloadScript.Name = "btnDownloadScript"
		Me.btnDownloadScript.Size = New System.Drawing.Size(203, 76)
		Me.btnDownloadScript.StateCommon.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
		Me.btnDownloadScript.StateCommon.Content.Image.ImageH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
		Me.btnDownloadScript.StateCommon.Content.Image.ImageV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
		Me.btnDownloadScript.StateCommon.Content.ShortText.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
		Me.btnDownloadScript.StateNormal.Content.Image.ImageH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
		Me.btnDownloadScript.StateNormal.Content.Image.ImageV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
		Me.btnDownloadScript.StateNormal.Content.ShortText.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
		Me.btnDownloadScript.TabIndex = 1
		Me.btnDownloadScript.Values.Image = CType(resources.GetObject("btnDownloadScript.Values.Image"), System.Drawing.Image)
		Me.btnDownloadScript.Values.Text = "Download Script [ F1 ]"
		'
		'btnConfigModem
		'
		Me.btnConfigModem.Location = New System.Drawing.Point(160, 110)
		Me.btnConfigModem.Name = "btnConfigModem"
		Me.btnConfigModem.Size = New System.Drawing.Size(203, 76)
		Me.btnConfigModem.StateCommon.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
		Me.btnConfigModem.StateCommon.Content.Image.ImageH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
		Me.btnConfigModem.StateCommon.Content.Image.ImageV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
		Me.btnConfigModem.StateCommon.Content.ShortText.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
		Me.btnConfigModem.StateNormal.Content.Image.ImageH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
		Me.btnConfigModem.StateNormal.Content.Image.ImageV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
		Me.btnConfigModem.StateNormal.Content.ShortText.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
		Me.btnConfigModem.TabIndex = 2
		Me.btnConfigModem.Values.Image = CType(resources.GetObject("btnConfigModem.Values.Image"), System.Drawing.Image)
		Me.btnConfigModem.Values.Text = "Configurazione Modem [ F2 ]"
		'
		'picSfondo
		'
		Me.picSfondo.BackColor = System.Drawing.Color.Transparent
		Me.picSfondo.Image = CType(resources.GetObject("picSfondo.Image"), System.Drawing.Image)
		Me.picSfondo.Location = New System.Drawing.Point(12, 28)
		Me.picSfondo.Name = "picSfondo"
		Me.picSfondo.Size = New System.Drawing.Size(142, 158)
		Me.picSfondo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
		Me.picSfondo.TabIndex = 237
		Me.picSfondo.TabStop = False
		'
		'frmImpostazioniModem
		'
		Me.AcceptButton = Me.btnOK
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.CancelButton = Me.btnOK
		Me.ClientSize = New System.Drawing.Size(499, 195)
		Me.Controls.Add(Me.KryptonPanel)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.KeyPreview = True
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "frmImpostazioniModem"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "Impostazioni Modem"
		CType(Me.KryptonPanel, System.ComponentModel.ISupportInitialize).EndInit()
		Me.KryptonPanel.ResumeLayout(False)
		CType(Me.picSfondo, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub
	Friend WithEvents KryptonPanel As ComponentFactory.Krypton.Toolkit.KryptonPanel
	Friend WithEvents btnDownloadScript As ComponentFactory.Krypton.Toolkit.KryptonButton
	Friend WithEvents btnConfigModem As ComponentFactory.Krypton.Toolkit.KryptonButton
	Friend WithEvents picSfondo As System.Windows.Forms.PictureBox
	Friend WithEvents lblTitolo As System.Windows.Forms.Label
	Friend WithEvents btnOK As ComponentFactory.Krypton.Toolkit.KryptonButton

End Class
