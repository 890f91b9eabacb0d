''' <summary>
''' Lets the user pick one supply point from a list covering every supply point of every meter, see
''' its current credit and four band costs, and send new costs or a credit top-up for it. Load fills
''' the texts and the list while FlgOnLoad mutes the selection handler, reads the chosen point once,
''' then hooks the numeric boxes. Each later selection change re-reads through AggiornaCostiCredito,
''' which relies on Read_Credit, Read_Costs, IdCnt and ElencoContatori. The send buttons, or F1 and
''' F2, confirm, write, re-read and close the form on any failure. The numeric boxes select all on
''' focus, filter keys and normalise their text.
''' </summary>
Public Class frmCostiCredito

    ''' <summary>
    ''' Lower and upper bounds that CostiAcq_TextChanged sets and then clamps the edited box
    ''' against.
    ''' </summary>
    Private MinValueText As Int64
    Private MaxValueText As Int64

    Private Sub frmCostiCredito_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Setto l'Icona del Form
        Me.Icon = My.Resources.VALNOTRA

        ' Filling txtCreditoAcq here, before SetupEventHandlers runs, keeps the clamp handler from
        ' firing on these startup values.
        AggiornaTestiCostiCredito()

        'Reset della Textbox relativa all'acquisto
        txtCreditoAcq.Text = "0"

        'Disabilito l'evento OnChange del Controllo cmbUtenza
        Variabili_Costanti.FlgOnLoad = True

        'indice dell'array relativo alla Utenze
        Dim k As Integer = 0

        'Ciclo che riempie l'elenco delle Utenze
        cmbUtenza.Items.Clear()
        ' k counts supply points across all meters, so with meters of 2 and 3 points the items run
        ' n.001 to n.005 and k runs 0 to 4.
        For i = 0 To Variabili_Costanti.ElencoContatori.Count - 1
            For j As Integer = 0 To Variabili_Costanti.ElencoContatori(i).Num_Utenze - 1
                Dim myItem As String = ""
                ' The number is k plus one padded to three digits, so k = 4 gives "n.005".
                myItem = ResourcesLang(112) & " n." & (k + 1).ToString.PadLeft(3, "0"c)

                ' Cliente_Utenza holds a 1-based position in RubricaClienti, and 0 means no
                ' client. A value of 3 reads RubricaClienti(2), while 0 shows the
                ' ResourcesLang(203) text.
                If (Variabili_Costanti.Cliente_Utenza(k) > 0) Then
                    myItem += " : " & Variabili_Costanti.RubricaClienti(Variabili_Costanti.Cliente_Utenza(k) - 1).Nome & " " & Variabili_Costanti.RubricaClienti(Variabili_Costanti.Cliente_Utenza(k) - 1).Cognome _
                     & " - " & Variabili_Costanti.RubricaClienti(Variabili_Costanti.Cliente_Utenza(k) - 1).CodiceFiscale
                Else
                    myItem += " : " & ResourcesLang(203)
                End If
                cmbUtenza.Items.Add(myItem)
                k = k + 1
            Next

        Next

        'Setto l'Indice della Utenza con Indice precedentemente selezionato
        If cmbUtenza.Items.Count > 0 Then
            ' Restores the point chosen last time. Id_Utenza must lie between -1 and Items.Count -
            ' 1, or the combo throws.
            cmbUtenza.SelectedIndex = Variabili_Costanti.Id_Utenza
        End If

        ' The selection handler exits early while FlgOnLoad is set, so the first read happens
        ' here, once, after the index is set.
        AggiornaCostiCredito()
        'Riabilito l'evento OnChange del Controllo cmbUtenza
        Variabili_Costanti.FlgOnLoad = False

        ' Runs last so the programmatic fills above bypass the key filter and clamping.
        SetupEventHandlers()
    End Sub

    ''' <summary>
    ''' Any Alt, Shift or Ctrl combination is ignored, so Shift+F1 does nothing.
    ''' </summary>
    Private Sub frmCostiCredito_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.Alt Then Exit Sub
        If e.Shift Then Exit Sub
        If e.Control Then Exit Sub

        'selezione se la combinazione di tasti non ha il tasto MAIUSC o ALT o CTRL
        Select Case e.KeyCode

            Case Keys.F1
                ' The shortcuts call the button handlers directly, so they still go through the
                ' same confirmation prompts.
                btnInviaCosti_Click(sender, e)


            Case Keys.F2
                btnInviaCredito_Click(sender, e)

            Case Keys.F3
                btnRiepilogoCrediti_Click(sender, e)
            Case Else
                'KeyCode indefinito, nessuna azione
        End Select

    End Sub

    Private Sub AggiornaTestiCostiCredito()
        Dim myUDM As String
        Me.Text = ResourcesLang(101)

        lblTitolo.Text = ResourcesLang(209)

        lblUtenza.Text = ResourcesLang(112) & " : "

        btnAnnulla.Text = ResourcesLang(41)

        btnInviaCosti.Text = ResourcesLang(140) & " [ F1 ]"
        btnInviaCredito.Text = ResourcesLang(207) & " [ F2 ]"
        btnRiepilogoCrediti.Text = ResourcesLang(217) & " [ F3 ]"

        GroupBoxCosti.Text = ResourcesLang(97) & " : "

        lblFascia1.Text = ResourcesLang(147) & " 1 : "
        lblFascia2.Text = ResourcesLang(147) & " 2 : "
        lblFascia3.Text = ResourcesLang(147) & " 3 : "
        lblFascia4.Text = ResourcesLang(147) & " 4 : "

        GroupBoxCredito.Text = ResourcesLang(139) & " : "
        lblCreditoAcq.Text = ResourcesLang(36) & " : "

        lblCreditoAttuale.Text = ResourcesLang(213) & " : "

        lblInfo.Text = ResourcesLang(228)

        ' Valuta indexes the Valute list. A value past its end falls back to the
        ' ResourcesLang(169) text for the unit label.
        If My.Settings.Valuta <= Variabili_Costanti.Valute.Count - 1 Then
            myUDM = Variabili_Costanti.Valute(My.Settings.Valuta)
        Else
            myUDM = ResourcesLang(169)
        End If

        lblUDMFascia1.Text = myUDM & " / kWh"
        lblUDMFascia2.Text = myUDM & " / kWh"
        lblUDMFascia3.Text = myUDM & " / kWh"
        lblUDMFascia4.Text = myUDM & " / kWh"

        lblUDMCreditoAcq.Text = myUDM
        lblUDMCreditoAct.Text = myUDM
    End Sub


    Private Sub cmbUtenza_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbUtenza.SelectedIndexChanged
        ' Skips the changes raised while Load fills and selects the combo.
        If Variabili_Costanti.FlgOnLoad Then Exit Sub
        ' Stored in shared state so the next opening of the form restores this selection.
        Variabili_Costanti.Id_Utenza = cmbUtenza.SelectedIndex

        AggiornaCostiCredito()
    End Sub

    Private Sub AggiornaCostiCredito()
        Dim iUtenza As Integer
        Try
            ' Disabled during the read so the selection cannot change mid-read. Finally re-enables
            ' it after Exit Sub or an exception too.
            cmbUtenza.Enabled = False
            iUtenza = cmbUtenza.SelectedIndex

            ' Mapping example: with meters of 2 and 3 points, IdCnt = 1 and iUtenza = 3, the entry
            ' is 3 - 2 = 1, the second point of the second meter. A failed read shows 0.
            If Not Read_Credit(iUtenza) Then
                lblValCreditoAttuale.Text = "0"
            Else
                ' The combo index runs over every supply point of every meter; the points of the
                ' meters before IdCnt are counted off it to give its place in that meter's list.
                lblValCreditoAttuale.Text = ElencoContatori(IdCnt).ElencoUtenze(iUtenza - ElencoContatori.Take(IdCnt).Sum(Function(c) c.Num_Utenze)).Credito.ToString
            End If

            ' If the cost read fails, the boxes keep their previous values. On success, the
            ' editable and Letta boxes get the same My.Settings values, so the Letta ones show
            ' what was read next to what the user edits.
            If Not Read_Costs(iUtenza) Then
                Exit Sub
            Else
                txtFascia1.Text = My.Settings.Costo_Fascia_1.ToString
                txtFascia1Letta.Text = My.Settings.Costo_Fascia_1.ToString
                txtFascia2.Text = My.Settings.Costo_Fascia_2.ToString
                txtFascia2Letta.Text = My.Settings.Costo_Fascia_2.ToString
                txtFascia3.Text = My.Settings.Costo_Fascia_3.ToString
                txtFascia3Letta.Text = My.Settings.Costo_Fascia_3.ToString
                txtFascia4.Text = My.Settings.Costo_Fascia_4.ToString
                txtFascia4Letta.Text = My.Settings.Costo_Fascia_4.ToString

            End If

        Catch ex As Exception
            ' Any exception during the read closes the form after the message.
            MessageBox.Show(ex.Message, ResourcesLang(4), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.Close()
        Finally
            cmbUtenza.Enabled = True
        End Try

    End Sub

    Private Sub btnInviaCosti_Click(sender As System.Object, e As System.EventArgs) Handles btnInviaCosti.Click
        Dim iUtenza As Integer

        If MessageBox.Show(cmbUtenza.Text & vbNewLine & ResourcesLang(103), ResourcesLang(140), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then Exit Sub

        Try
            cmbUtenza.Enabled = False

            iUtenza = cmbUtenza.SelectedIndex

            ' CDbl parses with the current culture. Math.Round defaults to rounding half to even,
            ' so 0.125 becomes 0.12.
            My.Settings.Costo_Fascia_1 = Math.Round(CDbl(txtFascia1.Text), 2)
            My.Settings.Costo_Fascia_2 = Math.Round(CDbl(txtFascia2.Text), 2)
            My.Settings.Costo_Fascia_3 = Math.Round(CDbl(txtFascia3.Text), 2)
            My.Settings.Costo_Fascia_4 = Math.Round(CDbl(txtFascia4.Text), 2)

            ' Saved before the write, so the settings keep the new costs even when Write_Costs
            ' fails.
            My.Settings.Save()
            If Write_Costs(iUtenza) Then
                ' Re-reading after a successful write refreshes the Letta boxes with the stored
                ' values.
                AggiornaCostiCredito()

                MessageBox.Show(ResourcesLang(105), ResourcesLang(234), MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                MessageBox.Show(ResourcesLang(234) & " : " & ResourcesLang(4), ResourcesLang(4), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If


        Catch ex As Exception
            MessageBox.Show(ex.Message, ResourcesLang(4), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.Close()
        Finally
            cmbUtenza.Enabled = True
        End Try
    End Sub

    Private Sub btnInviaCredito_Click(sender As System.Object, e As System.EventArgs) Handles btnInviaCredito.Click
        Dim iUtenza As Integer
        Dim myCredito As Double

        If MessageBox.Show(cmbUtenza.Text & vbCrLf & ResourcesLang(208), ResourcesLang(207), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then Exit Sub

        Try
            cmbUtenza.Enabled = False

            iUtenza = cmbUtenza.SelectedIndex
            myCredito = Convert.ToDouble(txtCreditoAcq.Text)
            If Write_Credit(iUtenza, myCredito) Then
                ' After a successful write the credit is read back. If that read fails, the label
                ' shows "Error", but the success message still follows.
                If Not Read_Credit(iUtenza) Then
                    lblValCreditoAttuale.Text = "Error"
                Else
                    ' Same index mapping as in AggiornaCostiCredito: the combo position less the
                    ' points of the meters before IdCnt picks the entry within its ElencoUtenze.
                    lblValCreditoAttuale.Text = ElencoContatori(IdCnt).ElencoUtenze(iUtenza - ElencoContatori.Take(IdCnt).Sum(Function(c) c.Num_Utenze)).Credito.ToString
                End If
                MessageBox.Show(ResourcesLang(105), ResourcesLang(207), MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                ' A failed write shows an error and closes the form.
                MessageBox.Show(ResourcesLang(212) & " : " & ResourcesLang(4), ResourcesLang(4), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, ResourcesLang(4), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.Close()
        Finally
            cmbUtenza.Enabled = True
        End Try
    End Sub

    Private Sub btnRiepilogoCrediti_Click(sender As System.Object, e As System.EventArgs) Handles btnRiepilogoCrediti.Click
        ' Opens the summary as a modal dialog on its default instance.
        frmRiepilogoCrediti.ShowDialog()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.Close()
    End Sub
    Private Sub btnAnnulla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnnulla.Click
        Me.Close()
    End Sub
    Private Sub SetupEventHandlers()
        AggiungiEventiTextBox(txtFascia1)
        AggiungiEventiTextBox(txtFascia2)
        AggiungiEventiTextBox(txtFascia3)
        AggiungiEventiTextBox(txtFascia4)
        AggiungiEventiTextBox(txtCreditoAcq)
    End Sub
    ''' <summary>
    ''' Every registered control is cast to KryptonTextBox in these handlers, so only that type may
    ''' be passed.
    ''' </summary>
    Private Sub AggiungiEventiTextBox(ByVal Ctrl As Control)
        ' Focus, mouse click and click all select the whole text, so typing replaces the value
        ' instead of appending to it.
        AddHandler Ctrl.GotFocus, AddressOf CostiAcqu_GotFocus
        AddHandler Ctrl.MouseClick, AddressOf CostiAcqu_GotFocus
        AddHandler Ctrl.Click, AddressOf CostiAcqu_GotFocus
        AddHandler Ctrl.TextChanged, AddressOf CostiAcq_TextChanged
        AddHandler Ctrl.KeyDown, AddressOf CostiAcq_KeyDown

    End Sub
    Private Sub CostiAcqu_GotFocus(ByVal sender As Object, ByVal e As EventArgs)
        Dim ObjCtrl As ComponentFactory.Krypton.Toolkit.KryptonTextBox = DirectCast(sender, ComponentFactory.Krypton.Toolkit.KryptonTextBox)
        ObjCtrl.SelectAll()
    End Sub
    Private Sub CostiAcq_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs)
        Dim ObjCtrl As ComponentFactory.Krypton.Toolkit.KryptonTextBox = DirectCast(sender, ComponentFactory.Krypton.Toolkit.KryptonTextBox)

        'Paste and copy sono consentito
        If e.Control And (e.KeyCode = Keys.C Or e.KeyCode = Keys.V) Then
            Exit Sub
        End If

        'se viene premuto ALT o CTRL o SHIFT blocca il tasto
        If e.Alt Or e.Control Or e.Shift Then
            ' Blocking here is never undone below, so Shift plus a digit stays blocked even though
            ' plain digits pass.
            e.SuppressKeyPress = True ' Blocca i tasti aggiuntivi
        End If

        'Senza SHIFT, blocco di tutti i tasti che non sono numerici 0...9
        If (e.KeyCode < Keys.D0 OrElse e.KeyCode > Keys.D9) Then
            If (e.KeyCode < Keys.NumPad0 OrElse e.KeyCode > Keys.NumPad9) Then
                If (e.KeyCode <> Keys.Back AndAlso e.KeyCode <> Keys.Delete AndAlso e.KeyCode <> Keys.Home AndAlso e.KeyCode <> Keys.End AndAlso e.KeyCode <> Keys.Insert AndAlso e.KeyCode <> Keys.Left AndAlso e.KeyCode <> Keys.Right) Then
                    If (e.KeyCode <> Keys.Oemcomma OrElse (e.KeyCode = Keys.Oemcomma AndAlso ObjCtrl.Text.Contains(","))) Then
                        e.SuppressKeyPress = True ' Blocca e non permette altri tasti successivi
                    End If
                End If
            End If
        End If

    End Sub
    Private Sub CostiAcq_TextChanged(ByVal sender As Object, ByVal e As EventArgs)
        Dim ObjCtrl As ComponentFactory.Krypton.Toolkit.KryptonTextBox = DirectCast(sender, ComponentFactory.Krypton.Toolkit.KryptonTextBox)

        ' A trailing comma returns early so "12," can be typed before the decimals.
        If ObjCtrl.Text.EndsWith(",") Then Exit Sub

        ' Setting Text inside this handler raises TextChanged again, so ",5" becomes "0,5" and is
        ' then checked by that nested call.
        If ObjCtrl.Text.StartsWith(",") Then ObjCtrl.Text = "0" & ObjCtrl.Text

        Try
            'Stabilisco il valore minimo 
            MinValueText = MIN_LONG

            If (ObjCtrl.Text = String.Empty) Then
                ObjCtrl.Text = "0"
            End If

            'Stabilisco il valore massimo
            MaxValueText = MAX_LONG

        Catch ex As Exception
            ' After an exception the upper bound becomes 0, so the clamp below forces the value
            ' down to at most 0.
            MaxValueText = 0
            MessageBox.Show(ex.Message, ResourcesLang(4), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally

            ' Text that is no number, such as a pasted word, becomes "0" as an empty box does.
            Dim Valore As Single
            ' TryParse uses the current culture, so the comma must be that culture's decimal
            ' separator for "0,5" to survive.
            If Not Single.TryParse(ObjCtrl.Text, Valore) Then ObjCtrl.Text = "0"
            ' The bounds are compared after conversion to Single. A value beyond MaxValueText is
            ' replaced by MaxValueText, which raises TextChanged once more with that text.
            If Convert.ToSingle(ObjCtrl.Text) < MinValueText Then ObjCtrl.Text = MinValueText.ToString
            If Convert.ToSingle(ObjCtrl.Text) > MaxValueText Then ObjCtrl.Text = MaxValueText.ToString
        End Try
    End Sub

End Class
