''' <summary>
''' The login: the administrator (Admin_User 0) or one utenza of the plant (Admin_User n, shown as
''' utenza n). The project keeps no password, so this stand-in for the sign-in asks and checks none.
''' OK sets FlgOK; Annulla leaves it False and the splash then ends the program.
''' </summary>
Public Class frmPassword

    Private Sub frmPassword_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.Icon = My.Resources.VALNOTRA

        Me.Text = ResourcesLang(241)
        lblTitolo.Text = ResourcesLang(241)
        lblProfilo.Text = ResourcesLang(242) & " : "
        btnAnnulla.Text = ResourcesLang(41)

        ' The same count MDIMain.InizializzazioneCntUtenze makes from the settings.
        Dim Utenze As Integer = My.Settings.Impianto_NumCEMC02 * 2 + My.Settings.Impianto_NumCEMC04 * 4 + My.Settings.Impianto_NumCEMU01
        cmbProfilo.Items.Clear()
        cmbProfilo.Items.Add(ResourcesLang(243))
        For n As Integer = 1 To Utenze
            cmbProfilo.Items.Add(ResourcesLang(112) & " n." & n.ToString.PadLeft(3, "0"c))
        Next
        cmbProfilo.SelectedIndex = If(Admin_User <= Utenze, Admin_User, 0)
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Admin_User = cmbProfilo.SelectedIndex
        If Admin_User > 0 Then Id_Utenza = Admin_User - 1
        FlgOK = True
        Me.Close()
    End Sub

    Private Sub btnAnnulla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnnulla.Click
        FlgOK = False
        Me.Close()
    End Sub

End Class
