' Edit dialog for InfoImpianto, the currency index in My.Settings.Valuta, InfoGestore and
' InfoNote. Load sets localized captions and fills the controls from those values; OK copies the
' controls back, saves the settings, calls SalvaImpiantoModem and closes, while Annulla closes
' without writing anything.
Imports ComponentFactory.Krypton.Toolkit


Public Class frmInfoImpianto
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Dim Cambiamenti As Boolean = False

        If InfoImpianto = txtImpianto.Text AndAlso My.Settings.Valuta = cmbValuta.SelectedIndex Then
            If InfoGestore <> txtGestore.Text Then
                Cambiamenti = True
            ElseIf InfoNote <> txtNote.Text Then
                Cambiamenti = True
            End If
        Else
            Cambiamenti = True
        End If


        InfoImpianto = txtImpianto.Text
        My.Settings.Valuta = cmbValuta.SelectedIndex
        My.Settings.Save()

        InfoGestore = txtGestore.Text
        InfoNote = txtNote.Text

        ' This runs only after all four values are assigned, so any of them it reads are the
        ' edited ones.
        SalvaImpiantoModem()

        Me.Close()
    End Sub

    Private Sub btnAnnulla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnnulla.Click
        Me.Close()
    End Sub
    Private Sub frmInfoImpianto_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.Icon = My.Resources.VALNOTRA

        AggiornaTestiInfoImpianto()

        txtImpianto.Text = InfoImpianto

        ' With an empty Valute the combo keeps its existing items; otherwise it is refilled in
        ' list order, so item t is Valute(t) and the stored index picks that currency.
        If Valute.Count > 0 Then
            cmbValuta.Items.Clear()
            For t As Integer = 0 To Valute.Count - 1
                cmbValuta.Items.Add(Valute(t))
            Next
            ' Setting SelectedIndex outside 0 to Valute.Count - 1 throws, so the saved index must
            ' fit the current list.
            cmbValuta.SelectedIndex = My.Settings.Valuta
        End If

        txtGestore.Text = InfoGestore
        txtNote.Text = InfoNote
    End Sub

    Private Sub AggiornaTestiInfoImpianto()

        Me.Text = ResourcesLang(9)
        lblTitolo.Text = ResourcesLang(9)
        lblImpianto.Text = ResourcesLang(35) & " : "
        lblValuta.Text = ResourcesLang(210) & " : "
        lblGestore.Text = ResourcesLang(39) & " : "
        lblNote.Text = ResourcesLang(40) & " : "
        btnAnnulla.Text = ResourcesLang(41)

    End Sub
End Class
