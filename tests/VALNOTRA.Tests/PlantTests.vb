Imports System.IO

''' <summary>Plant configuration, tree, address book, options, languages, plant info and about.</summary>
Public Class PlantTests

    ''' <summary>
    ''' Puts the stored plant back to one CEMC04 meter and no CEMC02 or CEMU01 meters, the plant the
    ''' other tests start from, and saves it.
    ''' </summary>
    Private Shared Sub DefaultPlant()
        Settings.Impianto_NumCEMC02 = 0
        Settings.Impianto_NumCEMC04 = 1
        Settings.Impianto_NumCEMU01 = 0
        Settings.Save()
    End Sub

    <Fact>
    Public Sub ConfiguratorSavesAValidPlantAndTheTreeShowsIt()
        Dim main As MDIMain = Start(0)
        Try
            Using New Dialogs(Sub(f)
                                  Dim c As frmConfiguratoreImpianto = TryCast(f, frmConfiguratoreImpianto)
                                  If c Is Nothing Then Return
                                  ' With the CEMC04 already configured, one CEMC02 and one CEMU01
                                  ' make three meters whose utenze add up to 2, 4 and 1, seven in
                                  ' all; they are numbered from 000, so the last archive folder is
                                  ' Utenza_006.
                                  c.cmbNumCEMC02.SelectedIndex = 1
                                  c.cmbNumCEMU01.SelectedIndex = 1
                                  c.txtNomeImpianto.Text = "Condominio"
                                  c.btnOK.PerformClick()
                              End Sub)
                main.btnConfigImpianto.PerformClick()
            End Using
            ' The tree has one root node per meter and one child per utenza, with the CEMU01 meter
            ' third.
            Assert.Equal(3, main.TreeViewImpianto.Nodes.Count)
            Assert.Equal({2, 4, 1}, main.TreeViewImpianto.Nodes.Cast(Of TreeNode).Select(Function(n) n.Nodes.Count))
            Assert.StartsWith("Contatore CEMU01", main.TreeViewImpianto.Nodes(2).Text)
            Assert.True(Directory.Exists(ArchivePath("Utenza_006")))
            ' Reload reads back the saved values, showing that OK stored the name and the CEMC02
            ' count.
            Settings.Reload()
            Assert.Equal("Condominio", Settings.Impianto_Nome)
            Assert.Equal(1, Settings.Impianto_NumCEMC02)
        Finally
            main.Close()
            DefaultPlant()
        End Try
    End Sub

    <Fact>
    Public Sub ConfiguratorRefusesNoUtenzeAndMoreThan400()
        Dim main As MDIMain = Start(0)
        Try
            Dim stillOpen As New List(Of Boolean)
            Dim d As New Dialogs(Sub(f)
                                     Dim c As frmConfiguratoreImpianto = TryCast(f, frmConfiguratoreImpianto)
                                     If c Is Nothing Then Return
                                     ' Index 0 with no other meters gives a plant without utenze,
                                     ' the first refusal.
                                     c.cmbNumCEMC04.SelectedIndex = 0
                                     c.btnOK.PerformClick()
                                     ' Visible is read right after each OK: the window is expected
                                     ' to stay open after both refusals.
                                     stillOpen.Add(c.Visible)
                                     c.cmbNumCEMC04.SelectedIndex = 1
                                     ' Index 397 plus the CEMC04's 4 utenze gives 401, one over
                                     ' the limit of 400, since each CEMU01 meter adds a single
                                     ' utenza, as the tree test shows.
                                     c.cmbNumCEMU01.SelectedIndex = 397
                                     c.btnOK.PerformClick()
                                     stillOpen.Add(c.Visible)
                                     c.btnAnnulla.PerformClick()
                                 End Sub)
            main.btnConfigImpianto.PerformClick()
            ' The Dialogs object is disposed after the configurator has been cancelled, and only
            ' then are its Messages compared.
            d.Dispose()
            Assert.Equal({True, True}, stillOpen)
            Assert.Equal({"Configuratore Impianto : Errore | L'impianto deve avere almeno un'utenza",
                          "Configuratore Impianto : Errore | Il numero di utenze non può superare 400 !"}, d.Messages)
            ' Cancel leaves the stored counts as they were before the window opened.
            Assert.Equal(1, Settings.Impianto_NumCEMC04)
            Assert.Equal(0, Settings.Impianto_NumCEMU01)
        Finally
            main.Close()
        End Try
    End Sub

    <Fact>
    Public Sub ClickingAnUtenzaSelectsItAndAMeterDoesNot()
        Dim main As MDIMain = Start(0)
        Try
            ' The third child of the first meter is utenza index 2; the label numbers utenze from
            ' 1, so it reads n.003.
            main.TreeViewImpianto.SelectedNode = main.TreeViewImpianto.Nodes(0).Nodes(2)
            Assert.Equal(2, Id_Utenza)
            Assert.StartsWith("Gestione Dati Utenza n.003", main.lblGestioneDati.Text)
            ' Selecting a meter node keeps the last utenza selected.
            main.TreeViewImpianto.SelectedNode = main.TreeViewImpianto.Nodes(0)
            Assert.Equal(2, Id_Utenza)
        Finally
            main.Close()
            Id_Utenza = 0
        End Try
    End Sub

    <Fact>
    Public Sub AddressBookAddsEditsDeletesExportsAndImports()
        Dim main As MDIMain = Start(0)
        Dim export As String = Path.Combine(Application.StartupPath, "export.csv")
        Dim import As String = Path.Combine(Application.StartupPath, "import.csv")
        ' The export file is deleted first, so the asserts read only what this run exports.
        File.Delete(export)
        ' The import file has a title line, a header, one full row whose address holds a comma
        ' inside quotes, and a short row; only Anna comes out of the import, so the short row is
        ' dropped.
        File.WriteAllLines(import, {"Rubrica", "Nome,Cognome,CF,Indirizzo,CAP,Citta,Telefono,Email",
                                    "Anna,Bianchi,BNCNNA,""Via Po, 1"",10100,Torino,011,anna@example.com", "Riga,corta"})
        ' Each frmContatto opened by Add takes the next contact from the queue; once the queue is
        ' empty, the edit form only gets its city changed to Milano.
        Dim contacts As New Queue(Of String())({New String() {"Mario", "Rossi", "RSSMRA", "Via Roma 1", "00100", "Roma", "06", "mario@example.com"},
                                                New String() {"Luigi", "Verdi", "VRDLGU", "Via Po, 2", "10100", "Torino", "011", "luigi@example.com"}})
        Dim seen As New List(Of String)
        Try
            ' The book is emptied and utenza 1 unlinked, so counts and links start from known
            ' values.
            RubricaClienti.Clear()
            Cliente_Utenza(1) = 0
            Using New Dialogs(Sub(f)
                                  If TypeOf f Is frmRubrica Then
                                      Dim r As frmRubrica = CType(f, frmRubrica)
                                      r.btnAddContatto.PerformClick()
                                      r.btnAddContatto.PerformClick()
                                      ' Row 0, column 1 selects the first contact, Mario, for the
                                      ' edit and, later, for the delete.
                                      r.dgvRubrica.CurrentCell = r.dgvRubrica(1, 0)
                                      r.btnModifica.PerformClick()
                                      seen.Add(String.Join(" ", RubricaClienti.Select(Function(c) c.Nome & "/" & c.Citta)))
                                      ' Utenza 1 is linked to 2 before the first contact is
                                      ' deleted; the expected "1 Luigi 0" shows the link reads 0
                                      ' afterwards.
                                      Cliente_Utenza(1) = 2
                                      r.dgvRubrica.CurrentCell = r.dgvRubrica(1, 0)
                                      r.btnDelContatto.PerformClick()
                                      seen.Add(RubricaClienti.Count & " " & RubricaClienti(0).Nome & " " & Cliente_Utenza(1))
                                      ' An import replaces the book, so no utenza keeps a link to a contact of the old one.
                                      Cliente_Utenza(1) = 1
                                      ' Export and import each open a file dialog, answered by the
                                      ' last branch of the handler.
                                      r.btnEsportaRubrica.PerformClick()
                                      r.btnImportaRubrica.PerformClick()
                                      seen.Add(String.Join(" ", RubricaClienti.Select(Function(c) c.Nome)) & " " & Cliente_Utenza(1))
                                      r.btnAnnulla.PerformClick()
                                  ElseIf TypeOf f Is frmContatto Then
                                      Dim c As frmContatto = CType(f, frmContatto)
                                      If contacts.Count > 0 Then
                                          Dim v As String() = contacts.Dequeue()
                                          c.txtCliente.Text = v(0) : c.txtCognome.Text = v(1) : c.txtCodiceFiscale.Text = v(2) : c.txtIndirizzo.Text = v(3)
                                          c.txtCAP.Text = v(4) : c.txtCitta.Text = v(5) : c.txtTelefono.Text = v(6) : c.txtEmail.Text = v(7)
                                      Else
                                          c.txtCitta.Text = "Milano"
                                      End If
                                      c.btnOK.PerformClick()
                                  ElseIf Not Dialogs.IsMessageBox(f) Then
                                      ' Any other form that is not a message box is taken to be a
                                      ' file dialog: the one titled ResourcesLang(187) gets the
                                      ' export path, and the rest get the import path.
                                      Dialogs.ChooseFile(f, If(f.Text = ResourcesLang(187), export, import))
                                  End If
                              End Sub)
                main.btnRubricaClienti.PerformClick()
            End Using
            Assert.Equal({"Mario/Milano Luigi/Torino", "1 Luigi 0", "Anna 0"}, seen)
            ' The export writes its own title and a header with Codice Fiscale and Città, and it
            ' quotes the address because it contains a comma.
            Assert.Equal({"Rubrica Clienti", "Nome,Cognome,Codice Fiscale,Indirizzo,CAP,Città,Telefono,Email",
                          "Luigi,Verdi,VRDLGU,""Via Po, 2"",10100,Torino,011,luigi@example.com"}, File.ReadAllLines(export))
            ' CaricaRubrica reloads the saved book, so the imported contact must have been stored,
            ' with the comma inside its address kept.
            CaricaRubrica()
            Assert.Equal("Bianchi", RubricaClienti.Single().Cognome)
            Assert.Equal("Via Po, 1", RubricaClienti.Single().Indirizzo)
        Finally
            main.Close()
        End Try
    End Sub

    <Fact>
    Public Sub EachEmptyContactFieldWarnsAndSavesNothing()
        Dim main As MDIMain = Start(0)
        Try
            RubricaClienti.Clear()
            Contatto = -1
            ' The handler ignores every form; the test only reads the Messages gathered meanwhile.
            Dim d As New Dialogs(Sub(f) Return)
            ' Round n leaves only box n empty and fills the other seven with x, so each of the
            ' eight fields is checked on its own.
            For empty As Integer = 0 To 7
                Using c As New frmContatto()
                    c.Show()
                    Dim boxes As TextBox() = {c.txtCliente, c.txtCognome, c.txtCodiceFiscale, c.txtIndirizzo, c.txtCAP, c.txtCitta, c.txtTelefono, c.txtEmail}
                    For i As Integer = 0 To 7
                        boxes(i).Text = If(i = empty, String.Empty, "x")
                    Next
                    c.btnOK.PerformClick()
                    ' DoEvents runs the window messages still pending after OK before the form is
                    ' disposed.
                    Application.DoEvents()
                End Using
            Next
            d.Dispose()
            Assert.Empty(RubricaClienti)
            ' Each message is cut after the 16-character text "Dato mancante : ", leaving the
            ' field name; the names must come in box order, one warning per round.
            Assert.Equal({"Nome", "Cognome", "Codice Fiscale", "Indirizzo", "CAP", "Città", "Telefono", "Email"},
                         d.Messages.Select(Function(m) m.Substring(m.IndexOf("Dato mancante : ") + 16)))
        Finally
            main.Close()
        End Try
    End Sub

    <Fact>
    Public Sub TheAddressBookFileKeepsContactsCustomerLinksAndFtpPaths()
        ' WorkDirectory is pointed at the program folder before the book is saved and read back.
        WorkDirectory = Application.StartupPath
        ' The current FTP paths of utenze 3 and 399 are kept so the end of the test can put them
        ' back.
        Dim week As String = FTPWeek_Utenza(3), month As String = FTPMonth_Utenza(399)
        ' An email that contains = and a contact with only a name and a city check that such
        ' values survive the file.
        RubricaClienti = New List(Of StrutturaContatto) From {
            New StrutturaContatto With {.Nome = "Anna", .Cognome = "Bianchi", .Email = "a=b@example.com"},
            New StrutturaContatto With {.Nome = "Luigi", .Citta = "Torino"}}
        Cliente_Utenza(3) = 2
        FTPWeek_Utenza(3) = "/web/w3"
        FTPMonth_Utenza(399) = "/web/m399"
        SalvaRubrica()
        RubricaClienti.Clear()
        ' Links and FTP paths are cleared in memory, so the asserts pass only if CaricaRubrica
        ' restores them from the file along with the contacts.
        Cliente_Utenza(3) = 0
        FTPWeek_Utenza(3) = Nothing
        FTPMonth_Utenza(399) = Nothing
        CaricaRubrica()
        Assert.Equal({"Anna", "Luigi"}, RubricaClienti.Select(Function(c) c.Nome))
        Assert.Equal("a=b@example.com", RubricaClienti(0).Email)
        Assert.Equal("Torino", RubricaClienti(1).Citta)
        Assert.Equal(2, Cliente_Utenza(3))
        Assert.Equal("/web/w3", FTPWeek_Utenza(3))
        Assert.Equal("/web/m399", FTPMonth_Utenza(399))
        ' The link and the FTP paths are put back and saved again.
        Cliente_Utenza(3) = 0
        FTPWeek_Utenza(3) = week
        FTPMonth_Utenza(399) = month
        SalvaRubrica()
    End Sub

End Class
