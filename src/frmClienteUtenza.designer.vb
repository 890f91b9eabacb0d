<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmClienteUtenza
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmClienteUtenza))
        Me.KryptonPanel = New ComponentFactory.Krypton.Toolkit.KryptonPanel()
        Me.btnRefresh = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.txtPathFileMonth = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.lblPathFileMonth = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.lblPathFileWeek = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.txtPathFileWeek = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.GroupBoxUtenza = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox()
        Me.lblValEnergy = New System.Windows.Forms.Label()
        Me.lblValPower = New System.Windows.Forms.Label()
        Me.lblValCredit = New System.Windows.Forms.Label()
        Me.lblEnergy = New System.Windows.Forms.Label()
        Me.lblPower = New System.Windows.Forms.Label()
        Me.lblCredito = New System.Windows.Forms.Label()
        Me.lblCliente = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.cmbCliente = New ComponentFactory.Krypton.Toolkit.KryptonComboBox()
        Me.lblUtenza = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.cmbUtenza = New ComponentFactory.Krypton.Toolkit.KryptonComboBox()
        Me.lblTitolo = New System.Windows.Forms.Label()
        Me.btnAnnulla = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnOK = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.picSfondo = New System.Windows.Forms.PictureBox()
        CType(Me.KryptonPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPanel.SuspendLayout()
        CType(Me.GroupBoxUtenza, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupBoxUtenza.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxUtenza.Panel.SuspendLayout()
        Me.GroupBoxUtenza.SuspendLayout()
        CType(Me.cmbCliente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbUtenza, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picSfondo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'KryptonPanel
        '
        Me.KryptonPanel.Controls.Add(Me.btnRefresh)
        Me.KryptonPanel.Controls.Add(Me.txtPathFileMonth)
        Me.KryptonPanel.Controls.Add(Me.lblPathFileMonth)
        Me.KryptonPanel.Controls.Add(Me.lblPathFileWeek)
        Me.KryptonPanel.Controls.Add(Me.txtPathFileWeek)
        Me.KryptonPanel.Controls.Add(Me.GroupBoxUtenza)
        Me.KryptonPanel.Controls.Add(Me.lblCliente)
        Me.KryptonPanel.Controls.Add(Me.cmbCliente)
        Me.KryptonPanel.Controls.Add(Me.lblUtenza)
        Me.KryptonPanel.Controls.Add(Me.cmbUtenza)
        Me.KryptonPanel.Controls.Add(Me.lblTitolo)
        Me.KryptonPanel.Controls.Add(Me.btnAnnulla)
        Me.KryptonPanel.Controls.Add(Me.btnOK)
        Me.KryptonPanel.Controls.Add(Me.picSfondo)
        Me.KryptonPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.KryptonPanel.Location = New System.Drawing.Point(0, 0)
        Me.KryptonPanel.Name = "KryptonPanel"
        Me.KryptonPanel.Size = New System.Drawing.Size(559, 328)
        Me.KryptonPanel.TabIndex = 0
        '
        'btnRefresh
        '
        Me.btnRefresh.Location = New System.Drawing.Point(434, 169)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(113, 44)
        Me.btnRefresh.TabIndex = 29
        Me.btnRefresh.Values.Image = CType(resources.GetObject("btnRefresh.Values.Image"), System.Drawing.Image)
        Me.btnRefresh.Values.Text = "Refresh [F1]"
        '
        'txtPathFileMonth
        '
        Me.txtPathFileMonth.Location = New System.Drawing.Point(304, 128)
        Me.txtPathFileMonth.MaxLength = 50
        Me.txtPathFileMonth.Name = "txtPathFileMonth"
        Me.txtPathFileMonth.Size = New System.Drawing.Size(243, 20)
        Me.txtPathFileMonth.TabIndex = 28
        Me.txtPathFileMonth.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblPathFileMonth
        '
        Me.lblPathFileMonth.AutoSize = False
        Me.lblPathFileMonth.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalPanel
        Me.lblPathFileMonth.Location = New System.Drawing.Point(151, 127)
        Me.lblPathFileMonth.Name = "lblPathFileMonth"
        Me.lblPathFileMonth.Size = New System.Drawing.Size(147, 22)
        Me.lblPathFileMonth.StateCommon.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.lblPathFileMonth.StateCommon.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.lblPathFileMonth.TabIndex = 27
        Me.lblPathFileMonth.Values.Image = CType(resources.GetObject("lblPathFileMonth.Values.Image"), System.Drawing.Image)
        Me.lblPathFileMonth.Values.Text = "File FTP Mensile :"
        '
        'lblPathFileWeek
        '
        Me.lblPathFileWeek.AutoSize = False
        Me.lblPathFileWeek.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalPanel
        Me.lblPathFileWeek.Location = New System.Drawing.Point(151, 99)
        Me.lblPathFileWeek.Name = "lblPathFileWeek"
        Me.lblPathFileWeek.Size = New System.Drawing.Size(147, 22)
        Me.lblPathFileWeek.StateCommon.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.lblPathFileWeek.StateCommon.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.lblPathFileWeek.TabIndex = 25
        Me.lblPathFileWeek.Values.Image = CType(resources.GetObject("lblPathFileWeek.Values.Image"), System.Drawing.Image)
        Me.lblPathFileWeek.Values.Text = "File FTP Settimanale :"
        '
        'txtPathFileWeek
        '
        Me.txtPathFileWeek.Location = New System.Drawing.Point(304, 100)
        Me.txtPathFileWeek.MaxLength = 50
        Me.txtPathFileWeek.Name = "txtPathFileWeek"
        Me.txtPathFileWeek.Size = New System.Drawing.Size(243, 20)
        Me.txtPathFileWeek.TabIndex = 26
        Me.txtPathFileWeek.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBoxUtenza
        '
        Me.GroupBoxUtenza.Location = New System.Drawing.Point(41, 171)
        Me.GroupBoxUtenza.Name = "GroupBoxUtenza"
        '
        'GroupBoxUtenza.Panel
        '
        Me.GroupBoxUtenza.Panel.Controls.Add(Me.lblValEnergy)
        Me.GroupBoxUtenza.Panel.Controls.Add(Me.lblValPower)
        Me.GroupBoxUtenza.Panel.Controls.Add(Me.lblValCredit)
        Me.GroupBoxUtenza.Panel.Controls.Add(Me.lblEnergy)
        Me.GroupBoxUtenza.Panel.Controls.Add(Me.lblPower)
        Me.GroupBoxUtenza.Panel.Controls.Add(Me.lblCredito)
        Me.GroupBoxUtenza.Size = New System.Drawing.Size(375, 146)
        Me.GroupBoxUtenza.TabIndex = 24
        Me.GroupBoxUtenza.Text = "Dati Utenza"
        Me.GroupBoxUtenza.Values.Heading = "Dati Utenza"
        '
        'lblValEnergy
        '
        Me.lblValEnergy.BackColor = System.Drawing.Color.LightSeaGreen
        Me.lblValEnergy.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblValEnergy.ForeColor = System.Drawing.Color.White
        Me.lblValEnergy.Location = New System.Drawing.Point(127, 81)
        Me.lblValEnergy.Name = "lblValEnergy"
        Me.lblValEnergy.Size = New System.Drawing.Size(233, 39)
        Me.lblValEnergy.TabIndex = 16
        Me.lblValEnergy.Text = "0 Wh"
        Me.lblValEnergy.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblValPower
        '
        Me.lblValPower.BackColor = System.Drawing.Color.LightSeaGreen
        Me.lblValPower.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblValPower.ForeColor = System.Drawing.Color.White
        Me.lblValPower.Location = New System.Drawing.Point(127, 42)
        Me.lblValPower.Name = "lblValPower"
        Me.lblValPower.Size = New System.Drawing.Size(233, 39)
        Me.lblValPower.TabIndex = 15
        Me.lblValPower.Text = "0 W"
        Me.lblValPower.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblValCredit
        '
        Me.lblValCredit.BackColor = System.Drawing.Color.LightSeaGreen
        Me.lblValCredit.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblValCredit.ForeColor = System.Drawing.Color.White
        Me.lblValCredit.Location = New System.Drawing.Point(127, 3)
        Me.lblValCredit.Name = "lblValCredit"
        Me.lblValCredit.Size = New System.Drawing.Size(233, 39)
        Me.lblValCredit.TabIndex = 14
        Me.lblValCredit.Text = "0 Euro"
        Me.lblValCredit.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblEnergy
        '
        Me.lblEnergy.BackColor = System.Drawing.Color.LightSeaGreen
        Me.lblEnergy.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEnergy.ForeColor = System.Drawing.Color.White
        Me.lblEnergy.Image = CType(resources.GetObject("lblEnergy.Image"), System.Drawing.Image)
        Me.lblEnergy.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblEnergy.Location = New System.Drawing.Point(11, 81)
        Me.lblEnergy.Name = "lblEnergy"
        Me.lblEnergy.Size = New System.Drawing.Size(116, 39)
        Me.lblEnergy.TabIndex = 13
        Me.lblEnergy.Text = "Energy :"
        Me.lblEnergy.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblPower
        '
        Me.lblPower.BackColor = System.Drawing.Color.LightSeaGreen
        Me.lblPower.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPower.ForeColor = System.Drawing.Color.White
        Me.lblPower.Image = CType(resources.GetObject("lblPower.Image"), System.Drawing.Image)
        Me.lblPower.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblPower.Location = New System.Drawing.Point(11, 42)
        Me.lblPower.Name = "lblPower"
        Me.lblPower.Size = New System.Drawing.Size(116, 39)
        Me.lblPower.TabIndex = 12
        Me.lblPower.Text = "Power :"
        Me.lblPower.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblCredito
        '
        Me.lblCredito.BackColor = System.Drawing.Color.LightSeaGreen
        Me.lblCredito.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCredito.ForeColor = System.Drawing.Color.White
        Me.lblCredito.Image = CType(resources.GetObject("lblCredito.Image"), System.Drawing.Image)
        Me.lblCredito.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblCredito.Location = New System.Drawing.Point(11, 3)
        Me.lblCredito.Name = "lblCredito"
        Me.lblCredito.Size = New System.Drawing.Size(116, 39)
        Me.lblCredito.TabIndex = 11
        Me.lblCredito.Text = "Credit :"
        Me.lblCredito.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblCliente
        '
        Me.lblCliente.AutoSize = False
        Me.lblCliente.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalPanel
        Me.lblCliente.Location = New System.Drawing.Point(151, 71)
        Me.lblCliente.Name = "lblCliente"
        Me.lblCliente.Size = New System.Drawing.Size(147, 22)
        Me.lblCliente.StateCommon.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.lblCliente.StateCommon.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.lblCliente.TabIndex = 8
        Me.lblCliente.Values.Image = CType(resources.GetObject("lblCliente.Values.Image"), System.Drawing.Image)
        Me.lblCliente.Values.Text = "Cliente : "
        '
        'cmbCliente
        '
        Me.cmbCliente.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCliente.DropDownWidth = 194
        Me.cmbCliente.Items.AddRange(New Object() {"TIM", "Vodafone", "WIND"})
        Me.cmbCliente.Location = New System.Drawing.Point(304, 72)
        Me.cmbCliente.Name = "cmbCliente"
        Me.cmbCliente.Size = New System.Drawing.Size(243, 21)
        Me.cmbCliente.TabIndex = 7
        '
        'lblUtenza
        '
        Me.lblUtenza.AutoSize = False
        Me.lblUtenza.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalPanel
        Me.lblUtenza.Location = New System.Drawing.Point(151, 43)
        Me.lblUtenza.Name = "lblUtenza"
        Me.lblUtenza.Size = New System.Drawing.Size(147, 22)
        Me.lblUtenza.StateCommon.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.lblUtenza.StateCommon.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.lblUtenza.TabIndex = 5
        Me.lblUtenza.Values.Image = CType(resources.GetObject("lblUtenza.Values.Image"), System.Drawing.Image)
        Me.lblUtenza.Values.Text = "Utenza : "
        '
        'cmbUtenza
        '
        Me.cmbUtenza.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbUtenza.DropDownWidth = 194
        Me.cmbUtenza.Items.AddRange(New Object() {"TIM", "Vodafone", "WIND"})
        Me.cmbUtenza.Location = New System.Drawing.Point(304, 44)
        Me.cmbUtenza.Name = "cmbUtenza"
        Me.cmbUtenza.Size = New System.Drawing.Size(243, 21)
        Me.cmbUtenza.TabIndex = 6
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
        Me.lblTitolo.Size = New System.Drawing.Size(559, 25)
        Me.lblTitolo.TabIndex = 4
        Me.lblTitolo.Text = "Cliente - Utenza"
        Me.lblTitolo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnAnnulla
        '
        Me.btnAnnulla.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnAnnulla.Location = New System.Drawing.Point(434, 269)
        Me.btnAnnulla.Name = "btnAnnulla"
        Me.btnAnnulla.Size = New System.Drawing.Size(113, 44)
        Me.btnAnnulla.TabIndex = 3
        Me.btnAnnulla.Values.Image = CType(resources.GetObject("btnAnnulla.Values.Image"), System.Drawing.Image)
        Me.btnAnnulla.Values.Text = "Annulla"
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(434, 219)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(113, 44)
        Me.btnOK.TabIndex = 2
        Me.btnOK.Values.Image = CType(resources.GetObject("btnOK.Values.Image"), System.Drawing.Image)
        Me.btnOK.Values.Text = "OK"
        '
        'picSfondo
        '
        Me.picSfondo.BackColor = System.Drawing.Color.Transparent
        Me.picSfondo.Image = CType(resources.GetObject("picSfondo.Image"), System.Drawing.Image)
        Me.picSfondo.Location = New System.Drawing.Point(3, 28)
        Me.picSfondo.Name = "picSfondo"
        Me.picSfondo.Size = New System.Drawing.Size(142, 137)
        Me.picSfondo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.picSfondo.TabIndex = 23
        Me.picSfondo.TabStop = False
        '
        'frmClienteUtenza
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnAnnulla
        Me.ClientSize = New System.Drawing.Size(559, 328)
        Me.Controls.Add(Me.KryptonPanel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmClienteUtenza"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cliente - Utenza"
        CType(Me.KryptonPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonPanel.ResumeLayout(False)
        Me.KryptonPanel.PerformLayout()
        CType(Me.GroupBoxUtenza.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxUtenza.Panel.ResumeLayout(False)
        CType(Me.GroupBoxUtenza, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxUtenza.ResumeLayout(False)
        CType(Me.cmbCliente, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbUtenza, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picSfondo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents KryptonPanel As ComponentFactory.Krypton.Toolkit.KryptonPanel
    Friend WithEvents btnAnnulla As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents btnOK As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents lblTitolo As System.Windows.Forms.Label
    Friend WithEvents lblUtenza As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents cmbUtenza As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Friend WithEvents cmbCliente As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Friend WithEvents lblCliente As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents picSfondo As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBoxUtenza As ComponentFactory.Krypton.Toolkit.KryptonGroupBox
    Friend WithEvents lblPower As System.Windows.Forms.Label
    Friend WithEvents lblCredito As System.Windows.Forms.Label
    Friend WithEvents lblValEnergy As System.Windows.Forms.Label
    Friend WithEvents lblValPower As System.Windows.Forms.Label
    Friend WithEvents lblValCredit As System.Windows.Forms.Label
    Friend WithEvents lblEnergy As System.Windows.Forms.Label
    Friend WithEvents lblPathFileWeek As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents txtPathFileWeek As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents txtPathFileMonth As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents lblPathFileMonth As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents btnRefresh As ComponentFactory.Krypton.Toolkit.KryptonButton
End Class
