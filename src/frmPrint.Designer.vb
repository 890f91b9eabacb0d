<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPrint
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPrint))
        Me.PanelPrint = New ComponentFactory.Krypton.Toolkit.KryptonPanel()
        Me.PicPrint = New System.Windows.Forms.PictureBox()
        Me.lblAttendere = New System.Windows.Forms.Label()
        Me.btnAnteprima = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnPageSetup = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnStampa = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnEsci = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.PictureBox = New System.Windows.Forms.PictureBox()
        Me.PrintDocument = New System.Drawing.Printing.PrintDocument()
        Me.PrintPreviewDialog = New System.Windows.Forms.PrintPreviewDialog()
        Me.PageSetupDialog = New System.Windows.Forms.PageSetupDialog()
        Me.PrintDialog = New System.Windows.Forms.PrintDialog()
        Me.lblTitolo = New System.Windows.Forms.Label()
        CType(Me.PanelPrint, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelPrint.SuspendLayout()
        CType(Me.PicPrint, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelPrint
        '
        Me.PanelPrint.Controls.Add(Me.PicPrint)
        Me.PanelPrint.Controls.Add(Me.lblAttendere)
        Me.PanelPrint.Controls.Add(Me.btnAnteprima)
        Me.PanelPrint.Controls.Add(Me.btnPageSetup)
        Me.PanelPrint.Controls.Add(Me.btnStampa)
        Me.PanelPrint.Controls.Add(Me.btnEsci)
        Me.PanelPrint.Controls.Add(Me.PictureBox)
        Me.PanelPrint.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelPrint.Location = New System.Drawing.Point(0, 0)
        Me.PanelPrint.Name = "PanelPrint"
        Me.PanelPrint.Size = New System.Drawing.Size(661, 200)
        Me.PanelPrint.TabIndex = 1
        '
        'PicPrint
        '
        Me.PicPrint.BackColor = System.Drawing.Color.Black
        Me.PicPrint.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PicPrint.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PicPrint.Location = New System.Drawing.Point(32, 225)
        Me.PicPrint.Name = "PicPrint"
        Me.PicPrint.Size = New System.Drawing.Size(75, 51)
        Me.PicPrint.TabIndex = 52
        Me.PicPrint.TabStop = False
        Me.PicPrint.Visible = False
        '
        'lblAttendere
        '
        Me.lblAttendere.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblAttendere.BackColor = System.Drawing.Color.LemonChiffon
        Me.lblAttendere.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblAttendere.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAttendere.ForeColor = System.Drawing.Color.Black
        Me.lblAttendere.Image = CType(resources.GetObject("lblAttendere.Image"), System.Drawing.Image)
        Me.lblAttendere.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblAttendere.Location = New System.Drawing.Point(460, 28)
        Me.lblAttendere.Name = "lblAttendere"
        Me.lblAttendere.Size = New System.Drawing.Size(189, 160)
        Me.lblAttendere.TabIndex = 4
        Me.lblAttendere.Text = "Attendere Prego"
        Me.lblAttendere.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblAttendere.Visible = False
        '
        'btnAnteprima
        '
        Me.btnAnteprima.Location = New System.Drawing.Point(12, 28)
        Me.btnAnteprima.Name = "btnAnteprima"
        Me.btnAnteprima.Size = New System.Drawing.Size(218, 77)
        Me.btnAnteprima.StateCommon.Content.Image.ImageH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.btnAnteprima.StateCommon.Content.Image.ImageV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.btnAnteprima.StateCommon.Content.ShortText.MultiLine = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.btnAnteprima.StateCommon.Content.ShortText.MultiLineH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.btnAnteprima.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.btnAnteprima.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.btnAnteprima.TabIndex = 0
        Me.btnAnteprima.Values.Image = CType(resources.GetObject("btnAnteprima.Values.Image"), System.Drawing.Image)
        Me.btnAnteprima.Values.Text = "Anteprima di Stampa [ F1 ]"
        '
        'btnPageSetup
        '
        Me.btnPageSetup.Location = New System.Drawing.Point(12, 111)
        Me.btnPageSetup.Name = "btnPageSetup"
        Me.btnPageSetup.Size = New System.Drawing.Size(218, 77)
        Me.btnPageSetup.StateCommon.Content.Image.ImageH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.btnPageSetup.StateCommon.Content.Image.ImageV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.btnPageSetup.StateCommon.Content.ShortText.MultiLine = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.btnPageSetup.StateCommon.Content.ShortText.MultiLineH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.btnPageSetup.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.btnPageSetup.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.btnPageSetup.TabIndex = 2
        Me.btnPageSetup.Values.Image = CType(resources.GetObject("btnPageSetup.Values.Image"), System.Drawing.Image)
        Me.btnPageSetup.Values.Text = "Impostazioni Pagina [ F3 ]"
        '
        'btnStampa
        '
        Me.btnStampa.Location = New System.Drawing.Point(236, 28)
        Me.btnStampa.Name = "btnStampa"
        Me.btnStampa.Size = New System.Drawing.Size(218, 77)
        Me.btnStampa.StateCommon.Content.Image.ImageH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.btnStampa.StateCommon.Content.Image.ImageV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.btnStampa.StateCommon.Content.ShortText.MultiLine = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.btnStampa.StateCommon.Content.ShortText.MultiLineH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.btnStampa.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.btnStampa.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.btnStampa.TabIndex = 1
        Me.btnStampa.Values.Image = CType(resources.GetObject("btnStampa.Values.Image"), System.Drawing.Image)
        Me.btnStampa.Values.Text = "Stampa [ F2 ]"
        '
        'btnEsci
        '
        Me.btnEsci.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnEsci.Location = New System.Drawing.Point(236, 111)
        Me.btnEsci.Name = "btnEsci"
        Me.btnEsci.Size = New System.Drawing.Size(218, 77)
        Me.btnEsci.StateCommon.Content.Image.ImageH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.btnEsci.StateCommon.Content.Image.ImageV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.btnEsci.StateCommon.Content.ShortText.MultiLine = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.btnEsci.StateCommon.Content.ShortText.MultiLineH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.btnEsci.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.btnEsci.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.btnEsci.TabIndex = 3
        Me.btnEsci.Values.Image = CType(resources.GetObject("btnEsci.Values.Image"), System.Drawing.Image)
        Me.btnEsci.Values.Text = "Esci [ F4 ]"
        '
        'PictureBox
        '
        Me.PictureBox.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox.BackgroundImage = CType(resources.GetObject("PictureBox.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox.Location = New System.Drawing.Point(460, 28)
        Me.PictureBox.Name = "PictureBox"
        Me.PictureBox.Size = New System.Drawing.Size(189, 160)
        Me.PictureBox.TabIndex = 33
        Me.PictureBox.TabStop = False
        '
        'PrintPreviewDialog
        '
        Me.PrintPreviewDialog.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewDialog.Document = Me.PrintDocument
        Me.PrintPreviewDialog.Enabled = True
        Me.PrintPreviewDialog.Icon = CType(resources.GetObject("PrintPreviewDialog.Icon"), System.Drawing.Icon)
        Me.PrintPreviewDialog.Name = "PrintPreviewDialog"
        Me.PrintPreviewDialog.ShowIcon = False
        Me.PrintPreviewDialog.Visible = False
        '
        'PrintDialog
        '
        Me.PrintDialog.UseEXDialog = True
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
        Me.lblTitolo.Size = New System.Drawing.Size(661, 25)
        Me.lblTitolo.TabIndex = 0
        Me.lblTitolo.Text = "Stampa"
        Me.lblTitolo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frmPrint
        '
        Me.AcceptButton = Me.btnStampa
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnEsci
        Me.ClientSize = New System.Drawing.Size(661, 200)
        Me.Controls.Add(Me.lblTitolo)
        Me.Controls.Add(Me.PanelPrint)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmPrint"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Stampa"
        CType(Me.PanelPrint, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelPrint.ResumeLayout(False)
        CType(Me.PicPrint, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelPrint As ComponentFactory.Krypton.Toolkit.KryptonPanel
    Friend WithEvents PictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents btnAnteprima As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents btnPageSetup As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents btnStampa As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents btnEsci As ComponentFactory.Krypton.Toolkit.KryptonButton
    Private WithEvents lblAttendere As System.Windows.Forms.Label
    Friend WithEvents PrintDocument As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintPreviewDialog As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents PageSetupDialog As System.Windows.Forms.PageSetupDialog
    Friend WithEvents PicPrint As System.Windows.Forms.PictureBox
    Friend WithEvents PrintDialog As System.Windows.Forms.PrintDialog
    Friend WithEvents lblTitolo As System.Windows.Forms.Label
End Class
