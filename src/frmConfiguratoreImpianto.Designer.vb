<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmConfiguratoreImpianto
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmConfiguratoreImpianto))
        Me.PanelImpianto = New ComponentFactory.Krypton.Toolkit.KryptonPanel
        Me.cmbNumCEMU01 = New ComponentFactory.Krypton.Toolkit.KryptonComboBox
        Me.lblNumCEMU01 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.cmbNumCEMC04 = New ComponentFactory.Krypton.Toolkit.KryptonComboBox
        Me.lblNumCEMC04 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.lblTitolo = New System.Windows.Forms.Label
        Me.txtNomeImpianto = New ComponentFactory.Krypton.Toolkit.KryptonTextBox
        Me.lblNomeImpianto = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.PictureBox = New System.Windows.Forms.PictureBox
        Me.rbNO = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton
        Me.rbSI = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton
        Me.lblModem = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.cmbNumMaster = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.cmbTipoMaster = New ComponentFactory.Krypton.Toolkit.KryptonComboBox
        Me.lblNumMaster = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.lblMaster = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.cmbNumCEMC02 = New ComponentFactory.Krypton.Toolkit.KryptonComboBox
        Me.lblNumCEMC02 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.lblSlave = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.btnAnnulla = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.btnOK = New ComponentFactory.Krypton.Toolkit.KryptonButton
        CType(Me.PanelImpianto, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelImpianto.SuspendLayout()
        CType(Me.cmbNumCEMU01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbNumCEMC04, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbTipoMaster, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbNumCEMC02, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelImpianto
        '
        Me.PanelImpianto.Controls.Add(Me.cmbNumCEMU01)
        Me.PanelImpianto.Controls.Add(Me.lblNumCEMU01)
        Me.PanelImpianto.Controls.Add(Me.cmbNumCEMC04)
        Me.PanelImpianto.Controls.Add(Me.lblNumCEMC04)
        Me.PanelImpianto.Controls.Add(Me.lblTitolo)
        Me.PanelImpianto.Controls.Add(Me.txtNomeImpianto)
        Me.PanelImpianto.Controls.Add(Me.lblNomeImpianto)
        Me.PanelImpianto.Controls.Add(Me.PictureBox)
        Me.PanelImpianto.Controls.Add(Me.rbNO)
        Me.PanelImpianto.Controls.Add(Me.rbSI)
        Me.PanelImpianto.Controls.Add(Me.lblModem)
        Me.PanelImpianto.Controls.Add(Me.cmbNumMaster)
        Me.PanelImpianto.Controls.Add(Me.cmbTipoMaster)
        Me.PanelImpianto.Controls.Add(Me.lblNumMaster)
        Me.PanelImpianto.Controls.Add(Me.lblMaster)
        Me.PanelImpianto.Controls.Add(Me.cmbNumCEMC02)
        Me.PanelImpianto.Controls.Add(Me.lblNumCEMC02)
        Me.PanelImpianto.Controls.Add(Me.lblSlave)
        Me.PanelImpianto.Controls.Add(Me.btnAnnulla)
        Me.PanelImpianto.Controls.Add(Me.btnOK)
        Me.PanelImpianto.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelImpianto.Location = New System.Drawing.Point(0, 0)
        Me.PanelImpianto.Name = "PanelImpianto"
        Me.PanelImpianto.Size = New System.Drawing.Size(467, 357)
        Me.PanelImpianto.TabIndex = 0
        '
        'cmbNumCEMU01
        '
        Me.cmbNumCEMU01.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbNumCEMU01.DropDownWidth = 194
        Me.cmbNumCEMU01.Location = New System.Drawing.Point(172, 219)
        Me.cmbNumCEMU01.Name = "cmbNumCEMU01"
        Me.cmbNumCEMU01.Size = New System.Drawing.Size(139, 21)
        Me.cmbNumCEMU01.TabIndex = 13
        '
        'lblNumCEMU01
        '
        Me.lblNumCEMU01.AutoSize = False
        Me.lblNumCEMU01.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalPanel
        Me.lblNumCEMU01.Location = New System.Drawing.Point(32, 218)
        Me.lblNumCEMU01.Name = "lblNumCEMU01"
        Me.lblNumCEMU01.Size = New System.Drawing.Size(134, 22)
        Me.lblNumCEMU01.StateCommon.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.lblNumCEMU01.StateCommon.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.lblNumCEMU01.TabIndex = 12
        Me.lblNumCEMU01.Values.Image = CType(resources.GetObject("lblNumCEMU01.Values.Image"), System.Drawing.Image)
        Me.lblNumCEMU01.Values.Text = "Numero CEMU01 :"
        '
        'cmbNumCEMC04
        '
        Me.cmbNumCEMC04.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbNumCEMC04.DropDownWidth = 194
        Me.cmbNumCEMC04.Location = New System.Drawing.Point(172, 192)
        Me.cmbNumCEMC04.Name = "cmbNumCEMC04"
        Me.cmbNumCEMC04.Size = New System.Drawing.Size(139, 21)
        Me.cmbNumCEMC04.TabIndex = 11
        '
        'lblNumCEMC04
        '
        Me.lblNumCEMC04.AutoSize = False
        Me.lblNumCEMC04.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalPanel
        Me.lblNumCEMC04.Location = New System.Drawing.Point(32, 191)
        Me.lblNumCEMC04.Name = "lblNumCEMC04"
        Me.lblNumCEMC04.Size = New System.Drawing.Size(134, 22)
        Me.lblNumCEMC04.StateCommon.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.lblNumCEMC04.StateCommon.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.lblNumCEMC04.TabIndex = 10
        Me.lblNumCEMC04.Values.Image = CType(resources.GetObject("lblNumCEMC04.Values.Image"), System.Drawing.Image)
        Me.lblNumCEMC04.Values.Text = "Numero CEMC04 :"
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
        Me.lblTitolo.Size = New System.Drawing.Size(467, 25)
        Me.lblTitolo.TabIndex = 0
        Me.lblTitolo.Text = "Configuratore Impianto"
        Me.lblTitolo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtNomeImpianto
        '
        Me.txtNomeImpianto.Location = New System.Drawing.Point(172, 38)
        Me.txtNomeImpianto.MaxLength = 50
        Me.txtNomeImpianto.Name = "txtNomeImpianto"
        Me.txtNomeImpianto.Size = New System.Drawing.Size(283, 20)
        Me.txtNomeImpianto.TabIndex = 2
        Me.txtNomeImpianto.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblNomeImpianto
        '
        Me.lblNomeImpianto.AutoSize = False
        Me.lblNomeImpianto.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalPanel
        Me.lblNomeImpianto.Location = New System.Drawing.Point(12, 37)
        Me.lblNomeImpianto.Name = "lblNomeImpianto"
        Me.lblNomeImpianto.Size = New System.Drawing.Size(154, 22)
        Me.lblNomeImpianto.StateCommon.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.lblNomeImpianto.StateCommon.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.lblNomeImpianto.TabIndex = 1
        Me.lblNomeImpianto.Values.Image = CType(resources.GetObject("lblNomeImpianto.Values.Image"), System.Drawing.Image)
        Me.lblNomeImpianto.Values.Text = "Nome Impianto :"
        '
        'PictureBox
        '
        Me.PictureBox.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox.BackgroundImage = CType(resources.GetObject("PictureBox.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox.Location = New System.Drawing.Point(317, 64)
        Me.PictureBox.Name = "PictureBox"
        Me.PictureBox.Size = New System.Drawing.Size(138, 222)
        Me.PictureBox.TabIndex = 147
        Me.PictureBox.TabStop = False
        '
        'rbNO
        '
        Me.rbNO.AutoSize = False
        Me.rbNO.Checked = True
        Me.rbNO.Images.CheckedNormal = CType(resources.GetObject("rbNO.Images.CheckedNormal"), System.Drawing.Image)
        Me.rbNO.Images.CheckedPressed = CType(resources.GetObject("rbNO.Images.CheckedPressed"), System.Drawing.Image)
        Me.rbNO.Images.CheckedTracking = CType(resources.GetObject("rbNO.Images.CheckedTracking"), System.Drawing.Image)
        Me.rbNO.Images.UncheckedNormal = CType(resources.GetObject("rbNO.Images.UncheckedNormal"), System.Drawing.Image)
        Me.rbNO.Images.UncheckedPressed = CType(resources.GetObject("rbNO.Images.UncheckedPressed"), System.Drawing.Image)
        Me.rbNO.Images.UncheckedTracking = CType(resources.GetObject("rbNO.Images.UncheckedTracking"), System.Drawing.Image)
        Me.rbNO.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalPanel
        Me.rbNO.Location = New System.Drawing.Point(133, 261)
        Me.rbNO.Name = "rbNO"
        Me.rbNO.Size = New System.Drawing.Size(86, 29)
        Me.rbNO.StateCommon.Image.ImageH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.rbNO.StateCommon.Image.ImageV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.rbNO.TabIndex = 15
        Me.rbNO.Tag = "0"
        Me.rbNO.Values.Text = "NO"
        '
        'rbSI
        '
        Me.rbSI.AutoSize = False
        Me.rbSI.Images.CheckedNormal = CType(resources.GetObject("rbSI.Images.CheckedNormal"), System.Drawing.Image)
        Me.rbSI.Images.CheckedPressed = CType(resources.GetObject("rbSI.Images.CheckedPressed"), System.Drawing.Image)
        Me.rbSI.Images.CheckedTracking = CType(resources.GetObject("rbSI.Images.CheckedTracking"), System.Drawing.Image)
        Me.rbSI.Images.UncheckedNormal = CType(resources.GetObject("rbSI.Images.UncheckedNormal"), System.Drawing.Image)
        Me.rbSI.Images.UncheckedPressed = CType(resources.GetObject("rbSI.Images.UncheckedPressed"), System.Drawing.Image)
        Me.rbSI.Images.UncheckedTracking = CType(resources.GetObject("rbSI.Images.UncheckedTracking"), System.Drawing.Image)
        Me.rbSI.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalPanel
        Me.rbSI.Location = New System.Drawing.Point(225, 261)
        Me.rbSI.Name = "rbSI"
        Me.rbSI.Size = New System.Drawing.Size(86, 29)
        Me.rbSI.StateCommon.Image.ImageH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.rbSI.StateCommon.Image.ImageV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.rbSI.TabIndex = 16
        Me.rbSI.Tag = "1"
        Me.rbSI.Values.Image = CType(resources.GetObject("rbSI.Values.Image"), System.Drawing.Image)
        Me.rbSI.Values.Text = "SI"
        '
        'lblModem
        '
        Me.lblModem.AutoSize = False
        Me.lblModem.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalPanel
        Me.lblModem.Location = New System.Drawing.Point(12, 264)
        Me.lblModem.Name = "lblModem"
        Me.lblModem.Size = New System.Drawing.Size(115, 22)
        Me.lblModem.StateCommon.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.lblModem.StateCommon.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.lblModem.TabIndex = 14
        Me.lblModem.Values.Image = CType(resources.GetObject("lblModem.Values.Image"), System.Drawing.Image)
        Me.lblModem.Values.Text = "c. MODEM :"
        '
        'cmbNumMaster
        '
        Me.cmbNumMaster.AutoSize = False
        Me.cmbNumMaster.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.BoldPanel
        Me.cmbNumMaster.Location = New System.Drawing.Point(108, 95)
        Me.cmbNumMaster.Name = "cmbNumMaster"
        Me.cmbNumMaster.Size = New System.Drawing.Size(58, 22)
        Me.cmbNumMaster.StateCommon.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.cmbNumMaster.StateCommon.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.cmbNumMaster.TabIndex = 5
        Me.cmbNumMaster.Values.Text = "1"
        '
        'cmbTipoMaster
        '
        Me.cmbTipoMaster.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTipoMaster.DropDownWidth = 194
        Me.cmbTipoMaster.Items.AddRange(New Object() {"TP 320", "DP 120"})
        Me.cmbTipoMaster.Location = New System.Drawing.Point(172, 96)
        Me.cmbTipoMaster.Name = "cmbTipoMaster"
        Me.cmbTipoMaster.Size = New System.Drawing.Size(139, 21)
        Me.cmbTipoMaster.TabIndex = 6
        '
        'lblNumMaster
        '
        Me.lblNumMaster.AutoSize = False
        Me.lblNumMaster.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalPanel
        Me.lblNumMaster.Location = New System.Drawing.Point(32, 95)
        Me.lblNumMaster.Name = "lblNumMaster"
        Me.lblNumMaster.Size = New System.Drawing.Size(70, 22)
        Me.lblNumMaster.StateCommon.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.lblNumMaster.StateCommon.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.lblNumMaster.TabIndex = 4
        Me.lblNumMaster.Values.Image = CType(resources.GetObject("lblNumMaster.Values.Image"), System.Drawing.Image)
        Me.lblNumMaster.Values.Text = "Num.:"
        '
        'lblMaster
        '
        Me.lblMaster.AutoSize = False
        Me.lblMaster.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalPanel
        Me.lblMaster.Location = New System.Drawing.Point(12, 75)
        Me.lblMaster.Name = "lblMaster"
        Me.lblMaster.Size = New System.Drawing.Size(268, 22)
        Me.lblMaster.StateCommon.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.lblMaster.StateCommon.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.lblMaster.TabIndex = 3
        Me.lblMaster.Values.Image = CType(resources.GetObject("lblMaster.Values.Image"), System.Drawing.Image)
        Me.lblMaster.Values.Text = "a. Seleziona MASTER :"
        '
        'cmbNumCEMC02
        '
        Me.cmbNumCEMC02.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbNumCEMC02.DropDownWidth = 194
        Me.cmbNumCEMC02.Location = New System.Drawing.Point(172, 165)
        Me.cmbNumCEMC02.Name = "cmbNumCEMC02"
        Me.cmbNumCEMC02.Size = New System.Drawing.Size(139, 21)
        Me.cmbNumCEMC02.TabIndex = 9
        '
        'lblNumCEMC02
        '
        Me.lblNumCEMC02.AutoSize = False
        Me.lblNumCEMC02.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalPanel
        Me.lblNumCEMC02.Location = New System.Drawing.Point(32, 164)
        Me.lblNumCEMC02.Name = "lblNumCEMC02"
        Me.lblNumCEMC02.Size = New System.Drawing.Size(134, 22)
        Me.lblNumCEMC02.StateCommon.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.lblNumCEMC02.StateCommon.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.lblNumCEMC02.TabIndex = 8
        Me.lblNumCEMC02.Values.Image = CType(resources.GetObject("lblNumCEMC02.Values.Image"), System.Drawing.Image)
        Me.lblNumCEMC02.Values.Text = "Numero CEMC02 :"
        '
        'lblSlave
        '
        Me.lblSlave.AutoSize = False
        Me.lblSlave.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalPanel
        Me.lblSlave.Location = New System.Drawing.Point(12, 137)
        Me.lblSlave.Name = "lblSlave"
        Me.lblSlave.Size = New System.Drawing.Size(268, 22)
        Me.lblSlave.StateCommon.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.lblSlave.StateCommon.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.lblSlave.TabIndex = 7
        Me.lblSlave.Values.Image = CType(resources.GetObject("lblSlave.Values.Image"), System.Drawing.Image)
        Me.lblSlave.Values.Text = "b. Seleziona UTENZE :"
        '
        'btnAnnulla
        '
        Me.btnAnnulla.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnAnnulla.Location = New System.Drawing.Point(236, 301)
        Me.btnAnnulla.Name = "btnAnnulla"
        Me.btnAnnulla.Size = New System.Drawing.Size(94, 44)
        Me.btnAnnulla.TabIndex = 18
        Me.btnAnnulla.Values.Image = CType(resources.GetObject("btnAnnulla.Values.Image"), System.Drawing.Image)
        Me.btnAnnulla.Values.Text = "Annulla"
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(136, 301)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(94, 44)
        Me.btnOK.TabIndex = 17
        Me.btnOK.Values.Image = CType(resources.GetObject("btnOK.Values.Image"), System.Drawing.Image)
        Me.btnOK.Values.Text = "OK"
        '
        'frmConfiguratoreImpianto
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnAnnulla
        Me.ClientSize = New System.Drawing.Size(467, 357)
        Me.Controls.Add(Me.PanelImpianto)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmConfiguratoreImpianto"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Configuratore d'Impianto"
        CType(Me.PanelImpianto, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelImpianto.ResumeLayout(False)
        Me.PanelImpianto.PerformLayout()
        CType(Me.cmbNumCEMU01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbNumCEMC04, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbTipoMaster, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbNumCEMC02, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelImpianto As ComponentFactory.Krypton.Toolkit.KryptonPanel
    Friend WithEvents btnAnnulla As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents btnOK As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents cmbTipoMaster As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Friend WithEvents lblNumMaster As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblMaster As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents cmbNumCEMC02 As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Friend WithEvents lblNumCEMC02 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblSlave As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents cmbNumMaster As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents rbNO As ComponentFactory.Krypton.Toolkit.KryptonRadioButton
    Friend WithEvents rbSI As ComponentFactory.Krypton.Toolkit.KryptonRadioButton
    Friend WithEvents lblModem As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents PictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents txtNomeImpianto As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents lblNomeImpianto As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblTitolo As System.Windows.Forms.Label
    Friend WithEvents cmbNumCEMU01 As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Friend WithEvents lblNumCEMU01 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents cmbNumCEMC04 As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Friend WithEvents lblNumCEMC04 As ComponentFactory.Krypton.Toolkit.KryptonLabel
End Class
