''' <summary>
''' Lists the utilities whose maintenance reading has reached zero and lets the user reset one of
''' them over the remote serial link. On load and on each refresh, ControllaManutenzioni opens the
''' link and reads one value per utility from consecutive addresses. It adds a grid row for each
''' zero reading and keeps the smallest nonzero reading for the "next maintenance" label. Clicking
''' the reset column of a row asks for confirmation, writes to that utility's address, then runs the
''' scan again so the grid shows the device's new state. Every read pass and every write is
''' bracketed by InizializzaSerRem and ChiudiSerRem.
''' </summary>
Public Class frmManutenzione

    Private Sub frmManutenzione_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.VALNOTRA
        ' Captions are set before the first scan, so the grid headers and labels are already
        ' localised when the results appear.
        Call AggiornaTestiManutenzione()
        Call ControllaManutenzioni()
    End Sub

    Private Sub AggiornaTestiManutenzione()
        Me.Text = ResourcesLang(113)
        lblTitolo.Text = ResourcesLang(113)
        lblManOK.Text = ResourcesLang(119)
        btnEsci.Text = ResourcesLang(15)
        btnAggiorna.Text = ResourcesLang(115)
        ' Columns are used by position elsewhere: the click handler parses the label in column 1
        ' and treats column 3 as the reset button.
        dgvManutenzione.Columns(0).HeaderText = ResourcesLang(11)
        dgvManutenzione.Columns(1).HeaderText = ResourcesLang(112)
        dgvManutenzione.Columns(2).HeaderText = ResourcesLang(116)
        dgvManutenzione.Columns(3).HeaderText = ResourcesLang(117)
    End Sub

    Private Sub btnAggiorna_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAggiorna.Click
        Call ControllaManutenzioni()
    End Sub

    Private Sub btnEsci_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEsci.Click
        Me.Close()
    End Sub

    Private Sub ControllaManutenzioni()
        Dim conta_manutenzioni As Integer
        Dim i As Integer
        Dim j As Integer
        Dim indice_manutenzioni As Integer
        Dim indirizzo As Integer
        Dim risposta As String
        Dim MinOreManutenzione As Integer
        Dim MinOreManutenzioneDescrizione As String

        conta_manutenzioni = 0
        indice_manutenzioni = 0
        ' 99999 is a starting ceiling that any lower nonzero reading replaces; if none does, the
        ' final label shows 99999 with an empty description.
        MinOreManutenzione = 99999
        MinOreManutenzioneDescrizione = String.Empty
        Try
            ' One link session covers the whole scan, and the Finally block closes it.
            Call InizializzaSerRem(String.Empty)

            ' With the grid emptied, conta_manutenzioni is both the number of due rows and the
            ' index of the next row to fill.
            dgvManutenzione.Rows.Clear()

            For i = 0 To ElencoContatori.Count - 1
                For j = 0 To (ElencoContatori(i).Num_Utenze - 1)
                    ' The index runs on across all counters, so utility n always sits at address
                    ' DATA_INI_MAN + n; the reset handler relies on the same mapping.
                    indirizzo = DATA_INI_MAN + indice_manutenzioni
                    risposta = ReadAddress(indirizzo.ToString, "DOUBLE_WIDE")

                    ' Exit For leaves only the inner loop; the outer loop goes on with the next
                    ' counter, whose first utility the index is moved on to.
                    If AnalizzaRisposta(risposta) = False Then
                        ' Example: a counter with 4 utilities whose read fails at j = 1 with index
                        ' 10 moves the index to 10 + 4 - 1 = 13.
                        indice_manutenzioni = indice_manutenzioni + ElencoContatori(i).Num_Utenze - j
                        Exit For
                    End If

                    ' A reading of "0000" marks the utility as due; column 0 of its row is left
                    ' empty.
                    If risposta = "0000" Then
                        dgvManutenzione.Rows.Add()

                        ' Index 7 gives a label ending in "n.007"; the click handler reads those
                        ' last three characters back.
                        dgvManutenzione.Item(1, conta_manutenzioni).Value = ResourcesLang(112) + " n." + indice_manutenzioni.ToString.PadLeft(3, "0"c)
                        dgvManutenzione.Item(2, conta_manutenzioni).Value = ResourcesLang(118)
                        dgvManutenzione.Item(3, conta_manutenzioni).Value = ResourcesLang(117)

                        dgvManutenzione.Rows.Item(conta_manutenzioni).Height = 40

                        conta_manutenzioni = conta_manutenzioni + 1
                    ElseIf Convert.ToInt32(risposta, 16) < MinOreManutenzione Then
                        MinOreManutenzioneDescrizione = ResourcesLang(112) + " n." + indice_manutenzioni.ToString.PadLeft(3, "0"c)
                        MinOreManutenzione = Convert.ToInt32(risposta, 16)
                    End If

                    indice_manutenzioni = indice_manutenzioni + 1
                Next
            Next

        Catch ex As Exception
            Call ChiudiSerRem()
            MessageBox.Show(ex.Message, ResourcesLang(4), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.Close()
        Finally
            Call ChiudiSerRem()
        End Try

        ' The Integer count converts to Boolean, so any nonzero count shows the grid and zero
        ' hides it in favour of the two labels.
        dgvManutenzione.Visible = conta_manutenzioni
        lblManOK.Visible = (conta_manutenzioni = 0)
        lblNextMan.Visible = (conta_manutenzioni = 0)

        lblNextMan.Text = ResourcesLang(120) + " " + MinOreManutenzione.ToString + " " + ResourcesLang(121) + " [" + MinOreManutenzioneDescrizione + "]"
    End Sub

    Private Sub dgvManutenzione_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvManutenzione.CellClick
        Dim codice_descrizione As String
        Dim i As Integer

        ' Clicks on the header row arrive with RowIndex -1 and are ignored.
        If e.RowIndex < 0 Then
            Exit Sub
        End If

        If e.ColumnIndex = 3 Then
            codice_descrizione = dgvManutenzione.Item(1, e.RowIndex).Value.ToString()

            ' Example: "... n.007" gives "007", which is 7, the same index used in the scan's
            ' address mapping.
            i = CInt(codice_descrizione.Substring(codice_descrizione.Length - 3))

            If MessageBox.Show(ResourcesLang(176) + " n." + i.ToString.PadLeft(3, "0"c) + vbCrLf + ResourcesLang(177), ResourcesLang(100), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                Try
                    Call InizializzaSerRem(String.Empty)

                    ' The write goes to DATA_INI_MAN + i, the same address the scan read for this
                    ' utility.
                    If WriteAddress((DATA_INI_MAN + i).ToString, "WORD_WIDE", 2160) = "Write Error" Then
                        MessageBox.Show(ResourcesLang(69), ResourcesLang(117) + " : " + ResourcesLang(4), MessageBoxButtons.OK, MessageBoxIcon.Error)
                        ' Leaving the Try through GoTo still runs the Finally block, so the link
                        ' is closed before the rescan.
                        GoTo FINE
                    Else
                        MessageBox.Show(ResourcesLang(105), ResourcesLang(117), MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If


                Catch ex As Exception
                    Call ChiudiSerRem()
                    MessageBox.Show(ex.Message, ResourcesLang(4), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Me.Close()
                Finally
                    Call ChiudiSerRem()
                End Try
FINE:
                ' The scan runs again whether the write succeeded or failed, so the grid always
                ' reflects a fresh read.
                Call ControllaManutenzioni()
            End If
        End If
    End Sub
End Class
