<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRiepilogoCrediti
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRiepilogoCrediti))
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.PanelRiepilogo = New ComponentFactory.Krypton.Toolkit.KryptonPanel()
        Me.btnAggiorna = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnEsci = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.lblTitolo = New System.Windows.Forms.Label()
        Me.dgvCrediti = New ComponentFactory.Krypton.Toolkit.KryptonDataGridView()
        Me.ColUtenza = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColCredito = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.PanelRiepilogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelRiepilogo.SuspendLayout()
        CType(Me.dgvCrediti, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelRiepilogo
        '
        Me.PanelRiepilogo.Controls.Add(Me.dgvCrediti)
        Me.PanelRiepilogo.Controls.Add(Me.lblTitolo)
        Me.PanelRiepilogo.Controls.Add(Me.btnAggiorna)
        Me.PanelRiepilogo.Controls.Add(Me.btnEsci)
        Me.PanelRiepilogo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelRiepilogo.Location = New System.Drawing.Point(0, 0)
        Me.PanelRiepilogo.Name = "PanelRiepilogo"
        Me.PanelRiepilogo.Size = New System.Drawing.Size(705, 424)
        Me.PanelRiepilogo.TabIndex = 0
        '
        'btnAggiorna
        '
        Me.btnAggiorna.Location = New System.Drawing.Point(283, 366)
        Me.btnAggiorna.Name = "btnAggiorna"
        Me.btnAggiorna.Size = New System.Drawing.Size(138, 44)
        Me.btnAggiorna.TabIndex = 158
        Me.btnAggiorna.Values.Image = CType(resources.GetObject("btnAggiorna.Values.Image"), System.Drawing.Image)
        Me.btnAggiorna.Values.Text = "Aggiorna [ F1 ]"
        '
        'btnEsci
        '
        Me.btnEsci.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnEsci.Location = New System.Drawing.Point(556, 366)
        Me.btnEsci.Name = "btnEsci"
        Me.btnEsci.Size = New System.Drawing.Size(138, 44)
        Me.btnEsci.TabIndex = 157
        Me.btnEsci.Values.Image = CType(resources.GetObject("btnEsci.Values.Image"), System.Drawing.Image)
        Me.btnEsci.Values.Text = "Esci [ F2 ]"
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
        Me.lblTitolo.TabIndex = 159
        Me.lblTitolo.Text = "Riepilogo Crediti"
        Me.lblTitolo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'dgvCrediti
        '
        Me.dgvCrediti.AllowUserToAddRows = False
        Me.dgvCrediti.AllowUserToDeleteRows = False
        Me.dgvCrediti.AllowUserToResizeRows = False
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.dgvCrediti.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle4
        Me.dgvCrediti.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvCrediti.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColUtenza, Me.ColCredito})
        Me.dgvCrediti.GridStyles.Style = ComponentFactory.Krypton.Toolkit.DataGridViewStyle.Mixed
        Me.dgvCrediti.GridStyles.StyleBackground = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.GridBackgroundSheet
        Me.dgvCrediti.GridStyles.StyleColumn = ComponentFactory.Krypton.Toolkit.GridStyle.Sheet
        Me.dgvCrediti.Location = New System.Drawing.Point(12, 28)
        Me.dgvCrediti.MultiSelect = False
        Me.dgvCrediti.Name = "dgvCrediti"
        Me.dgvCrediti.RowHeadersVisible = False
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.dgvCrediti.RowsDefaultCellStyle = DataGridViewCellStyle5
        Me.dgvCrediti.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvCrediti.Size = New System.Drawing.Size(682, 332)
        Me.dgvCrediti.TabIndex = 160
        '
        'ColUtenza
        '
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.ColUtenza.DefaultCellStyle = DataGridViewCellStyle1
        Me.ColUtenza.HeaderText = "Utenza"
        Me.ColUtenza.MaxInputLength = 5
        Me.ColUtenza.Name = "ColUtenza"
        Me.ColUtenza.ReadOnly = True
        Me.ColUtenza.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ColUtenza.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ColUtenza.Width = 400
        '
        'ColCredito
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.ColCredito.DefaultCellStyle = DataGridViewCellStyle2
        Me.ColCredito.HeaderText = "Credito"
        Me.ColCredito.MaxInputLength = 12
        Me.ColCredito.Name = "ColCredito"
        Me.ColCredito.ReadOnly = True
        Me.ColCredito.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ColCredito.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ColCredito.Width = 250
        '
        'frmRiepilogoCrediti
        '
        Me.AcceptButton = Me.btnAggiorna
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnEsci
        Me.ClientSize = New System.Drawing.Size(705, 424)
        Me.Controls.Add(Me.PanelRiepilogo)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Name = "frmRiepilogoCrediti"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Riepilogo Crediti"
        CType(Me.PanelRiepilogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelRiepilogo.ResumeLayout(False)
        CType(Me.dgvCrediti, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelRiepilogo As ComponentFactory.Krypton.Toolkit.KryptonPanel
    Friend WithEvents btnAggiorna As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents btnEsci As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents lblTitolo As System.Windows.Forms.Label
    Friend WithEvents dgvCrediti As ComponentFactory.Krypton.Toolkit.KryptonDataGridView
    Friend WithEvents ColUtenza As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColCredito As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
