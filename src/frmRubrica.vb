''' <summary>
''' Manages the contact book held in RubricaClienti through a grid whose row i always shows contact
''' i, so a row index read from the grid is used directly as a list index for editing and deleting.
''' The buttons and the import follow one sequence: change the list directly or through frmContatto
''' with Contatto set, call SalvaRubrica, then let AggiornaRubrica rebuild the grid from the list.
''' Contatto is the shared selector: -1 for a new contact or a close without a choice, a row index
''' when editing or when a contact is picked by double click. Export and import use the same
''' eight-field CSV layout, and F1 to F6 reach the six button handlers.
''' </summary>
Public Class frmRubrica
    ''' <summary>
    ''' Click su Pulsante Aggiungi nuovo Contatto.
    ''' </summary>
    Private Sub btnAddContatto_Click(sender As Object, e As EventArgs) Handles btnAddContatto.Click
        ' - - - - - - - - - 
        ' Preleva Contatto 
        ' - - - - - - - - - 
        ' --- Aggiungi ---
        Contatto = -1
        ' With Contatto at -1 no existing row is handed to frmContatto; once the dialog closes,
        ' the book is saved and the grid rebuilt from RubricaClienti so the result shows up.
        frmContatto.ShowDialog()
        SalvaRubrica()
        AggiornaRubrica()
    End Sub
    ''' <summary>
    ''' Click su pulsante cancella contatto.
    ''' </summary>
    Private Sub btnDelContatto_Click(sender As Object, e As EventArgs) Handles btnDelContatto.Click
        Try
            Dim TmpRst As MsgBoxResult
            Dim Loop1 As Integer

            ' With no current cell Y is -1, so on an empty grid nothing is asked or deleted.
            If (dgvRubrica.CurrentCellAddress.Y < 0) Then
                Exit Sub
            End If

            ' The prompt shows the row index and the Nome, Cognome and CodiceFiscale cells of that
            ' row, so the user can check the contact before confirming.
            TmpRst = MsgBox(ResourcesLang(184) & vbNewLine &
                            "Id " & dgvRubrica.CurrentCellAddress.Y & " : " &
                            "[" & dgvRubrica(1, dgvRubrica.CurrentCellAddress.Y).Value.ToString & " " &
                            dgvRubrica(2, dgvRubrica.CurrentCellAddress.Y).Value.ToString & " - " &
                            dgvRubrica(3, dgvRubrica.CurrentCellAddress.Y).Value.ToString & "]", MsgBoxStyle.Question Or MsgBoxStyle.YesNo, ResourcesLang(190))

            If (TmpRst = MsgBoxResult.Yes) Then

                ' Grid row and list index match because AggiornaRubrica fills row i from
                ' RubricaClienti(i).
                RubricaClienti.RemoveAt(dgvRubrica.CurrentCellAddress.Y)

                ' The grid is rebuilt only after this loop, so CurrentCellAddress.Y still gives
                ' the deleted index here. Every utenza holding at least that index plus one is set
                ' to 0, the value the import also uses to clear links; deleting row 2, for
                ' example, clears the utenze holding 3, 4 or higher.
                For Loop1 = 0 To MAX_NUM_UTENZE - 1
                    If Cliente_Utenza(Loop1) >= dgvRubrica.CurrentCellAddress.Y + 1 Then
                        Cliente_Utenza(Loop1) = 0
                    End If
                Next
                SalvaRubrica()
                AggiornaRubrica()
            End If

        Catch ex As Exception
            ' On any error the message is shown and the form closes with Contatto at -1, the same
            ' state the cancel button leaves.
            MessageBox.Show(ex.Message, ResourcesLang(4), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Contatto = -1
            Me.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Click su pulsante modifica contatto.
    ''' </summary>
    Private Sub btnModifica_Click(sender As Object, e As EventArgs) Handles btnModifica.Click
        Try
            If dgvRubrica.CurrentCellAddress.Y < 0 Then Exit Sub
            ' The current row index goes into Contatto before frmContatto opens; afterwards the
            ' book is saved and the grid rebuilt.
            Contatto = dgvRubrica.CurrentCellAddress.Y
            frmContatto.ShowDialog()
            SalvaRubrica()
            AggiornaRubrica()
        Catch ex As Exception
            MessageBox.Show(ex.Message, ResourcesLang(4), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Contatto = -1
            Me.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Chiude la maschera.
    ''' </summary>
    Private Sub btnAnnulla_Click(sender As Object, e As EventArgs) Handles btnAnnulla.Click
        ' Closing with -1 means no contact was picked, unlike a double click, which closes with
        ' Contatto on the chosen row.
        Contatto = -1
        Me.Close()
    End Sub
    ''' <summary>
    ''' Verfica KeyDown.
    ''' </summary>
    Private Sub frmRubrica_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Only F1 to F6 pressed with no Alt, Shift or Control act; each calls the matching button
        ' handler directly, so behaviour and error handling are the same as a click.
        If (e.Alt = False) And (e.Shift = False) And (e.Control = False) Then
            Select Case (e.KeyCode)
                Case Keys.F1         ' Aggiungi Nuovo Contatto.
                    btnAddContatto_Click(sender, e)
                Case Keys.F2         ' Cancella Contatto.
                    btnDelContatto_Click(sender, e)
                Case Keys.F3         ' Modifica Contatto.
                    btnModifica_Click(sender, e)
                Case Keys.F4         ' Esporta Contatti.
                    btnEsportaRubrica_Click(sender, e)
                Case Keys.F5         ' Importa Contatti.
                    btnImportaRubrica_Click(sender, e)
                Case Keys.F6         ' Chiudi e Annulla.
                    btnAnnulla_Click(sender, e)
            End Select
        End If
    End Sub
    ''' <summary>
    ''' Evento Load.
    ''' </summary>
    Private Sub frmRubrica_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.VALNOTRA

        AggiornaTestiRubrica()
        AggiornaRubrica()

        ' A positive Contatto left from an earlier use selects that row; it has to be below the
        ' row count just built, or the row indexer throws.
        If Contatto > 0 Then
            dgvRubrica.Rows(Contatto).Selected = True
        End If
    End Sub
    ''' <summary>
    ''' Aggiorna testi della maschera
    ''' </summary>
    Private Sub AggiornaTestiRubrica()
        ' Captions come from ResourcesLang by fixed index; the column order 0 to 8 used here must
        ' match the cells written in AggiornaRubrica and the CSV header.
        Me.Text = ResourcesLang(181)
        lblTitolo.Text = ResourcesLang(182)
        btnAddContatto.Text = ResourcesLang(189) & " [ F1 ]"
        btnDelContatto.Text = ResourcesLang(190) & " [ F2 ]"
        btnModifica.Text = ResourcesLang(191) & " [ F3 ]"
        btnEsportaRubrica.Text = ResourcesLang(187) & " [ F4 ]"
        btnImportaRubrica.Text = ResourcesLang(188) & " [ F5 ]"
        btnAnnulla.Text = ResourcesLang(41) & " [ F6 ]"
        dgvRubrica.Columns(0).HeaderText = ResourcesLang(183)
        dgvRubrica.Columns(1).HeaderText = ResourcesLang(192)
        dgvRubrica.Columns(2).HeaderText = ResourcesLang(193)
        dgvRubrica.Columns(3).HeaderText = ResourcesLang(202)
        dgvRubrica.Columns(4).HeaderText = ResourcesLang(194)
        dgvRubrica.Columns(5).HeaderText = "CAP"
        dgvRubrica.Columns(6).HeaderText = ResourcesLang(195)
        dgvRubrica.Columns(7).HeaderText = ResourcesLang(196)
        dgvRubrica.Columns(8).HeaderText = "Email"
    End Sub
    ''' <summary>
    ''' Cellclick in rubrica.
    ''' </summary>
    ''' <param name="sender">Objeto origine</param>
    ''' <param name="e">Parameter</param>
    Private Sub dgvRubrica_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvRubrica.CellClick
        ' Header clicks give RowIndex -1 and are ignored; only a click in column 0, the cell
        ' showing label text, opens the editor for that row, after which the grid is refreshed.
        If e.RowIndex < 0 Then Exit Sub
        If e.ColumnIndex = 0 Then
            Contatto = e.RowIndex
            frmContatto.ShowDialog()
            AggiornaRubrica()
        End If
    End Sub
    ''' <summary>
    ''' DoubleClick in rubrica sulla tabella Nome Cognome...
    ''' </summary>
    ''' <param name="sender">Oggetto Origine</param>
    ''' <param name="e">Parmetro</param>
    Private Sub dgvRubrica_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvRubrica.CellDoubleClick
        If e.RowIndex < 0 Then
            Exit Sub
        End If
        ' Double clicking a row closes the form with Contatto holding its index, which is how a
        ' contact is picked from the book.
        Contatto = e.RowIndex
        Me.Close()
    End Sub
    ''' <summary>
    ''' Aggiorna l'elenco dei contatti della rubrica.
    ''' </summary>
    Private Sub AggiornaRubrica()
        Dim row As DataGridViewRow

        Try
            ' The grid is rebuilt from scratch each time, so row i always holds contact i; an
            ' empty list leaves it with no rows.
            dgvRubrica.Rows.Clear()
            If RubricaClienti.Count = 0 Then
                Exit Sub
            End If
            ' All rows are added in one call and then filled by index from the list.
            dgvRubrica.Rows.Add(RubricaClienti.Count)

            For Each row In dgvRubrica.Rows
                ' Column 0 shows fixed label text rather than a contact field; the eight fields
                ' fill columns 1 to 8.
                dgvRubrica(0, row.Index).Value = ResourcesLang(183)
                dgvRubrica(1, row.Index).Value = RubricaClienti(row.Index).Nome
                dgvRubrica(2, row.Index).Value = RubricaClienti(row.Index).Cognome
                dgvRubrica(3, row.Index).Value = RubricaClienti(row.Index).CodiceFiscale
                dgvRubrica(4, row.Index).Value = RubricaClienti(row.Index).Indirizzo
                dgvRubrica(5, row.Index).Value = RubricaClienti(row.Index).CAP
                dgvRubrica(6, row.Index).Value = RubricaClienti(row.Index).Citta
                dgvRubrica(7, row.Index).Value = RubricaClienti(row.Index).Telefono
                dgvRubrica(8, row.Index).Value = RubricaClienti(row.Index).Email
            Next row

        Catch ex As Exception
            MessageBox.Show(ex.Message, ResourcesLang(4), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub
    ''' <summary>
    ''' Esporte in CSV.
    ''' </summary>
    ''' <param name="sender">Object origine</param>
    ''' <param name="e">Parametro</param>
    Private Sub btnEsportaRubrica_Click(sender As Object, e As EventArgs) Handles btnEsportaRubrica.Click
        Dim TmpStream As System.IO.Stream = Nothing

        Try
            Dim TmpDialog As New SaveFileDialog
            Dim RstDialog As Integer
            Dim Loop1 As Integer

            FileWriter = Nothing
            RstDialog = 0
            TmpDialog.Title = ResourcesLang(187)
            TmpDialog.InitialDirectory = My.Settings.DirectorySalva
            TmpDialog.Filter = ResourcesLang(181) & " (*.csv)|*.csv"
            TmpDialog.FilterIndex = 1
            TmpDialog.RestoreDirectory = False
            TmpDialog.OverwritePrompt = True
            RstDialog = TmpDialog.ShowDialog
            ' vbOK and DialogResult.OK both have the value 1, so this accepts the Save button;
            ' cancelling skips the whole export.
            If RstDialog = vbOK Then
                ' The folder of the chosen file is stored, and the next dialog opens in it.
                My.Settings.DirectorySalva = IO.Path.GetDirectoryName(TmpDialog.FileName)
                My.Settings.Save()
                ' The stream opened on the chosen file is wrapped by the StreamWriter, and the
                ' Finally block closes it whether or not writing succeeds.
                TmpStream = TmpDialog.OpenFile
                If Not TmpStream Is Nothing Then
                    FileWriter = New System.IO.StreamWriter(TmpStream)
                    ' Two lines come before the data, the book title and a column header; the
                    ' import skips lines with no comma and the first line with one, which passes
                    ' over both as long as the title has no comma.
                    FileWriter.WriteLine(ResourcesLang(181))
                    FileWriter.WriteLine(ResourcesLang(192) & "," & ResourcesLang(193) & "," & ResourcesLang(202) & "," & ResourcesLang(194) & "," & "CAP," & ResourcesLang(195) & "," & ResourcesLang(196) & "," & "Email")
                    ' A field holding a comma or a quote is written between quotes, with its
                    ' quotes doubled, so each contact stays exactly 8 comma-separated fields.
                    Dim Campo = Function(Testo As String) If(Testo.Contains(",") OrElse Testo.Contains(""""), """" & Testo.Replace("""", """""") & """", Testo)
                    ' One line per contact in list order. For example an Indirizzo of Via Roma, 1
                    ' is written as "Via Roma, 1", and a value A"B is written as "A""B".
                    For Loop1 = 0 To RubricaClienti.Count - 1
                        FileWriter.WriteLine(Campo(RubricaClienti(Loop1).Nome) & "," &
                                             Campo(RubricaClienti(Loop1).Cognome) & "," &
                                             Campo(RubricaClienti(Loop1).CodiceFiscale) & "," &
                                             Campo(RubricaClienti(Loop1).Indirizzo) & "," &
                                             Campo(RubricaClienti(Loop1).CAP) & "," &
                                             Campo(RubricaClienti(Loop1).Citta) & "," &
                                             Campo(RubricaClienti(Loop1).Telefono) & "," &
                                             Campo(RubricaClienti(Loop1).Email))
                    Next Loop1
                    FileWriter.Close()
                    FileWriter = Nothing
                    ' Shown only after every contact has been written and the writer closed.
                    MessageBox.Show(ResourcesLang(105), ResourcesLang(187), MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, ResourcesLang(4), MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            If Not TmpStream Is Nothing Then
                TmpStream.Close()
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Importa file CSV
    ''' </summary>
    ''' <param name="sender">Objeto origine</param>
    ''' <param name="e">Parametro</param>
    Private Sub btnImportaRubrica_Click(sender As Object, e As EventArgs) Handles btnImportaRubrica.Click
        Dim TmpStreamRead As System.IO.StreamReader = Nothing
        Dim TmpRowLetta As String
        Dim SaltaIntestazione As Boolean
        Dim VoceComp() As String

        SaltaIntestazione = True
        TmpRowLetta = String.Empty

        Try
            Dim OpenFile As New OpenFileDialog

            OpenFile.Title = ResourcesLang(188)
            OpenFile.InitialDirectory = My.Settings.DirectorySalva
            OpenFile.Filter = ResourcesLang(181) & " (*.csv)|*.csv"
            OpenFile.FilterIndex = 1
            OpenFile.RestoreDirectory = False

            ' Cancelling the dialog returns before the list or the settings are touched.
            If OpenFile.ShowDialog() <> DialogResult.OK Then Exit Sub

            My.Settings.DirectorySalva = IO.Path.GetDirectoryName(OpenFile.FileName)
            My.Settings.Save()

            ' The file is read as UTF-8.
            TmpStreamRead = New System.IO.StreamReader(OpenFile.FileName, System.Text.Encoding.UTF8)
            ' The book is replaced, not merged, so no utenza keeps a link to a contact of the old
            ' one. If reading fails partway, the list keeps only the rows read so far and
            ' SalvaRubrica is not reached.
            RubricaClienti.Clear()
            For Utenza As Integer = 0 To MAX_NUM_UTENZE - 1
                Cliente_Utenza(Utenza) = 0
            Next
            ' Lines with no comma, blank ones included, are skipped; the first line that has a
            ' comma is taken as the header and skipped too.
            Do While TmpStreamRead.EndOfStream <> True
                TmpRowLetta = TmpStreamRead.ReadLine
                If TmpRowLetta.Contains(",") = True Then
                    If SaltaIntestazione = True Then
                        SaltaIntestazione = False
                        Continue Do
                    End If
                    ' Nome,Cognome,Azienda,Indirizzo,CAP,Citta,Telefono,Email; a field between
                    ' quotes, as the export writes one holding a comma, is read whole.
                    VoceComp = (New FileIO.TextFieldParser(New IO.StringReader(TmpRowLetta)) With {.Delimiters = {","}, .HasFieldsEnclosedInQuotes = True, .TrimWhiteSpace = False}).ReadFields()
                    ' A line that gives other than 8 fields is silently dropped.
                    If VoceComp.Length = 8 Then
                        ' Each accepted line appends a new StrutturaContatto and fills it by
                        ' position, so the field order has to match the one the export writes.
                        RubricaClienti.Add(New StrutturaContatto)
                        RubricaClienti(RubricaClienti.Count - 1).Nome = VoceComp(0)
                        RubricaClienti(RubricaClienti.Count - 1).Cognome = VoceComp(1)
                        RubricaClienti(RubricaClienti.Count - 1).CodiceFiscale = VoceComp(2)
                        RubricaClienti(RubricaClienti.Count - 1).Indirizzo = VoceComp(3)
                        RubricaClienti(RubricaClienti.Count - 1).CAP = VoceComp(4)
                        RubricaClienti(RubricaClienti.Count - 1).Citta = VoceComp(5)
                        RubricaClienti(RubricaClienti.Count - 1).Telefono = VoceComp(6)
                        RubricaClienti(RubricaClienti.Count - 1).Email = VoceComp(7)
                    End If
                End If
            Loop
            ' The reader is closed before saving; only a read that reaches the end of the file
            ' gets to SalvaRubrica and the grid refresh.
            TmpStreamRead.Close()
            SalvaRubrica()
            AggiornaRubrica()
            MessageBox.Show(ResourcesLang(105), ResourcesLang(188), MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            MessageBox.Show(ex.Message, ResourcesLang(4), MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' With no Finally block here, the reader is closed on the error path too.
            If Not TmpStreamRead Is Nothing Then
                TmpStreamRead.Close()
            End If
        End Try
    End Sub
End Class
