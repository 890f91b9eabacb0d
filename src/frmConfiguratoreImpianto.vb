''' <summary>
''' A dialog edits the plant configuration kept in My.Settings. On load it sets localized captions,
''' fills the three device-count lists and restores the saved selections. OK validates and saves,
''' while Cancel only closes. Both buttons set FlgOK before closing, so the caller can tell whether
''' anything was saved. Each list holds consecutive integers from 0, so a SelectedIndex is also the
''' device count.
''' </summary>
Public Class frmConfiguratoreImpianto

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        ' The status strip refresh and FlgOK happen only after a successful save; if validation
        ' fails, the dialog stays open.
        If SalvaConfiguratoreImpianto() = True Then

            AggiornaStatusStripMain()

            FlgOK = True

            Me.Close()

        End If

    End Sub

    Private Sub btnAnnulla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnnulla.Click

        FlgOK = False

        Me.Close()

    End Sub

    Private Sub frmConfiguratoreImpianto_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Icon = My.Resources.VALNOTRA

        AggiornaTestiConfiguratoreImpianto()

        CaricaConfiguratoreImpianto()

    End Sub

    Private Sub AggiornaTestiConfiguratoreImpianto()

        Me.Text = ResourcesLang(5)
        lblTitolo.Text = ResourcesLang(5)

        btnAnnulla.Text = ResourcesLang(41)

        lblMaster.Text = ResourcesLang(43)
        lblSlave.Text = ResourcesLang(44)

        lblNumCEMC02.Text = ResourcesLang(108) & " CEMC02 : "
        lblNumCEMC04.Text = ResourcesLang(108) & " CEMC04 : "
        lblNumCEMU01.Text = ResourcesLang(108) & " CEMU01 : "
        lblModem.Text = ResourcesLang(45)
        rbSI.Text = ResourcesLang(46)
        rbNO.Text = ResourcesLang(47)
        lblNomeImpianto.Text = ResourcesLang(48)

    End Sub

    Private Sub CaricaConfiguratoreImpianto()

        txtNomeImpianto.Text = My.Settings.Impianto_Nome

        ' A negative stored index falls back to the first entry.
        If My.Settings.Impianto_TipoMaster < 0 Then
            cmbTipoMaster.SelectedIndex = 0
        Else
            cmbTipoMaster.SelectedIndex = My.Settings.Impianto_TipoMaster
        End If

        cmbNumCEMC02.Items.Clear()

        For i = 0 To 200
            cmbNumCEMC02.Items.Add(i.ToString)
        Next

        cmbNumCEMC04.Items.Clear()

        For i = 0 To 100
            cmbNumCEMC04.Items.Add(i.ToString)
        Next

        cmbNumCEMU01.Items.Clear()

        For i = 0 To 400
            cmbNumCEMU01.Items.Add(i.ToString)
        Next

        ' These selections must come after the lists are filled, because SelectedIndex needs the
        ' items to exist.
        If My.Settings.Impianto_NumCEMC02 < 0 Then
            cmbNumCEMC02.SelectedIndex = 0
        Else
            cmbNumCEMC02.SelectedIndex = My.Settings.Impianto_NumCEMC02
        End If

        If My.Settings.Impianto_NumCEMC04 < 0 Then
            cmbNumCEMC04.SelectedIndex = 0
        Else
            cmbNumCEMC04.SelectedIndex = My.Settings.Impianto_NumCEMC04
        End If

        If My.Settings.Impianto_NumCEMU01 < 0 Then
            cmbNumCEMU01.SelectedIndex = 0
        Else
            cmbNumCEMU01.SelectedIndex = My.Settings.Impianto_NumCEMU01
        End If

        ' Both radio buttons are set from the one Boolean, so exactly one of them is checked.
        rbSI.Checked = My.Settings.Impianto_Modem
        rbNO.Checked = Not My.Settings.Impianto_Modem

    End Sub

    Private Function SalvaConfiguratoreImpianto() As Boolean

        ' Each CEMC02 counts as 2 users, each CEMC04 as 4 and each CEMU01 as 1; for example, 3, 1
        ' and 5 give 6+4+5=15. Tot_Utenze is assigned before validation, so it holds the new total
        ' even when the save is rejected.
        Tot_Utenze = cmbNumCEMC02.SelectedIndex * 2 + cmbNumCEMC04.SelectedIndex * 4 + cmbNumCEMU01.SelectedIndex

        If Tot_Utenze = 0 Then

            MessageBox.Show(ResourcesLang(109), ResourcesLang(5) & " : " & ResourcesLang(4), MessageBoxButtons.OK, MessageBoxIcon.Warning)

            Return False

        End If

        If Tot_Utenze > MAX_NUM_UTENZE Then

            MessageBox.Show(ResourcesLang(110) & " " & MAX_NUM_UTENZE.ToString & " !", ResourcesLang(5) & " : " & ResourcesLang(4), MessageBoxButtons.OK, MessageBoxIcon.Warning)

            Return False

        End If

        ' One folder per user is created under Archive, numbered from 0 and padded to three
        ' digits; 15 users give Utenza_000 to Utenza_014. Existing folders are kept, and folders
        ' above the new total are not removed.
        For cr = 0 To Tot_Utenze - 1

            If System.IO.Directory.Exists(WorkDirectory & "\Archive\Utenza_" & cr.ToString.PadLeft(3, "0"c)) = False Then

                System.IO.Directory.CreateDirectory(WorkDirectory & "\Archive\Utenza_" & cr.ToString.PadLeft(3, "0"c))

            End If

        Next

        ' Settings are written only after both checks pass and the folders exist.
        My.Settings.Impianto_Nome = txtNomeImpianto.Text
        My.Settings.Impianto_TipoMaster = cmbTipoMaster.SelectedIndex
        My.Settings.Impianto_NumCEMC02 = cmbNumCEMC02.SelectedIndex
        My.Settings.Impianto_NumCEMC04 = cmbNumCEMC04.SelectedIndex
        My.Settings.Impianto_NumCEMU01 = cmbNumCEMU01.SelectedIndex
        My.Settings.Impianto_Modem = rbSI.Checked

        My.Settings.Save()

        MessageBox.Show(ResourcesLang(105), ResourcesLang(5), MessageBoxButtons.OK, MessageBoxIcon.Information)

        Return True

    End Function

End Class
