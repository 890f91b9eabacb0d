' Lets the user choose up to three recipients, saves them to the application settings, and emails
' the text of frmContabilita's rich text box through the SMTP server configured in settings. An
' image from the logo setting can be attached as a temporary copy in WorkDirectory. Load fills the
' address boxes from settings, and the checkbox handlers keep boxes 2 and 3 enabled and filled
' only while they are checked. OK saves the settings before building the message, because the
' recipients are read back from settings rather than from the text boxes. Visible captions come
' from ResourcesLang by index.
Imports System
Imports System.IO
Imports System.Net.Mail
Imports System.Threading

Public Class frmInvioEmail
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub frmInvioEmail_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.Icon = My.Resources.VALNOTRA

        txtToEmail_1.Text = My.Settings.TO_Email_Addr
        chkDestinatario_2.Checked = My.Settings.Destinatario_2
        txtToEmail_2.Enabled = chkDestinatario_2.Checked
        ' An unchecked recipient shows an empty, disabled box. Setting Checked above can already
        ' raise the CheckedChanged handler, which applies the same rule.
        txtToEmail_2.Text = If(chkDestinatario_2.Checked = False, String.Empty, My.Settings.TO_Email_Addr_2)
        chkDestinatario_3.Checked = My.Settings.Destinatario_3
        txtToEmail_3.Enabled = chkDestinatario_3.Checked
        txtToEmail_3.Text = If(chkDestinatario_3.Checked = False, String.Empty, My.Settings.TO_Email_Addr_3)

        AggiornaTestiInvioEmail()
    End Sub

    Private Sub AggiornaTestiInvioEmail()
        ' Entry 126 titles the form, the heading label and the OK button alike.
        Me.Text = ResourcesLang(126)
        lblTitolo.Text = ResourcesLang(126)
        btnOK.Text = ResourcesLang(126)
        btnAnnulla.Text = ResourcesLang(41)
        chkDestinatario_1.Text = ResourcesLang(127) + " 1 - "
        chkDestinatario_2.Text = ResourcesLang(127) + " 2 - "
        chkDestinatario_3.Text = ResourcesLang(127) + " 3 - "
        lblToEmail_1.Text = ResourcesLang(81)
        lblToEmail_2.Text = ResourcesLang(81)
        lblToEmail_3.Text = ResourcesLang(81)
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' Nothing is saved or sent unless the user answers Yes.
        If MessageBox.Show(ResourcesLang(128) + vbNewLine + ResourcesLang(129), ResourcesLang(126), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            My.Settings.TO_Email_Addr = txtToEmail_1.Text
            My.Settings.Destinatario_2 = chkDestinatario_2.Checked
            ' When box 2 is unchecked its text is empty, so the stored second address is
            ' overwritten with an empty string; the same holds for box 3.
            My.Settings.TO_Email_Addr_2 = txtToEmail_2.Text
            My.Settings.Destinatario_3 = chkDestinatario_3.Checked
            My.Settings.TO_Email_Addr_3 = txtToEmail_3.Text
            My.Settings.Save()

            Dim oFileStream As FileStream = Nothing
            Dim oAttachmentLogo As System.Net.Mail.Attachment = Nothing
            Try
                'Invio mail
                'Create the smtp client.
                Dim mailClient = New SmtpClient()
                Dim Message As New MailMessage()
                mailClient.EnableSsl = My.Settings.EnableSSL
                ' Timeout is in milliseconds, so 10000 waits at most 10 seconds for the send.
                mailClient.Timeout = 10000
                mailClient.Credentials = New System.Net.NetworkCredential(My.Settings.SMTP_Username, My.Settings.SMTP_Password)
                mailClient.Port = My.Settings.SMTP_Port
                mailClient.Host = My.Settings.SMTP_Server
                Message.From = New MailAddress(My.Settings.FROM_Email_Addr)
                ' An empty or malformed address makes Add throw, which ends in the Catch below and
                ' sends nothing.
                Message.To.Add(My.Settings.TO_Email_Addr)
                If chkDestinatario_2.Checked = True Then
                    Message.To.Add(My.Settings.TO_Email_Addr_2)
                End If
                If chkDestinatario_3.Checked = True Then
                    Message.To.Add(My.Settings.TO_Email_Addr_3)
                End If
                Message.Subject = My.Settings.Mail_Subject
                Message.Body = frmContabilita.rtbContabilita.Text
                'Attach the logo
                Dim DirLogo As String = My.Settings.DirLogo
                ' The copy is made only when no temporary logo exists yet, so a leftover
                ' TmpLogo.jpg is reused as is; File.Copy without overwrite would otherwise throw.
                If File.Exists(DirLogo) AndAlso File.Exists(WorkDirectory + "\TmpLogo.jpg") = False Then
                    File.Copy(DirLogo, WorkDirectory + "\TmpLogo.jpg")
                End If
                If File.Exists(WorkDirectory + "\TmpLogo.jpg") Then
                    oFileStream = New FileStream(WorkDirectory + "\TmpLogo.jpg", FileMode.Open)
                    'Now attach the streams to the MailMessage
                    'The second argument is an arbitrary name 
                    oAttachmentLogo = New System.Net.Mail.Attachment(oFileStream, "Logo.jpg")
                    Message.Attachments.Add(oAttachmentLogo)
                End If
                'Send the email.
                oAttachmentLogo = Nothing
                ' The file stream must stay open here, since the attachment content is read from
                ' it during Send.
                mailClient.Send(Message)
                If oFileStream IsNot Nothing Then
                    oFileStream.Close()
                End If
                oFileStream = Nothing
                ' The temporary logo is deleted only after a successful send; after a failure it
                ' stays and is picked up again by the check above.
                File.Delete(WorkDirectory + "\TmpLogo.jpg")
                MessageBox.Show(ResourcesLang(130), ResourcesLang(126), MessageBoxButtons.OK, MessageBoxIcon.Information)
            Catch exc As Exception
                ' Any failure, whether from an address, the SMTP exchange or the logo file, is
                ' only reported; the settings saved above are kept.
                MessageBox.Show(exc.Message, ResourcesLang(4), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Finally
                ' After a failed send too, so the next send can open the temporary logo again.
                If oFileStream IsNot Nothing Then oFileStream.Close()
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Returns True when the file exists; otherwise it sets FlgOK to False and FlgClose to True,
    ''' warns with the file name, and closes this form before returning False.
    ''' </summary>
    Private Function FileEsiste(ByVal NomeFile As String) As Boolean
        If File.Exists(NomeFile) = False Then
            FlgOK = False
            FlgClose = True
            MessageBox.Show(ResourcesLang(198) + NomeFile + " " + ResourcesLang(199), ResourcesLang(200), MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Me.Close()
            Return False
        End If
        Return True
    End Function

    Private Sub btnAnnulla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnnulla.Click
        ' Closes without saving, so address edits made since Load are discarded.
        Me.Close()
    End Sub

    ''' <summary>
    ''' Rechecking reloads the saved second address, not the text shown before the box was
    ''' unchecked.
    ''' </summary>
    Private Sub chkDestinatario_2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkDestinatario_2.CheckedChanged
        txtToEmail_2.Enabled = chkDestinatario_2.Checked
        txtToEmail_2.Text = If(chkDestinatario_2.Checked = False, String.Empty, My.Settings.TO_Email_Addr_2)
    End Sub

    Private Sub chkDestinatario_3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkDestinatario_3.CheckedChanged
        txtToEmail_3.Enabled = chkDestinatario_3.Checked
        txtToEmail_3.Text = If(chkDestinatario_3.Checked = False, String.Empty, My.Settings.TO_Email_Addr_3)
    End Sub

End Class
