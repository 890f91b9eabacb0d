<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmManutenzione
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmManutenzione))
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.PanelManutenzione = New ComponentFactory.Krypton.Toolkit.KryptonPanel()
        Me.lblNextMan = New System.Windows.Forms.Label()
        Me.lblManOK = New System.Windows.Forms.Label()
        Me.btnAggiorna = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnEsci = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.lblTitolo = New System.Windows.Forms.Label()
        Me.dgvManutenzione = New ComponentFactory.Krypton.Toolkit.KryptonDataGridView()
        Me.ColMan = New System.Windows.Forms.DataGridViewImageColumn()
        Me.ColUtenza = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColDescrizione = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColReset = New System.Windows.Forms.DataGridViewButtonColumn()
        CType(Me.PanelManutenzione, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelManutenzione.SuspendLayout()
        CType(Me.dgvManutenzione, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelManutenzione
        '
        Me.PanelManutenzione.Controls.Add(Me.lblNextMan)
        Me.PanelManutenzione.Controls.Add(Me.lblManOK)
        Me.PanelManutenzione.Controls.Add(Me.btnAggiorna)
        Me.PanelManutenzione.Controls.Add(Me.btnEsci)
        Me.PanelManutenzione.Controls.Add(Me.lblTitolo)
        Me.PanelManutenzione.Controls.Add(Me.dgvManutenzione)
        Me.PanelManutenzione.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelManutenzione.Location = New System.Drawing.Point(0, 0)
        Me.PanelManutenzione.Name = "PanelManutenzione"
        Me.PanelManutenzione.Size = New System.Drawing.Size(705, 424)
        Me.PanelManutenzione.TabIndex = 0
        '
        'lblNextMan
        '
        Me.lblNextMan.BackColor = System.Drawing.Color.Gold
        Me.lblNextMan.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNextMan.ForeColor = System.Drawing.Color.Black
        Me.lblNextMan.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblNextMan.Location = New System.Drawing.Point(186, 266)
        Me.lblNextMan.Name = "lblNextMan"
        Me.lblNextMan.Size = New System.Drawing.Size(332, 43)
        Me.lblNextMan.TabIndex = 3
        Me.lblNextMan.Text = "Prossima Manutenzione prevista tra : xxxx Ore"
        Me.lblNextMan.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblManOK
        '
        Me.lblManOK.BackColor = System.Drawing.Color.LightSeaGreen
        Me.lblManOK.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblManOK.ForeColor = System.Drawing.Color.White
        Me.lblManOK.Image = CType(resources.GetObject("lblManOK.Image"), System.Drawing.Image)
        Me.lblManOK.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblManOK.Location = New System.Drawing.Point(186, 113)
        Me.lblManOK.Name = "lblManOK"
        Me.lblManOK.Size = New System.Drawing.Size(332, 152)
        Me.lblManOK.TabIndex = 2
        Me.lblManOK.Text = "Stato Manutenzione : OK "
        Me.lblManOK.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnAggiorna
        '
        Me.btnAggiorna.Location = New System.Drawing.Point(283, 366)
        Me.btnAggiorna.Name = "btnAggiorna"
        Me.btnAggiorna.Size = New System.Drawing.Size(138, 44)
        Me.btnAggiorna.TabIndex = 4
        Me.btnAggiorna.Values.Image = CType(resources.GetObject("btnAggiorna.Values.Image"), System.Drawing.Image)
        Me.btnAggiorna.Values.Text = "Aggiorna"
        '
        'btnEsci
        '
        Me.btnEsci.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnEsci.Location = New System.Drawing.Point(556, 366)
        Me.btnEsci.Name = "btnEsci"
        Me.btnEsci.Size = New System.Drawing.Size(138, 44)
        Me.btnEsci.TabIndex = 5
        Me.btnEsci.Values.Image = CType(resources.GetObject("btnEsci.Values.Image"), System.Drawing.Image)
        Me.btnEsci.Values.Text = "Esci"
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
        Me.lblTitolo.Size = New System.Drawing.Size(705, 25)
        Me.lblTitolo.TabIndex = 0
        Me.lblTitolo.Text = "Gestione Manutenzione"
        Me.lblTitolo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'dgvManutenzione
        '
        Me.dgvManutenzione.AllowUserToAddRows = False
        Me.dgvManutenzione.AllowUserToDeleteRows = False
        Me.dgvManutenzione.AllowUserToResizeRows = False
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.dgvManutenzione.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle18
        Me.dgvManutenzione.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvManutenzione.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColMan, Me.ColUtenza, Me.ColDescrizione, Me.ColReset})
        Me.dgvManutenzione.GridStyles.Style = ComponentFactory.Krypton.Toolkit.DataGridViewStyle.Mixed
        Me.dgvManutenzione.GridStyles.StyleBackground = CType(50, ComponentFactory.Krypton.Toolkit.PaletteBackStyle)
        Me.dgvManutenzione.GridStyles.StyleColumn = ComponentFactory.Krypton.Toolkit.GridStyle.Sheet
        Me.dgvManutenzione.Location = New System.Drawing.Point(12, 28)
        Me.dgvManutenzione.MultiSelect = False
        Me.dgvManutenzione.Name = "dgvManutenzione"
        Me.dgvManutenzione.RowHeadersVisible = False
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle19.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle19.ForeColor = System.Drawing.SystemColors.WindowText
        Me.dgvManutenzione.RowsDefaultCellStyle = DataGridViewCellStyle19
        Me.dgvManutenzione.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvManutenzione.Size = New System.Drawing.Size(682, 332)
        Me.dgvManutenzione.TabIndex = 1
        '
        'ColMan
        '
        Me.ColMan.HeaderText = "Manutenzione"
        Me.ColMan.Image = CType(resources.GetObject("ColMan.Image"), System.Drawing.Image)
        Me.ColMan.Name = "ColMan"
        Me.ColMan.ReadOnly = True
        Me.ColMan.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ColMan.Width = 90
        '
        'ColUtenza
        '
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.ColUtenza.DefaultCellStyle = DataGridViewCellStyle20
        Me.ColUtenza.HeaderText = "Utenza"
        Me.ColUtenza.MaxInputLength = 5
        Me.ColUtenza.Name = "ColUtenza"
        Me.ColUtenza.ReadOnly = True
        Me.ColUtenza.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ColUtenza.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ColUtenza.Width = 180
        '
        'ColDescrizione
        '
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.ColDescrizione.DefaultCellStyle = DataGridViewCellStyle21
        Me.ColDescrizione.HeaderText = "Descrizione"
        Me.ColDescrizione.MaxInputLength = 12
        Me.ColDescrizione.Name = "ColDescrizione"
        Me.ColDescrizione.ReadOnly = True
        Me.ColDescrizione.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ColDescrizione.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ColDescrizione.Width = 250
        '
        'ColReset
        '
        Me.ColReset.HeaderText = "Resetta"
        Me.ColReset.Name = "ColReset"
        Me.ColReset.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ColReset.Text = "Resetta"
        Me.ColReset.Width = 120
        '
        'frmManutenzione
        '
        Me.AcceptButton = Me.btnAggiorna
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnEsci
        Me.ClientSize = New System.Drawing.Size(705, 424)
        Me.Controls.Add(Me.PanelManutenzione)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmManutenzione"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Gestione Manutenzione"
        CType(Me.PanelManutenzione, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelManutenzione.ResumeLayout(False)
        CType(Me.dgvManutenzione, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelManutenzione As ComponentFactory.Krypton.Toolkit.KryptonPanel
    Friend WithEvents lblTitolo As System.Windows.Forms.Label
    Friend WithEvents btnEsci As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents btnAggiorna As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents dgvManutenzione As ComponentFactory.Krypton.Toolkit.KryptonDataGridView
    Friend WithEvents ColMan As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents ColUtenza As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColDescrizione As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColReset As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents lblManOK As System.Windows.Forms.Label
    Friend WithEvents lblNextMan As System.Windows.Forms.Label
End Class
