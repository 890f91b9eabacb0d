<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRubrica
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRubrica))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.PanelRubrica = New ComponentFactory.Krypton.Toolkit.KryptonPanel()
        Me.btnImportaRubrica = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnEsportaRubrica = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.dgvRubrica = New ComponentFactory.Krypton.Toolkit.KryptonDataGridView()
        Me.ColModifica = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.ColNome = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColCognome = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColAzienda = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColIndirizzo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColCAP = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColCitta = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColTelefono = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColEmail = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.lblTitolo = New System.Windows.Forms.Label()
        Me.btnAnnulla = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnModifica = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnDelContatto = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnAddContatto = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        CType(Me.PanelRubrica, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelRubrica.SuspendLayout()
        CType(Me.dgvRubrica, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelRubrica
        '
        Me.PanelRubrica.Controls.Add(Me.btnImportaRubrica)
        Me.PanelRubrica.Controls.Add(Me.btnEsportaRubrica)
        Me.PanelRubrica.Controls.Add(Me.dgvRubrica)
        Me.PanelRubrica.Controls.Add(Me.lblTitolo)
        Me.PanelRubrica.Controls.Add(Me.btnAnnulla)
        Me.PanelRubrica.Controls.Add(Me.btnModifica)
        Me.PanelRubrica.Controls.Add(Me.btnDelContatto)
        Me.PanelRubrica.Controls.Add(Me.btnAddContatto)
        Me.PanelRubrica.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelRubrica.Location = New System.Drawing.Point(0, 0)
        Me.PanelRubrica.Name = "PanelRubrica"
        Me.PanelRubrica.Size = New System.Drawing.Size(1090, 378)
        Me.PanelRubrica.TabIndex = 0
        '
        'btnImportaRubrica
        '
        Me.btnImportaRubrica.Location = New System.Drawing.Point(728, 300)
        Me.btnImportaRubrica.Name = "btnImportaRubrica"
        Me.btnImportaRubrica.Size = New System.Drawing.Size(173, 66)
        Me.btnImportaRubrica.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.btnImportaRubrica.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.btnImportaRubrica.TabIndex = 7
        Me.btnImportaRubrica.Values.Image = CType(resources.GetObject("btnImportaRubrica.Values.Image"), System.Drawing.Image)
        Me.btnImportaRubrica.Values.Text = "Importa Rubrica [ F5 ]"
        '
        'btnEsportaRubrica
        '
        Me.btnEsportaRubrica.Location = New System.Drawing.Point(549, 300)
        Me.btnEsportaRubrica.Name = "btnEsportaRubrica"
        Me.btnEsportaRubrica.Size = New System.Drawing.Size(173, 66)
        Me.btnEsportaRubrica.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.btnEsportaRubrica.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.btnEsportaRubrica.TabIndex = 6
        Me.btnEsportaRubrica.Values.Image = CType(resources.GetObject("btnEsportaRubrica.Values.Image"), System.Drawing.Image)
        Me.btnEsportaRubrica.Values.Text = "Esporta Rubrica [ F4 ]"
        '
        'dgvRubrica
        '
        Me.dgvRubrica.AllowUserToAddRows = False
        Me.dgvRubrica.AllowUserToDeleteRows = False
        Me.dgvRubrica.AllowUserToResizeRows = False
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.dgvRubrica.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvRubrica.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvRubrica.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColModifica, Me.ColNome, Me.ColCognome, Me.ColAzienda, Me.ColIndirizzo, Me.ColCAP, Me.ColCitta, Me.ColTelefono, Me.ColEmail})
        Me.dgvRubrica.GridStyles.Style = ComponentFactory.Krypton.Toolkit.DataGridViewStyle.Mixed
        Me.dgvRubrica.GridStyles.StyleBackground = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.GridBackgroundSheet
        Me.dgvRubrica.GridStyles.StyleColumn = ComponentFactory.Krypton.Toolkit.GridStyle.Sheet
        Me.dgvRubrica.Location = New System.Drawing.Point(12, 42)
        Me.dgvRubrica.MultiSelect = False
        Me.dgvRubrica.Name = "dgvRubrica"
        Me.dgvRubrica.RowHeadersVisible = False
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.dgvRubrica.RowsDefaultCellStyle = DataGridViewCellStyle2
        Me.dgvRubrica.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvRubrica.Size = New System.Drawing.Size(1068, 252)
        Me.dgvRubrica.TabIndex = 1
        '
        'ColModifica
        '
        Me.ColModifica.HeaderText = "Modifica"
        Me.ColModifica.Name = "ColModifica"
        Me.ColModifica.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        '
        'ColNome
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.ColNome.DefaultCellStyle = DataGridViewCellStyle3
        Me.ColNome.HeaderText = "Nome"
        Me.ColNome.MaxInputLength = 5
        Me.ColNome.Name = "ColNome"
        Me.ColNome.ReadOnly = True
        Me.ColNome.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ColNome.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ColNome.Width = 120
        '
        'ColCognome
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.ColCognome.DefaultCellStyle = DataGridViewCellStyle4
        Me.ColCognome.HeaderText = "Cognome"
        Me.ColCognome.MaxInputLength = 12
        Me.ColCognome.Name = "ColCognome"
        Me.ColCognome.ReadOnly = True
        Me.ColCognome.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ColCognome.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ColCognome.Width = 120
        '
        'ColAzienda
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.ColAzienda.DefaultCellStyle = DataGridViewCellStyle5
        Me.ColAzienda.HeaderText = "Azienda"
        Me.ColAzienda.MaxInputLength = 12
        Me.ColAzienda.Name = "ColAzienda"
        Me.ColAzienda.ReadOnly = True
        Me.ColAzienda.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ColAzienda.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ColAzienda.Width = 120
        '
        'ColIndirizzo
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.ColIndirizzo.DefaultCellStyle = DataGridViewCellStyle6
        Me.ColIndirizzo.HeaderText = "Indirizzo"
        Me.ColIndirizzo.MaxInputLength = 12
        Me.ColIndirizzo.Name = "ColIndirizzo"
        Me.ColIndirizzo.ReadOnly = True
        Me.ColIndirizzo.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ColIndirizzo.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ColIndirizzo.Width = 200
        '
        'ColCAP
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.Yellow
        Me.ColCAP.DefaultCellStyle = DataGridViewCellStyle7
        Me.ColCAP.HeaderText = "CAP"
        Me.ColCAP.MaxInputLength = 9
        Me.ColCAP.Name = "ColCAP"
        Me.ColCAP.ReadOnly = True
        Me.ColCAP.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ColCAP.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ColCAP.Width = 80
        '
        'ColCitta
        '
        Me.ColCitta.HeaderText = "Citta"
        Me.ColCitta.Name = "ColCitta"
        Me.ColCitta.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'ColTelefono
        '
        Me.ColTelefono.HeaderText = "Telefono"
        Me.ColTelefono.Name = "ColTelefono"
        Me.ColTelefono.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'ColEmail
        '
        Me.ColEmail.HeaderText = "Email"
        Me.ColEmail.Name = "ColEmail"
        Me.ColEmail.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'lblTitolo
        '
        Me.lblTitolo.BackColor = System.Drawing.Color.LightSeaGreen
        Me.lblTitolo.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblTitolo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblTitolo.ForeColor = System.Drawing.Color.White
        Me.lblTitolo.Image = CType(resources.GetObject("lblTitolo.Image"), System.Drawing.Image)
        Me.lblTitolo.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblTitolo.Location = New System.Drawing.Point(0, 0)
        Me.lblTitolo.Name = "lblTitolo"
        Me.lblTitolo.Size = New System.Drawing.Size(1090, 39)
        Me.lblTitolo.TabIndex = 0
        Me.lblTitolo.Text = "Seleziona un Contatto dalla Rubrica"
        Me.lblTitolo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnAnnulla
        '
        Me.btnAnnulla.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnAnnulla.Location = New System.Drawing.Point(907, 300)
        Me.btnAnnulla.Name = "btnAnnulla"
        Me.btnAnnulla.Size = New System.Drawing.Size(173, 66)
        Me.btnAnnulla.TabIndex = 5
        Me.btnAnnulla.Values.Image = CType(resources.GetObject("btnAnnulla.Values.Image"), System.Drawing.Image)
        Me.btnAnnulla.Values.Text = "Chiudi [ F6 ]"
        '
        'btnModifica
        '
        Me.btnModifica.Location = New System.Drawing.Point(370, 300)
        Me.btnModifica.Name = "btnModifica"
        Me.btnModifica.Size = New System.Drawing.Size(173, 66)
        Me.btnModifica.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.btnModifica.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.btnModifica.TabIndex = 4
        Me.btnModifica.Values.Image = CType(resources.GetObject("btnOK.Values.Image"), System.Drawing.Image)
        Me.btnModifica.Values.Text = "Modifica Contatto [ F3 ]"
        '
        'btnDelContatto
        '
        Me.btnDelContatto.Location = New System.Drawing.Point(191, 300)
        Me.btnDelContatto.Name = "btnDelContatto"
        Me.btnDelContatto.Size = New System.Drawing.Size(173, 66)
        Me.btnDelContatto.StateCommon.Content.Image.ImageH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.btnDelContatto.StateCommon.Content.Image.ImageV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.btnDelContatto.StateCommon.Content.ShortText.MultiLine = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.btnDelContatto.StateCommon.Content.ShortText.MultiLineH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.btnDelContatto.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.btnDelContatto.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.btnDelContatto.TabIndex = 3
        Me.btnDelContatto.Values.Image = CType(resources.GetObject("btnDelContatto.Values.Image"), System.Drawing.Image)
        Me.btnDelContatto.Values.Text = "Cancella Contatto [ F2 ]"
        '
        'btnAddContatto
        '
        Me.btnAddContatto.Location = New System.Drawing.Point(12, 300)
        Me.btnAddContatto.Name = "btnAddContatto"
        Me.btnAddContatto.Size = New System.Drawing.Size(173, 66)
        Me.btnAddContatto.StateCommon.Content.Image.ImageH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.btnAddContatto.StateCommon.Content.Image.ImageV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.btnAddContatto.StateCommon.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.btnAddContatto.StateCommon.Content.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.btnAddContatto.TabIndex = 2
        Me.btnAddContatto.Values.Image = CType(resources.GetObject("btnAddContatto.Values.Image"), System.Drawing.Image)
        Me.btnAddContatto.Values.Text = "Aggiungi Contatto [ F1 ]"
        '
        'frmRubrica
        '
        Me.AcceptButton = Me.btnAddContatto
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnAnnulla
        Me.ClientSize = New System.Drawing.Size(1090, 378)
        Me.Controls.Add(Me.PanelRubrica)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmRubrica"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Rubrica Clienti"
        CType(Me.PanelRubrica, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelRubrica.ResumeLayout(False)
        CType(Me.dgvRubrica, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelRubrica As ComponentFactory.Krypton.Toolkit.KryptonPanel
    Private WithEvents lblTitolo As System.Windows.Forms.Label
    Friend WithEvents btnAnnulla As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents btnModifica As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents btnDelContatto As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents btnAddContatto As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents dgvRubrica As ComponentFactory.Krypton.Toolkit.KryptonDataGridView
    Friend WithEvents ColModifica As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents ColNome As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColCognome As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColAzienda As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColIndirizzo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColCAP As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColCitta As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColTelefono As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColEmail As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnImportaRubrica As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents btnEsportaRubrica As ComponentFactory.Krypton.Toolkit.KryptonButton
End Class
