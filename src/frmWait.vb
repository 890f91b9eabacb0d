Public Class frmWait

  Private Messaggio, Titolo, LabelMsg, LabelInfo As String

  Public Sub New()

    ' Chiamata richiesta da Progettazione Windows Form.
    InitializeComponent()

    ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent().

  End Sub

  Private Sub frmWait_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    Me.Icon = My.Resources.VALNOTRA
    btnAnnulla.Visible = False
    ' Reset shared flags so values left by an earlier wait don't carry over.
    FlgClose = False
    FlgAnnulla = False
    Me.lblAttendere.Text = If(ResourcesLang Is Nothing, "Wait please...", ResourcesLang(49))
  End Sub
End Class
