Imports System.IO

''' <summary>The jobs that talk to the plant's device, over TCP to the device stand-in.</summary>
Public Class DeviceTests

    ''' <summary>
    ''' Runs the download job under a Dialogs that answers only the box whose text is
    ''' ResourcesLang(221): Yes when cancella is True, No otherwise. Every other box gets the
    ''' Dialogs default. The job runs inside PerformClick, and the timer answers its modal windows
    ''' while the click waits. So d is disposed only after the click returns, and it is handed back
    ''' so callers can read the Messages it recorded.
    ''' </summary>
    Private Shared Function Download(ByVal main As MDIMain, ByVal cancella As Boolean) As Dialogs
        Dim d As New Dialogs(Sub(f)
                                 If Dialogs.IsMessageBox(f) AndAlso Dialogs.MessageOf(f) = ResourcesLang(221) Then
                                     f.DialogResult = If(cancella, DialogResult.Yes, DialogResult.No)
                                 End If
                             End Sub)
        main.btnScarica.PerformClick()
        d.Dispose()
        Return d
    End Function

    <Fact>
    Public Sub DownloadWritesTheArchiveAndEraseEmptiesTheDevice()
        Using New DeviceStandIn()
            ' The archive is removed first, so every file checked below comes from this download
            ' alone.
            If Directory.Exists(ArchivePath()) Then Directory.Delete(ArchivePath(), True)
            Dim main As MDIMain = Start(0)
            Try
                Download(main, False)
                ' The first day's totals file must hold 24 lines, and its second line must read
                ' back as 1.25 through FloatingPoint_To_Double.
                Dim totals As String() = File.ReadAllLines(ArchivePath("Totals", "2026", "11_29.csv"))
                Assert.Equal(24, totals.Length)
                Assert.Equal(1.25, FloatingPoint_To_Double(totals(1)))
                ' The month file of utenza 000 gets one line for each day read, two here. Each
                ' line starts with the day and goes on with semicolon-separated fields, the first
                ' of which here is 100.5.
                Dim november As String() = File.ReadAllLines(ArchivePath("Utenza_000", "2026_11.csv"))
                Assert.Equal(2, november.Length)
                Assert.StartsWith("29 / 11 / 2026;", november(0))
                Assert.Equal(100.5, FloatingPoint_To_Double(november(0).Split(";"c)(1)))
                ' Utenza 003 has a single day in the next month's file, so one utenza's days are
                ' spread over files by month.
                Assert.Single(File.ReadAllLines(ArchivePath("Utenza_003", "2026_12.csv")))

                ' No kept the data memory: a second download reads the same days, then erases them.
                Directory.Delete(ArchivePath("Totals"), True)
                ' This time the box is answered Yes, so the days are read once more and then
                ' erased on the device. A day file of the next month shows the whole range was
                ' read again.
                Download(main, True)
                Assert.True(File.Exists(ArchivePath("Totals", "2026", "12_01.csv")))
                Directory.Delete(ArchivePath("Totals"), True)
                ' With the device erased, a download finds no day to write and does not even
                ' create the Totals folder.
                Download(main, False)
                Assert.False(Directory.Exists(ArchivePath("Totals")))
            Finally
                ' main is closed in Finally, so a failed assert does not leave the window open for
                ' the next test.
                main.Close()
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub ADownloadReadsOnAfterThreeRefusedRepliesInARow()
        Dim refused As Integer = 0
        ' refused counts only frames that contain 00q, because AndAlso skips the Interlocked
        ' increment for all other frames. The predicate is True for the first three such frames
        ' and False from the fourth on. Interlocked keeps the count right even if the predicate
        ' runs on a thread other than the test's.
        Using device As New DeviceStandIn(), link As New RefusingLink(device, Function(f) f.Contains("00q") AndAlso Threading.Interlocked.Increment(refused) <= 3)
            If Directory.Exists(ArchivePath()) Then Directory.Delete(ArchivePath(), True)
            Dim main As MDIMain = Start(0)
            Try
                ' The refused replies take the first day's header: the download goes on with the next day.
                Assert.Equal("Scarica Dati | Operazione completata", Download(main, False).Messages.Last())
                ' The first day leaves no file at all, while the second day is written normally.
                Assert.False(File.Exists(ArchivePath("Totals", "2026", "11_29.csv")))
                Assert.True(File.Exists(ArchivePath("Totals", "2026", "11_30.csv")))
            Finally
                main.Close()
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub AReadingTheDeviceRefusesIsReportedAndGivesFalse()
        Dim words As String = Nothing
        ' words is captured by the lambda, so each change to it below changes which frames are
        ' refused. A frame is refused when it starts with STX and 00d and its two characters from
        ' index 8 equal words. In hex, 10 is sixteen and 04 is four, the word counts named below.
        Using device As New DeviceStandIn(), link As New RefusingLink(device, Function(f) f.StartsWith(ChrW(2) & "00d") AndAlso f.Substring(8, 2) = words)
            Dim main As MDIMain = Start(0)
            ' These reads call the link directly, outside any job, so it is opened here and closed
            ' in Finally.
            InizializzaSerRem(String.Empty)
            ' This Dialogs sets no answer, so each error box closes with the default result and
            ' its text is kept in Messages.
            Dim d As New Dialogs(Sub(f) Return)
            Dim results As New List(Of Boolean)
            Try
                ' The sixteen words of credits, energies and costs, then the four of the powers.
                words = "10"
                results.AddRange({Read_Costs(0), Read_Credit(0), Read_All(0)})
                words = "04"
                results.AddRange({Read_All(0), Read_All_VarExt(0)})
            Finally
                d.Dispose()
                ChiudiSerRem()
                main.Close()
            End Try
            ' All five reads must give False, yet only four boxes appear, each ending with the
            ' communication error. The asserts run after Finally, so the link and the window are
            ' closed even when a read throws.
            Assert.Equal({False, False, False, False, False}, results)
            Assert.Equal(4, d.Messages.Count)
            Assert.All(d.Messages, Sub(m) Assert.EndsWith("Errore di comunicazione [D]", m))
        End Using
    End Sub

    <Fact>
    Public Sub CostsAndCreditAreReadSentAndSummed()
        ' seen collects, in order, what the costs and credit window shows after each step, to be
        ' checked at the end in one assert.
        Dim seen As New List(Of String)
        Using New DeviceStandIn()
            Dim main As MDIMain = Start(0)
            Try
                Using New Dialogs(Sub(f)
                                      If TypeOf f Is frmCostiCredito Then
                                          Dim c As frmCostiCredito = CType(f, frmCostiCredito)
                                          ' The first entry pairs utenza 0's credit with its read
                                          ' first-band cost: 25,5 and 0,25.
                                          seen.Add(c.lblValCreditoAttuale.Text & " " & c.txtFascia1Letta.Text)
                                          c.txtFascia1.Text = "0,3"
                                          c.btnInviaCosti.PerformClick()
                                          ' After sending 0,3, the read-back field shows the sent
                                          ' value.
                                          seen.Add(c.txtFascia1Letta.Text)
                                          ' Text that is no number, as a paste can bring, becomes 0.
                                          c.txtCreditoAcq.Text = "dieci"
                                          seen.Add(c.txtCreditoAcq.Text)
                                          c.txtCreditoAcq.Text = "10"
                                          ' A purchase of 10 on a credit of 25,5 gives 35,5, so
                                          ' the amount is added to the credit, not written over
                                          ' it.
                                          c.btnInviaCredito.PerformClick()
                                          seen.Add(c.lblValCreditoAttuale.Text)
                                          ' Choosing the second utenza shows that utenza's own
                                          ' credit, 12.
                                          c.cmbUtenza.SelectedIndex = 1
                                          seen.Add(c.lblValCreditoAttuale.Text)
                                          c.btnRiepilogoCrediti.PerformClick()
                                          c.Close()
                                      ElseIf TypeOf f Is frmRiepilogoCrediti Then
                                          Dim r As frmRiepilogoCrediti = CType(f, frmRiepilogoCrediti)
                                          ' Column 1 of the summary's first four rows holds each
                                          ' utenza's credit. The first two match the values seen
                                          ' above, 35,5 and 12.
                                          seen.Add(String.Join(" ", Enumerable.Range(0, 4).Select(Function(i) r.dgvCrediti.Item(1, i).Value.ToString())))
                                          r.Close()
                                      End If
                                  End Sub)
                    main.btnCostiCredito.PerformClick()
                End Using
                Assert.Equal({"25,5 0,25", "0,3", "0", "35,5", "12", "35,5 12 40,75 5,1"}, seen)
            Finally
                main.Close()
                ' Choosing an utenza changes the shared Id_Utenza, so it is reset for later tests.
                Id_Utenza = 0
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub CustomerReadsCreditPowerAndEnergyOfItsUtenza()
        Dim seen As String = Nothing
        Using New DeviceStandIn()
            Dim main As MDIMain = Start(2)
            Try
                Using New Dialogs(Sub(f)
                                      If TypeOf f Is frmClienteUtenza Then
                                          Dim c As frmClienteUtenza = CType(f, frmClienteUtenza)
                                          ' After the reading a customer still cannot choose another utenza or customer.
                                          seen = c.lblValCredit.Text & " | " & c.lblValPower.Text & " | " & c.lblValEnergy.Text & " | " & c.cmbUtenza.Enabled & " " & c.cmbCliente.Enabled
                                          c.btnOK.PerformClick()
                                      End If
                                  End Sub)
                    main.btnClienteUtenza.PerformClick()
                End Using
                ' The window shows credit, power and energy with their units and comma decimals,
                ' and both combo boxes stay disabled.
                Assert.Equal("12 Euro | 850 W | 210,25 kWh | False False", seen)
            Finally
                main.Close()
                ' Admin_User and Id_Utenza are put back to 0, so tests after this one start from
                ' the same shared values.
                Admin_User = 0
                Id_Utenza = 0
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub TheCustomerDialogReadsAnUtenzaOfAMeterWithTwo()
        ' The plant is saved with two meters of one kind and none of the other before Start.
        ' Finally saves the earlier counts back.
        Settings.Impianto_NumCEMC02 = 2
        Settings.Impianto_NumCEMC04 = 0
        Settings.Save()
        Dim seen As String = Nothing, read As String = Nothing
        Using New DeviceStandIn()
            Dim main As MDIMain = Start(0)
            Try
                ' Utenza n.004 is the second utenza of the second meter.
                main.TreeViewImpianto.SelectedNode = main.TreeViewImpianto.Nodes(1).Nodes(1)
                Dim d As New Dialogs(Sub(f)
                                         Dim c As frmClienteUtenza = TryCast(f, frmClienteUtenza)
                                         If c Is Nothing Then Return
                                         seen = c.lblValCredit.Text
                                         ' The expected text is built from the model's own credit
                                         ' for that utenza, taken while the window is open. So the
                                         ' test checks that the window shows what was read for the
                                         ' selected node, not a fixed value.
                                         read = ElencoContatori(1).ElencoUtenze(1).Credito & " Euro"
                                         c.btnOK.PerformClick()
                                     End Sub)
                ' OnDoubleClick is protected, so it is invoked by reflection to raise the tree's
                ' DoubleClick with the node chosen above selected.
                GetType(Control).GetMethod("OnDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(main.TreeViewImpianto, {EventArgs.Empty})
                d.Dispose()
                ' No box may appear, so reading that utenza raised no error.
                Assert.Empty(d.Messages)
                Assert.Equal(read, seen)
            Finally
                main.Close()
                Id_Utenza = 0
                Settings.Impianto_NumCEMC02 = 0
                Settings.Impianto_NumCEMC04 = 1
                Settings.Save()
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub MaintenanceReadsEachUtenzaAtItsOwnAddressAfterARefusedOne()
        ' Two meters of this kind are saved before Start, so maintenance reads the utenze of both.
        Settings.Impianto_NumCEMC04 = 2
        Settings.Save()
        Dim seen As String = Nothing
        ' Only frames starting with STX, 00d and 03E8 are refused. 03E8 in hex is 1000, four below
        ' the 1004 at which the second meter starts.
        Using device As New DeviceStandIn(), link As New RefusingLink(device, Function(f) f.StartsWith(ChrW(2) & "00d03E8"))
            Dim main As MDIMain = Start(0)
            Try
                ' The first meter's reading ends at its refused first utenza; the second meter's start at 1004.
                Using New Dialogs(Sub(f)
                                      Dim m As frmManutenzione = TryCast(f, frmManutenzione)
                                      If m Is Nothing Then Return
                                      seen = m.lblNextMan.Text
                                      m.Close()
                                  End Sub)
                    ' The default instance is shown modally; the Dialogs timer reads its label and
                    ' closes it.
                    Forms.frmManutenzione.ShowDialog()
                End Using
                ' The label names utenza 004, so the second meter was read at its own address even
                ' after the first meter's reading stopped.
                Assert.EndsWith("[Utenza n.004]", seen)
            Finally
                main.Close()
                Settings.Impianto_NumCEMC04 = 1
                Settings.Save()
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub DownloadReplacesADayReadAgainAndInsertsANewDayInDateOrder()
        Using New DeviceStandIn()
            Dim main As MDIMain = Start(0)
            Try
                ' A month file is written by hand with one day the device lacks and one day it
                ' holds, filled with letters and old.
                Directory.CreateDirectory(ArchivePath("Utenza_001"))
                File.WriteAllLines(ArchivePath("Utenza_001", "2026_11.csv"), {"28 / 11 / 2026;A;B;C;D;", "30 / 11 / 2026;old;old;old;old;"})
                Download(main, False)
                Dim lines As String() = File.ReadAllLines(ArchivePath("Utenza_001", "2026_11.csv"))
                ' The result has three lines. The hand-written day is kept as it was, the new day
                ' goes between the two, and the day read again now carries the device's value, 52.
                Assert.Equal(3, lines.Length)
                Assert.Equal("28 / 11 / 2026;A;B;C;D;", lines(0))
                Assert.StartsWith("29 / 11 / 2026;", lines(1))
                Assert.StartsWith("30 / 11 / 2026;", lines(2))
                Assert.Equal(52.0, FloatingPoint_To_Double(lines(2).Split(";"c)(1)))
            Finally
                main.Close()
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub DoublesTravelLowWordFirstAndARefusedFrameIsAnError()
        Using New DeviceStandIn()
            InizializzaSerRem(String.Empty)
            Try
                ' The result is the IEEE 754 double in hex: 1.5 has sign 0, exponent 1023 (3FF)
                ' and fraction .5, which gives 8 followed by zeros.
                Assert.Equal("3FF8000000000000", Double_To_FloatingPoint(1.5))
                Assert.Equal("C0060000", Single_To_FloatingPoint(-2.09375F))
                ' -2.75 encodes as C006000000000000. Convert.ToInt64 with base 16 turns that into
                ' the Int64 that is written over four words starting at 2000.
                Assert.Equal("Write OK", WriteAddress("2000", "DOUBLE_WIDE", Convert.ToInt64(Double_To_FloatingPoint(-2.75), 16)))
                ' The low word comes first: address 2000 holds the lowest 16 bits, 0000, and 2003
                ' the highest, C006. Reading all four words back gives -2.75 again.
                Assert.Equal("0000", ReadAddress("2000", "WORD_WIDE"))
                Assert.Equal("C006", ReadAddress("2003", "WORD_WIDE"))
                Assert.Equal(-2.75, FloatingPoint_To_Double(ReadAddress("2000", "DOUBLE_WIDE")))
                ' An address past four hex digits makes a frame the device refuses.
                Assert.Equal("Read Error", ReadAddress("70000", "WORD_WIDE"))
                ' A refused read returns the text Read Error and sets FlgErrorDebug.
                Assert.True(FlgErrorDebug)
                Assert.Equal("Write Error", WriteAddress("70000", "WORD_WIDE", 1))
            Finally
                ' The link was opened outside any job, so it is closed here.
                ChiudiSerRem()
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub WithoutADeviceEachJobReportsTheErrorAndTheProgramGoesOn()
        ' The device is disposed before Start, so nothing answers at its port and every job meets
        ' a failed link.
        Dim device As New DeviceStandIn()
        device.Dispose()
        ' Ser_Rem is saved as False before Start and saved as True again in Finally.
        Settings.Ser_Rem = False
        Settings.Save()
        Dim main As MDIMain = Start(0)
        Try
            Dim d As New Dialogs(Sub(f) Return)
            main.btnCostiCredito.PerformClick()
            main.btnScarica.PerformClick()
            d.Dispose()
            ' The two jobs give three boxes, with the first and third being errors. The window is
            ' still visible afterwards, so no error ends the program.
            Assert.Equal(3, d.Messages.Count)
            Assert.StartsWith("Errore | ", d.Messages(0))
            Assert.StartsWith("Errore | ", d.Messages(2))
            Assert.True(main.Visible)
        Finally
            main.Close()
            Settings.Ser_Rem = True
            Settings.Save()
        End Try
    End Sub

    <Fact>
    Public Sub TheCustomerDialogKeepsLinkAndPathsOnOkAndRestoresThemOnAnnulla()
        Using New DeviceStandIn()
            Dim main As MDIMain = Start(0)
            ' week is kept so FTPWeek_Utenza(0) can be put back in Finally, since the confirmed
            ' pass changes it.
            Dim week As String = FTPWeek_Utenza(0)
            Try
                ' The address book is left with one contact, and the confirmed pass below links
                ' index 1 of the customer combo to utenza 0.
                RubricaClienti.Clear()
                RubricaClienti.Add(New StrutturaContatto With {.Nome = "Mario", .Cognome = "Rossi"})
                Dim confirm As Boolean = False
                Using New Dialogs(Sub(f)
                                      Dim c As frmClienteUtenza = TryCast(f, frmClienteUtenza)
                                      If c Is Nothing Then Return
                                      c.cmbCliente.SelectedIndex = 1
                                      c.txtPathFileWeek.Text = "/web/nuovo"
                                      ' confirm is read each time the window opens, so the same
                                      ' handler cancels on the first double click and confirms on
                                      ' the second.
                                      If confirm Then c.btnOK.PerformClick() Else c.btnAnnulla.PerformClick()
                                  End Sub)
                    Dim doubleClick As Reflection.MethodInfo = GetType(Control).GetMethod("OnDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                    doubleClick.Invoke(main.TreeViewImpianto, {EventArgs.Empty})
                    ' After Annulla, neither the customer link nor the path has changed.
                    Assert.Equal(0, Cliente_Utenza(0))
                    Assert.Equal(week, FTPWeek_Utenza(0))
                    confirm = True
                    doubleClick.Invoke(main.TreeViewImpianto, {EventArgs.Empty})
                End Using
                ' Confirming writes both values to Rubrica.csv in the work directory and renames
                ' the tree node after the contact.
                Assert.Contains("ClienteUtenza_000=1", File.ReadAllLines(Path.Combine(WorkDirectory, "Rubrica.csv")))
                Assert.Contains("FTPWeekUtenza_000=/web/nuovo", File.ReadAllLines(Path.Combine(WorkDirectory, "Rubrica.csv")))
                Assert.StartsWith("Utenza n.001 : Rossi Mario", main.TreeViewImpianto.Nodes(0).Nodes(0).Text)
            Finally
                main.Close()
                Cliente_Utenza(0) = 0
                FTPWeek_Utenza(0) = week
                ' SalvaRubrica writes the restored values back, so the file matches the state
                ' before the test.
                SalvaRubrica()
            End Try
        End Using
    End Sub

End Class
