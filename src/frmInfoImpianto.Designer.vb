<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmInfoImpianto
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
    'Non modificarla con l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmInfoImpianto))
        Me.PanelInfoProgetto = New ComponentFactory.Krypton.Toolkit.KryptonPanel()
        Me.cmbValuta = New ComponentFactory.Krypton.Toolkit.KryptonComboBox()
        Me.lblTitolo = New System.Windows.Forms.Label()
        Me.txtNote = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.txtGestore = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.txtImpianto = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.lblNote = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.lblGestore = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.lblValuta = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.lblImpianto = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.picSfondo = New System.Windows.Forms.PictureBox()
        Me.btnAnnulla = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnOK = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        CType(Me.PanelInfoProgetto, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelInfoProgetto.SuspendLayout()
        CType(Me.cmbValuta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picSfondo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelInfoProgetto
        '
        Me.PanelInfoProgetto.Controls.Add(Me.cmbValuta)
        Me.PanelInfoProgetto.Controls.Add(Me.lblTitolo)
        Me.PanelInfoProgetto.Controls.Add(Me.txtNote)
        Me.PanelInfoProgetto.Controls.Add(Me.txtGestore)
        Me.PanelInfoProgetto.Controls.Add(Me.txtImpianto)
        Me.PanelInfoProgetto.Controls.Add(Me.lblNote)
        Me.PanelInfoProgetto.Controls.Add(Me.lblGestore)
        Me.PanelInfoProgetto.Controls.Add(Me.lblValuta)
        Me.PanelInfoProgetto.Controls.Add(Me.lblImpianto)
        Me.PanelInfoProgetto.Controls.Add(Me.picSfondo)
        Me.PanelInfoProgetto.Controls.Add(Me.btnAnnulla)
        Me.PanelInfoProgetto.Controls.Add(Me.btnOK)
        Me.PanelInfoProgetto.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelInfoProgetto.Location = New System.Drawing.Point(0, 0)
        Me.PanelInfoProgetto.Name = "PanelInfoProgetto"
        Me.PanelInfoProgetto.Size = New System.Drawing.Size(562, 256)
        Me.PanelInfoProgetto.TabIndex = 0
        '
        'cmbValuta
        '
        Me.cmbValuta.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbValuta.DropDownWidth = 198
        Me.cmbValuta.Location = New System.Drawing.Point(296, 88)
        Me.cmbValuta.Name = "cmbValuta"
        Me.cmbValuta.Size = New System.Drawing.Size(254, 21)
        Me.cmbValuta.TabIndex = 15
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
        Me.lblTitolo.Size = New System.Drawing.Size(562, 25)
        Me.lblTitolo.TabIndex = 0
        Me.lblTitolo.Text = "Informazioni Impianto"
        Me.lblTitolo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtNote
        '
        Me.txtNote.Location = New System.Drawing.Point(296, 117)
        Me.txtNote.MaxLength = 250
        Me.txtNote.Multiline = True
        Me.txtNote.Name = "txtNote"
        Me.txtNote.Size = New System.Drawing.Size(254, 70)
        Me.txtNote.TabIndex = 12
        Me.txtNote.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtGestore
        '
        Me.txtGestore.Location = New System.Drawing.Point(296, 60)
        Me.txtGestore.MaxLength = 25
        Me.txtGestore.Name = "txtGestore"
        Me.txtGestore.Size = New System.Drawing.Size(254, 20)
        Me.txtGestore.TabIndex = 10
        Me.txtGestore.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtImpianto
        '
        Me.txtImpianto.Location = New System.Drawing.Point(296, 32)
        Me.txtImpianto.MaxLength = 25
        Me.txtImpianto.Name = "txtImpianto"
        Me.txtImpianto.Size = New System.Drawing.Size(254, 20)
        Me.txtImpianto.TabIndex = 2
        Me.txtImpianto.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblNote
        '
        Me.lblNote.AutoSize = False
        Me.lblNote.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.BoldPanel
        Me.lblNote.Location = New System.Drawing.Point(151, 115)
        Me.lblNote.Name = "lblNote"
        Me.lblNote.Size = New System.Drawing.Size(139, 22)
        Me.lblNote.StateCommon.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.lblNote.StateCommon.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.lblNote.TabIndex = 11
        Me.lblNote.Values.Image = CType(resources.GetObject("lblNote.Values.Image"), System.Drawing.Image)
        Me.lblNote.Values.Text = "Note : "
        '
        'lblGestore
        '
        Me.lblGestore.AutoSize = False
        Me.lblGestore.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.BoldPanel
        Me.lblGestore.Location = New System.Drawing.Point(151, 59)
        Me.lblGestore.Name = "lblGestore"
        Me.lblGestore.Size = New System.Drawing.Size(139, 22)
        Me.lblGestore.StateCommon.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.lblGestore.StateCommon.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.lblGestore.TabIndex = 9
        Me.lblGestore.Values.Image = CType(resources.GetObject("lblGestore.Values.Image"), System.Drawing.Image)
        Me.lblGestore.Values.Text = "Gestore : "
        '
        'lblValuta
        '
        Me.lblValuta.AutoSize = False
        Me.lblValuta.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.BoldPanel
        Me.lblValuta.Location = New System.Drawing.Point(151, 87)
        Me.lblValuta.Name = "lblValuta"
        Me.lblValuta.Size = New System.Drawing.Size(139, 22)
        Me.lblValuta.StateCommon.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.lblValuta.StateCommon.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.lblValuta.TabIndex = 7
        Me.lblValuta.Values.Image = CType(resources.GetObject("lblValuta.Values.Image"), System.Drawing.Image)
        Me.lblValuta.Values.Text = "Valuta : "
        '
        'lblImpianto
        '
        Me.lblImpianto.AutoSize = False
        Me.lblImpianto.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.BoldPanel
        Me.lblImpianto.Location = New System.Drawing.Point(151, 31)
        Me.lblImpianto.Name = "lblImpianto"
        Me.lblImpianto.Size = New System.Drawing.Size(139, 22)
        Me.lblImpianto.StateCommon.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.lblImpianto.StateCommon.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.lblImpianto.TabIndex = 1
        Me.lblImpianto.Values.Image = CType(resources.GetObject("lblImpianto.Values.Image"), System.Drawing.Image)
        Me.lblImpianto.Values.Text = "Impianto : "
        '
        'picSfondo
        '
        Me.picSfondo.BackColor = System.Drawing.Color.Transparent
        Me.picSfondo.Image = CType(resources.GetObject("picSfondo.Image"), System.Drawing.Image)
        Me.picSfondo.Location = New System.Drawing.Point(3, 32)
        Me.picSfondo.Name = "picSfondo"
        Me.picSfondo.Size = New System.Drawing.Size(142, 155)
        Me.picSfondo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.picSfondo.TabIndex = 8
        Me.picSfondo.TabStop = False
        '
        'btnAnnulla
        '
        Me.btnAnnulla.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnAnnulla.Location = New System.Drawing.Point(293, 200)
        Me.btnAnnulla.Name = "btnAnnulla"
        Me.btnAnnulla.Size = New System.Drawing.Size(115, 44)
        Me.btnAnnulla.TabIndex = 14
        Me.btnAnnulla.Values.Image = CType(resources.GetObject("btnAnnulla.Values.Image"), System.Drawing.Image)
        Me.btnAnnulla.Values.Text = "Annulla"
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(154, 200)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(115, 44)
        Me.btnOK.TabIndex = 13
        Me.btnOK.Values.Image = CType(resources.GetObject("btnOK.Values.Image"), System.Drawing.Image)
        Me.btnOK.Values.Text = "OK"
        '
        'frmInfoImpianto
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnAnnulla
        Me.ClientSize = New System.Drawing.Size(562, 256)
        Me.Controls.Add(Me.PanelInfoProgetto)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmInfoImpianto"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Informazioni Impianto"
        CType(Me.PanelInfoProgetto, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelInfoProgetto.ResumeLayout(False)
        Me.PanelInfoProgetto.PerformLayout()
        CType(Me.cmbValuta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picSfondo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelInfoProgetto As ComponentFactory.Krypton.Toolkit.KryptonPanel
    Friend WithEvents picSfondo As System.Windows.Forms.PictureBox
    Friend WithEvents btnAnnulla As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents btnOK As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents lblNote As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblGestore As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblValuta As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblImpianto As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents txtImpianto As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents txtGestore As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents lblTitolo As System.Windows.Forms.Label
    Friend WithEvents txtNote As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents cmbValuta As ComponentFactory.Krypton.Toolkit.KryptonComboBox
End Class
