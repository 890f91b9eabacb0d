''' <summary>
''' Shows a grid of credits, one row per user across every meter in ElencoContatori, and lets the
''' user refresh it or close the form. On load, the captions are set from ResourcesLang and the grid
''' is filled. The F1 and F2 keys run the same handlers as the Refresh and Exit buttons.
''' AggiornaCrediti keeps one running user index that numbers the labels, picks the grid row and is
''' passed to Read_Credit.
''' </summary>
Public Class frmRiepilogoCrediti

#Region "Variabili"

#End Region

#Region "Form"

    Private Sub frmRiepilogoCrediti_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.VALNOTRA
        Call AggiornaTestiRiepilogoCrediti()
        Call AggiornaCrediti()
    End Sub

    Private Sub frmRiepilogoCrediti_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        ' Only a bare F1 or F2, with no Alt, Shift or Control held, triggers an action.
        If Not e.Alt Then                                   'ALT non premuto
            If Not e.Shift Then                             'SHIFT non premuto
                If Not e.Control Then
                    Select Case e.KeyCode
                        Case Keys.F1
                            Call btnAggiorna_Click(sender, e)
                        Case Keys.F2
                            Call btnEsci_Click(sender, e)
                    End Select
                End If
            End If
        End If
    End Sub

    Private Sub AggiornaTestiRiepilogoCrediti()
        Dim Valuta As String
        Me.Text = ResourcesLang(217)
        ' A saved currency index past the end of Valute falls back to the text ResourcesLang(169).
        If My.Settings.Valuta <= Valute.Count - 1 Then
            Valuta = Valute(My.Settings.Valuta)
        Else
            Valuta = ResourcesLang(169)
        End If
        lblTitolo.Text = ResourcesLang(217) & " - " & ResourcesLang(210) & " = " & Valuta
        dgvCrediti.Columns.Item(0).HeaderText = ResourcesLang(112)
        dgvCrediti.Columns.Item(1).HeaderText = ResourcesLang(213)
        btnAggiorna.Text = ResourcesLang(115) & " [ F1 ]"
        btnEsci.Text = ResourcesLang(15) & " [ F2 ]"
    End Sub

    Private Sub btnAggiorna_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAggiorna.Click
        Call AggiornaCrediti()
    End Sub

    Private Sub AggiornaCrediti()
        Try
            Dim IndiceUtenza As Integer = 0
            Dim IndiceContatore As Integer
            Dim StringaUtenza As String
            Dim Buona_Lettura As Boolean = True
            Dim IndiceRubrica As Integer

            dgvCrediti.Rows.Clear()
            For IndiceContatore = 0 To ElencoContatori.Count - 1
                ' Read_Credit is called once per meter, with the index of that meter's first user.
                ' After one read fails, no later read is tried and every remaining row shows 0.
                If Buona_Lettura = True Then Buona_Lettura = Read_Credit(IndiceUtenza)
                For IndiceRubrica = 0 To ElencoContatori(IndiceContatore).Num_Utenze - 1
                    'Aggiorno l'utenza e il credito associato
                    dgvCrediti.Rows.Add()
                    ' IndiceUtenza runs on across meters. With 3 users on meter 0, the first user
                    ' of meter 1 is index 3, labelled "n.004", and fills grid row 3.
                    StringaUtenza = ResourcesLang(112) & " n." & (IndiceUtenza + 1).ToString.PadLeft(3, "0"c)
                    ' Cliente_Utenza holds a 1-based position in RubricaClienti. A value of 0 or
                    ' less means no client is linked.
                    If Cliente_Utenza(IndiceUtenza) > 0 Then
                        StringaUtenza = StringaUtenza & " : " & RubricaClienti(Cliente_Utenza(IndiceUtenza) - 1).Nome & " " & RubricaClienti(Cliente_Utenza(IndiceUtenza) - 1).Cognome & " - " & RubricaClienti(Cliente_Utenza(IndiceUtenza) - 1).CodiceFiscale
                    Else
                        StringaUtenza = StringaUtenza & " : " & ResourcesLang(203)
                    End If
                    dgvCrediti.Item(0, IndiceUtenza).Value = StringaUtenza
                    If Buona_Lettura = False Then
                        dgvCrediti.Item(1, IndiceUtenza).Value = "0"
                    Else
                        dgvCrediti.Item(1, IndiceUtenza).Value = ElencoContatori(IndiceContatore).ElencoUtenze(IndiceRubrica).Credito.ToString
                    End If
                    IndiceUtenza = IndiceUtenza + 1
                Next
            Next
        Catch ex As Exception
            ' Any error shows its message and closes the form.
            MessageBox.Show(ex.Message, ResourcesLang(4), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.Close()
        Finally

        End Try
    End Sub

    Private Sub btnEsci_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEsci.Click
        Me.Close()
    End Sub

#End Region

End Class
