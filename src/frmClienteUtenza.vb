' Lets the user pick a metering point, bind it to an address-book client and set its weekly and
' monthly FTP log paths, while showing that point's live credit, power and energy. Load snapshots
' the three shared per-point arrays, then the change handlers write edits straight into those
' arrays for whichever point is selected. OK persists them with SalvaRubrica, and Annulla copies
' the snapshot back over every point. FlgOnLoad keeps handlers from writing while Load fills the
' controls, and FlgUpdate keeps the live read from overlapping itself.
Imports ComponentFactory.Krypton.Toolkit

Public Class frmClienteUtenza

    ''' <summary>
    ''' True while AggiornaCreditPowerEnergy is reading, so a second call made meanwhile returns at
    ''' once.
    ''' </summary>
    Private FlgUpdate As Boolean
    ''' <summary>
    ''' Copies of the shared per-point arrays, taken in Load and read only by Annulla to undo edits.
    ''' </summary>
    Private Save_Cliente_Utenza(MAX_NUM_UTENZE - 1) As Integer
    Private Save_FTPWeek_Utenza(MAX_NUM_UTENZE - 1) As String
    Private Save_FTPMonth_Utenza(MAX_NUM_UTENZE - 1) As String

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' The handlers below already keep these arrays in step with the controls; the current
        ' point is written once more before SalvaRubrica saves.
        Cliente_Utenza(Id_Utenza) = cmbCliente.SelectedIndex
        FTPWeek_Utenza(Id_Utenza) = txtPathFileWeek.Text
        FTPMonth_Utenza(Id_Utenza) = txtPathFileMonth.Text
        SalvaRubrica()
        Me.Close()
    End Sub

    Private Sub btnAnnulla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnnulla.Click
        Dim i As Integer

        ' Every point is restored, not just the current one, because switching cmbUtenza lets
        ' edits reach several points before cancelling.
        For i = 0 To MAX_NUM_UTENZE - 1
            Cliente_Utenza(i) = Save_Cliente_Utenza(i)
            FTPWeek_Utenza(i) = Save_FTPWeek_Utenza(i)
            FTPMonth_Utenza(i) = Save_FTPMonth_Utenza(i)
        Next

        Me.Close()
    End Sub

    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click
        AggiornaCreditPowerEnergy()
    End Sub

    Private Sub frmClienteUtenza_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Only a bare F1 refreshes; any modifier key is ignored.
        If e.Alt Or e.Shift Or e.Control Then Exit Sub

        Select Case e.KeyCode
            Case Keys.F1
                btnRefresh_Click(sender, e)
        End Select
    End Sub

    Private Sub frmClienteUtenza_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i As Integer, j As Integer
        Dim k As Integer = 0

        Me.Icon = My.Resources.VALNOTRA

        AggiornaTestiClienteUtenza()
        ' Set only after the texts are loaded; while true, setting SelectedIndex and Text below
        ' fires handlers that exit without writing back.
        FlgOnLoad = True

        For i = 0 To MAX_NUM_UTENZE - 1
            Save_Cliente_Utenza(i) = Cliente_Utenza(i)
            Save_FTPWeek_Utenza(i) = FTPWeek_Utenza(i)
            Save_FTPMonth_Utenza(i) = FTPMonth_Utenza(i)
        Next

        ' Adds one entry per point across all meters, numbered on from 001. With meters of 2 and 3
        ' points the list runs 001 to 005, so an index is the point's position over all meters.
        k = 0
        cmbUtenza.Items.Clear()
        For i = 0 To ElencoContatori.Count - 1
            For j = 0 To ElencoContatori.Item(i).Num_Utenze - 1
                cmbUtenza.Items.Add(ResourcesLang(112) & " n." & (k + 1).ToString.PadLeft(3, "0"c))
                k += 1
            Next j
        Next i
        cmbUtenza.SelectedIndex = Id_Utenza

        ' Aggiorno la combo del cliente
        cmbCliente.Items.Clear()
        ' Item 0 is a placeholder, so entry k is RubricaClienti(k - 1), and a stored value of 0 or
        ' less shows the placeholder.
        cmbCliente.Items.Add(ResourcesLang(203))
        For j = 0 To RubricaClienti.Count - 1
            cmbCliente.Items.Add(RubricaClienti.Item(j).Cognome & " " & RubricaClienti.Item(j).Nome & " - " & RubricaClienti.Item(j).CodiceFiscale)
        Next j
        If (cmbCliente.Items.Count > 1) Then
            If Cliente_Utenza(Id_Utenza) > 0 Then
                cmbCliente.SelectedIndex = Cliente_Utenza(Id_Utenza)
            Else
                cmbCliente.SelectedIndex = 0
            End If
        Else
            cmbCliente.SelectedIndex = 0
        End If

        ' Rendo non selezionabile i combo se è un utente generico
        cmbUtenza.Enabled = If(Admin_User <> 0, False, True)
        cmbCliente.Enabled = If(Admin_User <> 0, False, True)
        lblPathFileWeek.Visible = If(Admin_User <> 0, False, True)
        lblPathFileMonth.Visible = If(Admin_User <> 0, False, True)

        ' Metto il percorso e nome dei file di log sul web da scaricare via FTP
        txtPathFileWeek.Text = FTPWeek_Utenza(Id_Utenza)
        txtPathFileMonth.Text = FTPMonth_Utenza(Id_Utenza)
        txtPathFileWeek.Visible = If(Admin_User <> 0, False, True)
        txtPathFileMonth.Visible = If(Admin_User <> 0, False, True)
        txtPathFileWeek.Enabled = If(Admin_User <> 0, False, True)
        txtPathFileMonth.Enabled = If(Admin_User <> 0, False, True)

        ' Runs before FlgOnLoad is cleared, so the form opens with current readings.
        AggiornaCreditPowerEnergy()
        FlgOnLoad = False

    End Sub

    Private Sub AggiornaTestiClienteUtenza()
        Me.Text = ResourcesLang(200)
        lblTitolo.Text = ResourcesLang(200)
        lblUtenza.Text = ResourcesLang(112)
        lblCliente.Text = ResourcesLang(201)
        btnAnnulla.Text = ResourcesLang(41)

        lblCredito.Text = ResourcesLang(227)
        lblPower.Text = ResourcesLang(224)
        lblEnergy.Text = ResourcesLang(225)
        GroupBoxUtenza.Text = ResourcesLang(226)
        lblPathFileMonth.Text = ResourcesLang(230) & " :"
        lblPathFileWeek.Text = ResourcesLang(231) & " :"
    End Sub
    Private Sub AggiornaCreditPowerEnergy()
        Dim idUt As Integer
        Dim str As String

        If FlgUpdate Then Exit Sub

        Try
            cmbUtenza.Enabled = False
            cmbCliente.Enabled = False
            txtPathFileWeek.Enabled = False
            txtPathFileMonth.Enabled = False
            FlgUpdate = True

            ' Leggo la valuta
            If My.Settings.Valuta <= (Valute.Count - 1) Then
                str = Valute(My.Settings.Valuta)
            Else
                str = ResourcesLang(169)
            End If

            ' Zeros are shown first, so a read that fails or returns False leaves zeros rather
            ' than the previous point's values.
            lblValCredit.Text = "0 " & str
            lblValPower.Text = "0 W"
            lblValEnergy.Text = "0 kWh"

            idUt = cmbUtenza.SelectedIndex
            ' Read_All takes the flat index from cmbUtenza; on True the values are taken from
            ' meter IdCnt.
            If Funzioni_Programma.Read_All(idUt) Then
                ' The points of the meters before ElencoContatori(IdCnt) are counted off the
                ' selection, to index the point inside that meter: with two CEMC02, selection 3
                ' reads ElencoUtenze(1) of the second.
                idUt -= ElencoContatori.Take(IdCnt).Sum(Function(c) c.Num_Utenze)
                lblValCredit.Text = ElencoContatori(IdCnt).ElencoUtenze(idUt).Credito.ToString
                lblValCredit.Text &= " " & str
                lblValPower.Text = ElencoContatori(IdCnt).ElencoUtenze(idUt).Potenza.ToString
                lblValPower.Text &= " W"
                lblValEnergy.Text = ElencoContatori(IdCnt).ElencoUtenze(idUt).Energia.ToString
                lblValEnergy.Text &= " kWh"
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, ResourcesLang(4), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.Close()
        Finally
            ' Inputs come back enabled only when Admin_User is 0, matching Load.
            cmbUtenza.Enabled = If(Admin_User <> 0, False, True)
            cmbCliente.Enabled = If(Admin_User <> 0, False, True)
            txtPathFileWeek.Enabled = If(Admin_User <> 0, False, True)
            txtPathFileMonth.Enabled = If(Admin_User <> 0, False, True)
            FlgUpdate = False
        End Try
    End Sub

    Private Sub cmbUtenza_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbUtenza.SelectedIndexChanged
        ' Se fase di OnLoad esco da sub
        If FlgOnLoad Then Exit Sub

        ' Updates the shared current point, which the other handlers and btnOK write to.
        Id_Utenza = cmbUtenza.SelectedIndex

        ' Aggiorno la combo del cliente
        If (cmbCliente.Items.Count > 1) Then
            If Cliente_Utenza(Id_Utenza) > 0 Then
                cmbCliente.SelectedIndex = Cliente_Utenza(Id_Utenza)
            Else
                cmbCliente.SelectedIndex = 0
            End If
        Else
            cmbCliente.SelectedIndex = 0
        End If

        ' Setto le due textbox
        ' Metto il percorso e nome dei file di log sul web da scaricare via FTP
        txtPathFileWeek.Text = FTPWeek_Utenza(Id_Utenza)
        txtPathFileMonth.Text = FTPMonth_Utenza(Id_Utenza)

        AggiornaCreditPowerEnergy()

    End Sub

    Private Sub cmbCliente_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbCliente.SelectedIndexChanged
        If FlgOnLoad Then Exit Sub

        ' Stores the combo index itself, 0 for the placeholder.
        Cliente_Utenza(Id_Utenza) = cmbCliente.SelectedIndex
    End Sub

    Private Sub txtPathFileWeek_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPathFileWeek.TextChanged
        If FlgOnLoad Then Exit Sub

        ' Written on each keystroke; only Annulla undoes it.
        FTPWeek_Utenza(Id_Utenza) = txtPathFileWeek.Text
    End Sub

    Private Sub txtPathFileMonth_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPathFileMonth.TextChanged
        If FlgOnLoad Then Exit Sub

        FTPMonth_Utenza(Id_Utenza) = txtPathFileMonth.Text
    End Sub
End Class
