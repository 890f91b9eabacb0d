<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmInvioEmail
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmInvioEmail))
        Me.PanelInvio = New ComponentFactory.Krypton.Toolkit.KryptonPanel
        Me.lblTitolo = New System.Windows.Forms.Label
        Me.PicGrafico = New System.Windows.Forms.PictureBox
        Me.chkDestinatario_3 = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox
        Me.lblToEmail_3 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.txtToEmail_3 = New ComponentFactory.Krypton.Toolkit.KryptonTextBox
        Me.chkDestinatario_2 = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox
        Me.lblToEmail_2 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.txtToEmail_2 = New ComponentFactory.Krypton.Toolkit.KryptonTextBox
        Me.btnAnnulla = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.btnOK = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.chkDestinatario_1 = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox
        Me.lblToEmail_1 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.txtToEmail_1 = New ComponentFactory.Krypton.Toolkit.KryptonTextBox
        CType(Me.PanelInvio, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelInvio.SuspendLayout()
        CType(Me.PicGrafico, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelInvio
        '
        Me.PanelInvio.Controls.Add(Me.lblTitolo)
        Me.PanelInvio.Controls.Add(Me.PicGrafico)
        Me.PanelInvio.Controls.Add(Me.chkDestinatario_3)
        Me.PanelInvio.Controls.Add(Me.lblToEmail_3)
        Me.PanelInvio.Controls.Add(Me.txtToEmail_3)
        Me.PanelInvio.Controls.Add(Me.chkDestinatario_2)
        Me.PanelInvio.Controls.Add(Me.lblToEmail_2)
        Me.PanelInvio.Controls.Add(Me.txtToEmail_2)
        Me.PanelInvio.Controls.Add(Me.btnAnnulla)
        Me.PanelInvio.Controls.Add(Me.btnOK)
        Me.PanelInvio.Controls.Add(Me.chkDestinatario_1)
        Me.PanelInvio.Controls.Add(Me.lblToEmail_1)
        Me.PanelInvio.Controls.Add(Me.txtToEmail_1)
        Me.PanelInvio.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelInvio.Location = New System.Drawing.Point(0, 0)
        Me.PanelInvio.Name = "PanelInvio"
        Me.PanelInvio.Size = New System.Drawing.Size(590, 160)
        Me.PanelInvio.TabIndex = 0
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
        Me.lblTitolo.Size = New System.Drawing.Size(590, 25)
        Me.lblTitolo.TabIndex = 0
        Me.lblTitolo.Text = "Invia Email"
        Me.lblTitolo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PicGrafico
        '
        Me.PicGrafico.BackColor = System.Drawing.Color.White
        Me.PicGrafico.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PicGrafico.Location = New System.Drawing.Point(12, 106)
        Me.PicGrafico.Name = "PicGrafico"
        Me.PicGrafico.Size = New System.Drawing.Size(75, 44)
        Me.PicGrafico.TabIndex = 54
        Me.PicGrafico.TabStop = False
        Me.PicGrafico.Visible = False
        '
        'chkDestinatario_3
        '
        Me.chkDestinatario_3.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalPanel
        Me.chkDestinatario_3.Location = New System.Drawing.Point(12, 80)
        Me.chkDestinatario_3.Name = "chkDestinatario_3"
        Me.chkDestinatario_3.Size = New System.Drawing.Size(109, 20)
        Me.chkDestinatario_3.TabIndex = 7
        Me.chkDestinatario_3.Text = "Destinatario n.3"
        Me.chkDestinatario_3.Values.Text = "Destinatario n.3"
        '
        'lblToEmail_3
        '
        Me.lblToEmail_3.AutoSize = False
        Me.lblToEmail_3.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalPanel
        Me.lblToEmail_3.Location = New System.Drawing.Point(127, 79)
        Me.lblToEmail_3.Name = "lblToEmail_3"
        Me.lblToEmail_3.Size = New System.Drawing.Size(89, 22)
        Me.lblToEmail_3.StateCommon.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.lblToEmail_3.StateCommon.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.lblToEmail_3.TabIndex = 8
        Me.lblToEmail_3.Values.Image = My.Resources.Tema_Blue
        Me.lblToEmail_3.Values.Text = "Email [A] : "
        '
        'txtToEmail_3
        '
        Me.txtToEmail_3.Location = New System.Drawing.Point(222, 80)
        Me.txtToEmail_3.MaxLength = 50
        Me.txtToEmail_3.Name = "txtToEmail_3"
        Me.txtToEmail_3.Size = New System.Drawing.Size(352, 20)
        Me.txtToEmail_3.TabIndex = 9
        Me.txtToEmail_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'chkDestinatario_2
        '
        Me.chkDestinatario_2.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalPanel
        Me.chkDestinatario_2.Location = New System.Drawing.Point(12, 54)
        Me.chkDestinatario_2.Name = "chkDestinatario_2"
        Me.chkDestinatario_2.Size = New System.Drawing.Size(109, 20)
        Me.chkDestinatario_2.TabIndex = 4
        Me.chkDestinatario_2.Text = "Destinatario n.2"
        Me.chkDestinatario_2.Values.Text = "Destinatario n.2"
        '
        'lblToEmail_2
        '
        Me.lblToEmail_2.AutoSize = False
        Me.lblToEmail_2.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalPanel
        Me.lblToEmail_2.Location = New System.Drawing.Point(127, 53)
        Me.lblToEmail_2.Name = "lblToEmail_2"
        Me.lblToEmail_2.Size = New System.Drawing.Size(89, 22)
        Me.lblToEmail_2.StateCommon.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.lblToEmail_2.StateCommon.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.lblToEmail_2.TabIndex = 5
        Me.lblToEmail_2.Values.Image = My.Resources.Tema_Blue
        Me.lblToEmail_2.Values.Text = "Email [A] : "
        '
        'txtToEmail_2
        '
        Me.txtToEmail_2.Location = New System.Drawing.Point(222, 54)
        Me.txtToEmail_2.MaxLength = 50
        Me.txtToEmail_2.Name = "txtToEmail_2"
        Me.txtToEmail_2.Size = New System.Drawing.Size(352, 20)
        Me.txtToEmail_2.TabIndex = 6
        Me.txtToEmail_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btnAnnulla
        '
        Me.btnAnnulla.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnAnnulla.Location = New System.Drawing.Point(480, 106)
        Me.btnAnnulla.Name = "btnAnnulla"
        Me.btnAnnulla.Size = New System.Drawing.Size(94, 44)
        Me.btnAnnulla.TabIndex = 11
        Me.btnAnnulla.Values.Image = CType(resources.GetObject("btnAnnulla.Values.Image"), System.Drawing.Image)
        Me.btnAnnulla.Values.Text = "Annulla"
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(222, 106)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(215, 44)
        Me.btnOK.TabIndex = 10
        Me.btnOK.Values.Image = CType(resources.GetObject("btnOK.Values.Image"), System.Drawing.Image)
        Me.btnOK.Values.Text = "Invia Email"
        '
        'chkDestinatario_1
        '
        Me.chkDestinatario_1.Checked = True
        Me.chkDestinatario_1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkDestinatario_1.Enabled = False
        Me.chkDestinatario_1.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalPanel
        Me.chkDestinatario_1.Location = New System.Drawing.Point(12, 28)
        Me.chkDestinatario_1.Name = "chkDestinatario_1"
        Me.chkDestinatario_1.Size = New System.Drawing.Size(109, 20)
        Me.chkDestinatario_1.TabIndex = 1
        Me.chkDestinatario_1.Text = "Destinatario n.1"
        Me.chkDestinatario_1.Values.Text = "Destinatario n.1"
        '
        'lblToEmail_1
        '
        Me.lblToEmail_1.AutoSize = False
        Me.lblToEmail_1.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalPanel
        Me.lblToEmail_1.Location = New System.Drawing.Point(127, 27)
        Me.lblToEmail_1.Name = "lblToEmail_1"
        Me.lblToEmail_1.Size = New System.Drawing.Size(89, 22)
        Me.lblToEmail_1.StateCommon.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.lblToEmail_1.StateCommon.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.lblToEmail_1.TabIndex = 2
        Me.lblToEmail_1.Values.Image = My.Resources.Tema_Blue
        Me.lblToEmail_1.Values.Text = "Email [A] : "
        '
        'txtToEmail_1
        '
        Me.txtToEmail_1.Location = New System.Drawing.Point(222, 28)
        Me.txtToEmail_1.MaxLength = 50
        Me.txtToEmail_1.Name = "txtToEmail_1"
        Me.txtToEmail_1.Size = New System.Drawing.Size(352, 20)
        Me.txtToEmail_1.TabIndex = 3
        Me.txtToEmail_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'frmInvioEmail
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(590, 160)
        Me.Controls.Add(Me.PanelInvio)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmInvioEmail"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Invia Email"
        CType(Me.PanelInvio, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelInvio.ResumeLayout(False)
        Me.PanelInvio.PerformLayout()
        CType(Me.PicGrafico, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelInvio As ComponentFactory.Krypton.Toolkit.KryptonPanel
    Friend WithEvents lblToEmail_1 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents txtToEmail_1 As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents chkDestinatario_1 As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Friend WithEvents btnAnnulla As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents btnOK As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents chkDestinatario_3 As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Friend WithEvents lblToEmail_3 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents txtToEmail_3 As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents chkDestinatario_2 As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Friend WithEvents lblToEmail_2 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents txtToEmail_2 As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents PicGrafico As System.Windows.Forms.PictureBox
    Friend WithEvents lblTitolo As System.Windows.Forms.Label
End Class
