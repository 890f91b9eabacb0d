<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPassword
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.PanelPassword = New ComponentFactory.Krypton.Toolkit.KryptonPanel()
        Me.lblTitolo = New System.Windows.Forms.Label()
        Me.lblProfilo = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.cmbProfilo = New ComponentFactory.Krypton.Toolkit.KryptonComboBox()
        Me.btnOK = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnAnnulla = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        CType(Me.PanelPassword, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelPassword.SuspendLayout()
        CType(Me.cmbProfilo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelPassword
        '
        Me.PanelPassword.Controls.Add(Me.lblTitolo)
        Me.PanelPassword.Controls.Add(Me.lblProfilo)
        Me.PanelPassword.Controls.Add(Me.cmbProfilo)
        Me.PanelPassword.Controls.Add(Me.btnOK)
        Me.PanelPassword.Controls.Add(Me.btnAnnulla)
        Me.PanelPassword.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelPassword.Location = New System.Drawing.Point(0, 0)
        Me.PanelPassword.Name = "PanelPassword"
        Me.PanelPassword.Size = New System.Drawing.Size(400, 150)
        Me.PanelPassword.TabIndex = 0
        '
        'lblTitolo
        '
        Me.lblTitolo.BackColor = System.Drawing.Color.LightSeaGreen
        Me.lblTitolo.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblTitolo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitolo.ForeColor = System.Drawing.Color.White
        Me.lblTitolo.Location = New System.Drawing.Point(0, 0)
        Me.lblTitolo.Name = "lblTitolo"
        Me.lblTitolo.Size = New System.Drawing.Size(400, 25)
        Me.lblTitolo.TabIndex = 0
        Me.lblTitolo.Text = "Accesso"
        Me.lblTitolo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblProfilo
        '
        Me.lblProfilo.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.BoldPanel
        Me.lblProfilo.Location = New System.Drawing.Point(12, 48)
        Me.lblProfilo.Name = "lblProfilo"
        Me.lblProfilo.Size = New System.Drawing.Size(120, 21)
        Me.lblProfilo.TabIndex = 1
        Me.lblProfilo.Values.Text = "Profilo : "
        '
        'cmbProfilo
        '
        Me.cmbProfilo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbProfilo.Location = New System.Drawing.Point(138, 48)
        Me.cmbProfilo.Name = "cmbProfilo"
        Me.cmbProfilo.Size = New System.Drawing.Size(250, 21)
        Me.cmbProfilo.TabIndex = 2
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(80, 95)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(115, 44)
        Me.btnOK.TabIndex = 3
        Me.btnOK.Values.Text = "OK"
        '
        'btnAnnulla
        '
        Me.btnAnnulla.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnAnnulla.Location = New System.Drawing.Point(205, 95)
        Me.btnAnnulla.Name = "btnAnnulla"
        Me.btnAnnulla.Size = New System.Drawing.Size(115, 44)
        Me.btnAnnulla.TabIndex = 4
        Me.btnAnnulla.Values.Text = "Annulla"
        '
        'frmPassword
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnAnnulla
        Me.ClientSize = New System.Drawing.Size(400, 150)
        Me.Controls.Add(Me.PanelPassword)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmPassword"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Accesso"
        CType(Me.PanelPassword, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelPassword.ResumeLayout(False)
        Me.PanelPassword.PerformLayout()
        CType(Me.cmbProfilo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelPassword As ComponentFactory.Krypton.Toolkit.KryptonPanel
    Friend WithEvents lblTitolo As System.Windows.Forms.Label
    Friend WithEvents lblProfilo As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents cmbProfilo As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Friend WithEvents btnOK As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents btnAnnulla As ComponentFactory.Krypton.Toolkit.KryptonButton
End Class
