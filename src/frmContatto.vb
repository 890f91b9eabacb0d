''' <summary>
''' Dialog that adds or edits one entry of the shared RubricaClienti list. The shared Contatto value
''' selects the mode. A value of zero or more loads that entry into the text boxes for editing, and
''' a negative value starts with empty boxes for a new entry. On OK every field must be non-empty;
''' the first empty one raises a warning and the dialog stays open. Valid input is written to the
''' selected entry or to a newly appended one, and FlgOK records whether OK or Cancel closed the
''' form.
''' </summary>
Public Class frmContatto

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        If txtCliente.Text = String.Empty Then
            ' The warning joins a shared prefix text with the field's label text. Its title uses
            ' the same index test as the form title set on load, so it reads as editing when
            ' Contatto >= 0 and as adding otherwise.
            MessageBox.Show(ResourcesLang(199) & " : " & ResourcesLang(192), ResourcesLang(If(Contatto >= 0, 183, 186)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        If txtCognome.Text = String.Empty Then
            MessageBox.Show(ResourcesLang(199) & " : " & ResourcesLang(193), ResourcesLang(If(Contatto >= 0, 183, 186)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        If txtCodiceFiscale.Text = String.Empty Then
            MessageBox.Show(ResourcesLang(199) & " : " & ResourcesLang(202), ResourcesLang(If(Contatto >= 0, 183, 186)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        If txtIndirizzo.Text = String.Empty Then
            MessageBox.Show(ResourcesLang(199) & " : " & ResourcesLang(194), ResourcesLang(If(Contatto >= 0, 183, 186)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        If txtCAP.Text = String.Empty Then
            ' CAP has no ResourcesLang entry here, so a literal label is used; Email below does
            ' the same.
            MessageBox.Show(ResourcesLang(199) & " : " & "CAP", ResourcesLang(If(Contatto >= 0, 183, 186)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        If txtCitta.Text = String.Empty Then
            MessageBox.Show(ResourcesLang(199) & " : " & ResourcesLang(195), ResourcesLang(If(Contatto >= 0, 183, 186)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        If txtTelefono.Text = String.Empty Then
            MessageBox.Show(ResourcesLang(199) & " : " & ResourcesLang(196), ResourcesLang(If(Contatto >= 0, 183, 186)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        If txtEmail.Text = String.Empty Then
            MessageBox.Show(ResourcesLang(199) & " : " & "Email", ResourcesLang(If(Contatto >= 0, 183, 186)), MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        ' A non-negative Contatto must be a valid index into RubricaClienti, since it is used
        ' directly.
        Dim I As Integer = Contatto

        ' A new entry is appended and its index is taken from the count. For example, with 5
        ' entries the new one sits at index 4.
        If Contatto < 0 Then RubricaClienti.Add(New StrutturaContatto) : I = RubricaClienti.Count - 1

        RubricaClienti(I).Nome = txtCliente.Text
        RubricaClienti(I).Cognome = txtCognome.Text
        RubricaClienti(I).CodiceFiscale = txtCodiceFiscale.Text
        RubricaClienti(I).Indirizzo = txtIndirizzo.Text
        RubricaClienti(I).CAP = txtCAP.Text
        RubricaClienti(I).Citta = txtCitta.Text
        RubricaClienti(I).Telefono = txtTelefono.Text
        RubricaClienti(I).Email = txtEmail.Text

        ' FlgOK is set only after every field has been written, so a true value means the entry is
        ' complete.
        FlgOK = True

        Me.Close()
    End Sub

    Private Sub btnAnnulla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnnulla.Click
        FlgOK = False

        Me.Close()
    End Sub

    Private Sub frmContatto_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        Me.Icon = My.Resources.VALNOTRA

        ' The labels are set first in both modes, so they are correct whether the fields are
        ' filled or cleared.
        AggiornaTestiContatto()

        If Contatto >= 0 Then

            Me.Text = ResourcesLang(183)
            lblTitolo.Text = ResourcesLang(183)

            txtCliente.Text = RubricaClienti(Contatto).Nome
            txtCognome.Text = RubricaClienti(Contatto).Cognome
            txtCodiceFiscale.Text = RubricaClienti(Contatto).CodiceFiscale
            txtIndirizzo.Text = RubricaClienti(Contatto).Indirizzo
            txtCAP.Text = RubricaClienti(Contatto).CAP
            txtCitta.Text = RubricaClienti(Contatto).Citta
            txtTelefono.Text = RubricaClienti(Contatto).Telefono
            txtEmail.Text = RubricaClienti(Contatto).Email

        Else

            Me.Text = ResourcesLang(186)
            lblTitolo.Text = ResourcesLang(186)

            ' In add mode every box starts empty, so the OK checks force each field to be typed
            ' in.
            txtCliente.Text = String.Empty
            txtCognome.Text = String.Empty
            txtCodiceFiscale.Text = String.Empty
            txtIndirizzo.Text = String.Empty
            txtCAP.Text = String.Empty
            txtCitta.Text = String.Empty
            txtTelefono.Text = String.Empty
            txtEmail.Text = String.Empty

        End If

    End Sub

    ''' <summary>
    ''' Label captions use the same ResourcesLang indices as the OK warnings, so a warning names a
    ''' field exactly as its label does.
    ''' </summary>
    Private Sub AggiornaTestiContatto()
        lblCliente.Text = ResourcesLang(192) & " : "
        lblCognome.Text = ResourcesLang(193) & " : "
        lblCodiceFiscale.Text = ResourcesLang(202) & " : "
        lblIndirizzo.Text = ResourcesLang(194) & " : "
        lblCitta.Text = ResourcesLang(195) & " : "
        lblTelefono.Text = ResourcesLang(196) & " : "
        lblEmail.Text = "Email : "

        btnAnnulla.Text = ResourcesLang(41)
    End Sub

End Class
