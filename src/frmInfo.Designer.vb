<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmInfo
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmInfo))
        Me.PanelInfo = New ComponentFactory.Krypton.Toolkit.KryptonPanel()
        Me.GroupBoxDoc = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox()
        Me.btnSWManual = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnHWManual = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.GroupBoxInfo = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox()
        Me.LabelProductName = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.LabelVersion = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.TextBoxDescription = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.LabelData = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.LabelCompanyName = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.LinkLabelWebSite = New ComponentFactory.Krypton.Toolkit.KryptonLinkLabel()
        Me.OKButton = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.picSfondo = New System.Windows.Forms.PictureBox()
        CType(Me.PanelInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelInfo.SuspendLayout()
        CType(Me.GroupBoxDoc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupBoxDoc.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxDoc.Panel.SuspendLayout()
        Me.GroupBoxDoc.SuspendLayout()
        CType(Me.GroupBoxInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupBoxInfo.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxInfo.Panel.SuspendLayout()
        Me.GroupBoxInfo.SuspendLayout()
        CType(Me.picSfondo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelInfo
        '
        Me.PanelInfo.Controls.Add(Me.GroupBoxDoc)
        Me.PanelInfo.Controls.Add(Me.GroupBoxInfo)
        Me.PanelInfo.Controls.Add(Me.OKButton)
        Me.PanelInfo.Controls.Add(Me.picSfondo)
        Me.PanelInfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelInfo.Location = New System.Drawing.Point(0, 0)
        Me.PanelInfo.Name = "PanelInfo"
        Me.PanelInfo.Size = New System.Drawing.Size(635, 339)
        Me.PanelInfo.TabIndex = 0
        '
        'GroupBoxDoc
        '
        Me.GroupBoxDoc.Location = New System.Drawing.Point(442, 12)
        Me.GroupBoxDoc.Name = "GroupBoxDoc"
        '
        'GroupBoxDoc.Panel
        '
        Me.GroupBoxDoc.Panel.Controls.Add(Me.btnSWManual)
        Me.GroupBoxDoc.Panel.Controls.Add(Me.btnHWManual)
        Me.GroupBoxDoc.Size = New System.Drawing.Size(182, 235)
        Me.GroupBoxDoc.TabIndex = 11
        Me.GroupBoxDoc.Text = "Documentazione"
        Me.GroupBoxDoc.Values.Heading = "Documentazione"
        Me.GroupBoxDoc.Values.Image = CType(resources.GetObject("GroupBoxDoc.Values.Image"), System.Drawing.Image)
        '
        'btnSWManual
        '
        Me.btnSWManual.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnSWManual.Location = New System.Drawing.Point(6, 102)
        Me.btnSWManual.Name = "btnSWManual"
        Me.btnSWManual.Size = New System.Drawing.Size(167, 73)
        Me.btnSWManual.StateCommon.Content.LongText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.btnSWManual.StateCommon.Content.LongText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.btnSWManual.TabIndex = 8
        Me.btnSWManual.Values.ExtraText = "[ F2 ]"
        Me.btnSWManual.Values.Image = CType(resources.GetObject("btnSWManual.Values.Image"), System.Drawing.Image)
        Me.btnSWManual.Values.Text = "Manuale Software"
        '
        'btnHWManual
        '
        Me.btnHWManual.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnHWManual.Location = New System.Drawing.Point(6, 21)
        Me.btnHWManual.Name = "btnHWManual"
        Me.btnHWManual.Size = New System.Drawing.Size(167, 73)
        Me.btnHWManual.StateCommon.Content.LongText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.btnHWManual.StateCommon.Content.LongText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Far
        Me.btnHWManual.TabIndex = 7
        Me.btnHWManual.Values.ExtraText = "[ F1 ]"
        Me.btnHWManual.Values.Image = CType(resources.GetObject("btnHWManual.Values.Image"), System.Drawing.Image)
        Me.btnHWManual.Values.Text = "Manuale Hardware"
        '
        'GroupBoxInfo
        '
        Me.GroupBoxInfo.Location = New System.Drawing.Point(185, 12)
        Me.GroupBoxInfo.Name = "GroupBoxInfo"
        '
        'GroupBoxInfo.Panel
        '
        Me.GroupBoxInfo.Panel.Controls.Add(Me.LabelProductName)
        Me.GroupBoxInfo.Panel.Controls.Add(Me.LabelVersion)
        Me.GroupBoxInfo.Panel.Controls.Add(Me.TextBoxDescription)
        Me.GroupBoxInfo.Panel.Controls.Add(Me.LabelData)
        Me.GroupBoxInfo.Panel.Controls.Add(Me.LabelCompanyName)
        Me.GroupBoxInfo.Panel.Controls.Add(Me.LinkLabelWebSite)
        Me.GroupBoxInfo.Size = New System.Drawing.Size(251, 318)
        Me.GroupBoxInfo.TabIndex = 10
        Me.GroupBoxInfo.Text = "Informazioni"
        Me.GroupBoxInfo.Values.Heading = "Informazioni"
        Me.GroupBoxInfo.Values.Image = CType(resources.GetObject("GroupBoxInfo.Values.Image"), System.Drawing.Image)
        '
        'LabelProductName
        '
        Me.LabelProductName.AutoSize = False
        Me.LabelProductName.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.AlternatePanel
        Me.LabelProductName.Location = New System.Drawing.Point(3, 3)
        Me.LabelProductName.Name = "LabelProductName"
        Me.LabelProductName.Size = New System.Drawing.Size(224, 31)
        Me.LabelProductName.StateCommon.ShortText.Font = New System.Drawing.Font("Century Gothic", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelProductName.StateCommon.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.LabelProductName.StateCommon.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.LabelProductName.TabIndex = 0
        Me.LabelProductName.Values.Text = "SoftwareEnergyManager"
        '
        'LabelVersion
        '
        Me.LabelVersion.AutoSize = False
        Me.LabelVersion.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.TitleControl
        Me.LabelVersion.Location = New System.Drawing.Point(3, 40)
        Me.LabelVersion.Name = "LabelVersion"
        Me.LabelVersion.Size = New System.Drawing.Size(224, 22)
        Me.LabelVersion.StateCommon.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.LabelVersion.StateCommon.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.LabelVersion.TabIndex = 1
        Me.LabelVersion.Values.Image = CType(resources.GetObject("LabelVersion.Values.Image"), System.Drawing.Image)
        Me.LabelVersion.Values.Text = "Versione"
        '
        'TextBoxDescription
        '
        Me.TextBoxDescription.Location = New System.Drawing.Point(3, 158)
        Me.TextBoxDescription.Multiline = True
        Me.TextBoxDescription.Name = "TextBoxDescription"
        Me.TextBoxDescription.ReadOnly = True
        Me.TextBoxDescription.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBoxDescription.Size = New System.Drawing.Size(224, 115)
        Me.TextBoxDescription.StateCommon.Content.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxDescription.TabIndex = 5
        Me.TextBoxDescription.Text = resources.GetString("TextBoxDescription.Text")
        Me.TextBoxDescription.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabelData
        '
        Me.LabelData.AutoSize = False
        Me.LabelData.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.TitleControl
        Me.LabelData.Location = New System.Drawing.Point(3, 70)
        Me.LabelData.Name = "LabelData"
        Me.LabelData.Size = New System.Drawing.Size(224, 22)
        Me.LabelData.StateCommon.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.LabelData.StateCommon.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.LabelData.TabIndex = 2
        Me.LabelData.Values.Image = CType(resources.GetObject("LabelData.Values.Image"), System.Drawing.Image)
        Me.LabelData.Values.Text = "Data"
        '
        'LabelCompanyName
        '
        Me.LabelCompanyName.AutoSize = False
        Me.LabelCompanyName.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.TitleControl
        Me.LabelCompanyName.Location = New System.Drawing.Point(3, 100)
        Me.LabelCompanyName.Name = "LabelCompanyName"
        Me.LabelCompanyName.Size = New System.Drawing.Size(224, 22)
        Me.LabelCompanyName.StateCommon.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.LabelCompanyName.StateCommon.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.LabelCompanyName.TabIndex = 3
        Me.LabelCompanyName.Values.Image = CType(resources.GetObject("LabelCompanyName.Values.Image"), System.Drawing.Image)
        Me.LabelCompanyName.Values.Text = "Nome società"
        '
        'LinkLabelWebSite
        '
        Me.LinkLabelWebSite.AutoSize = False
        Me.LinkLabelWebSite.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.TitleControl
        Me.LinkLabelWebSite.Location = New System.Drawing.Point(3, 130)
        Me.LinkLabelWebSite.Name = "LinkLabelWebSite"
        Me.LinkLabelWebSite.Size = New System.Drawing.Size(224, 22)
        Me.LinkLabelWebSite.TabIndex = 4
        Me.LinkLabelWebSite.Values.Image = CType(resources.GetObject("LinkLabelWebSite.Values.Image"), System.Drawing.Image)
        Me.LinkLabelWebSite.Values.Text = "www.solnelor.it"
        '
        'OKButton
        '
        Me.OKButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.OKButton.Location = New System.Drawing.Point(448, 257)
        Me.OKButton.Name = "OKButton"
        Me.OKButton.Size = New System.Drawing.Size(167, 73)
        Me.OKButton.TabIndex = 6
        Me.OKButton.Values.Image = CType(resources.GetObject("OKButton.Values.Image"), System.Drawing.Image)
        Me.OKButton.Values.Text = "OK"
        '
        'picSfondo
        '
        Me.picSfondo.BackColor = System.Drawing.Color.Transparent
        Me.picSfondo.Image = CType(resources.GetObject("picSfondo.Image"), System.Drawing.Image)
        Me.picSfondo.Location = New System.Drawing.Point(12, 12)
        Me.picSfondo.Name = "picSfondo"
        Me.picSfondo.Size = New System.Drawing.Size(167, 318)
        Me.picSfondo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picSfondo.TabIndex = 9
        Me.picSfondo.TabStop = False
        '
        'frmInfo
        '
        Me.AcceptButton = Me.OKButton
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.OKButton
        Me.ClientSize = New System.Drawing.Size(635, 339)
        Me.Controls.Add(Me.PanelInfo)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmInfo"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Info + Doc"
        CType(Me.PanelInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelInfo.ResumeLayout(False)
        CType(Me.GroupBoxDoc.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxDoc.Panel.ResumeLayout(False)
        CType(Me.GroupBoxDoc, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxDoc.ResumeLayout(False)
        CType(Me.GroupBoxInfo.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxInfo.Panel.ResumeLayout(False)
        Me.GroupBoxInfo.Panel.PerformLayout()
        CType(Me.GroupBoxInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxInfo.ResumeLayout(False)
        CType(Me.picSfondo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelInfo As ComponentFactory.Krypton.Toolkit.KryptonPanel
    Public Sub New()
        ' Chiamata necessaria da Progettazione Windows Form.
        InitializeComponent()

        ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent().

    End Sub
    Friend WithEvents picSfondo As System.Windows.Forms.PictureBox
    Friend WithEvents LabelCompanyName As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents LabelData As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents LabelVersion As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents LabelProductName As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents LinkLabelWebSite As ComponentFactory.Krypton.Toolkit.KryptonLinkLabel
    Friend WithEvents OKButton As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents TextBoxDescription As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents GroupBoxDoc As ComponentFactory.Krypton.Toolkit.KryptonGroupBox
    Friend WithEvents GroupBoxInfo As ComponentFactory.Krypton.Toolkit.KryptonGroupBox
    Friend WithEvents btnSWManual As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents btnHWManual As ComponentFactory.Krypton.Toolkit.KryptonButton

End Class
