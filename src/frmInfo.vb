' Shows an about dialog. On load it fills the caption, labels, description and buttons from the
' assembly info, the NOME_PROGETTO constant and ResourcesLang texts. Two buttons, or bare F1 and
' F2, open the hardware and software PDF manuals under WorkDirectory\Doc through the Help class,
' with errors shown in a message box.
Option Strict On
Option Explicit On
Imports System.IO
Imports System.Reflection
Public Class frmInfo
#Region "Form Events"

    Private Sub frmInfo_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        ' Any held modifier ends the handler, so only a bare F1 or F2 opens a manual, while
        ' Ctrl+F1 or Shift+F2 do nothing.
        If e.Control = True Then Return
        If e.Shift = True Then Return
        If e.Alt = True Then Return
        Select Case e.KeyCode
            Case Keys.F1
                ' The KeyEventArgs is passed as plain EventArgs, which the click handlers accept
                ' because it derives from it.
                btnHWManual_Click(sender, e)
            Case Keys.F2
                btnSWManual_Click(sender, e)
        End Select
    End Sub
    Private Sub frmInfo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.VALNOTRA
        ' Impostare il titolo della form.
        Dim asmTitle As String
        ' A non-empty assembly title selects NOME_PROGETTO, while an empty one falls back to the
        ' assembly name without extension, e.g. "App.exe" gives "App".
        If (My.Application.Info.Title <> "") Then
            asmTitle = NOME_PROGETTO
        Else
            asmTitle = System.IO.Path.GetFileNameWithoutExtension(My.Application.Info.AssemblyName)
        End If
        Me.Text = String.Format(ResourcesLang(42) & " {0}", asmTitle)
        ' Inizializzare il testo visualizzato nella finestra di dialogo.    
        GroupBoxInfo.Text = ResourcesLang(42)
        GroupBoxDoc.Text = ResourcesLang(214)
        btnHWManual.Text = ResourcesLang(215)
        btnSWManual.Text = ResourcesLang(216)
        TextBoxDescription.Text = My.Application.Info.Description & _
                                  vbCrLf & String.Empty & vbCrLf & "Via Esempio n^ 1" & _
                                  vbCrLf & "00000 Città - ITALY" & _
                                  vbCrLf & "Tel : 000/000000" & _
                                  vbCrLf & "Fax : 000/000001"
        LabelProductName.Text = NOME_PROGETTO
        LabelVersion.Text = String.Format(ResourcesLang(38) & " {0}", My.Application.Info.Version.ToString)
        LabelData.Text = "Data " & My.Application.Info.Copyright
        LabelCompanyName.Text = My.Application.Info.CompanyName
    End Sub
    Private Sub LinkLabelWebSite_LinkClicked(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinkLabelWebSite.LinkClicked
        System.Diagnostics.Process.Start("http://www.solnelor.it")
    End Sub
    Private Sub OKButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKButton.Click
        Me.Close()
    End Sub

#End Region

#Region "Private Method"

    Private Sub btnHWManual_Click(sender As System.Object, e As System.EventArgs) Handles btnHWManual.Click
        ' The path joins a backslash literal rather than using Path.Combine, so the manual must
        ' sit in a Doc folder directly under WorkDirectory.
        Dim DocHWManual As String = WorkDirectory & "\Doc\HW_Manual.pdf"
        ' Any exception from opening the file is caught and its message shown, so the dialog stays
        ' open.
        Try
            Help.ShowHelp(Me, DocHWManual, HelpNavigator.AssociateIndex)
        Catch ex As Exception
            MessageBox.Show(ex.Message, ResourcesLang(22), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Private Sub btnSWManual_Click(sender As System.Object, e As System.EventArgs) Handles btnSWManual.Click
        ' Same steps as the hardware handler; only the file name differs.
        Dim DocSWManual As String = WorkDirectory & "\Doc\SW_Manual.pdf"
        Try
            Help.ShowHelp(Me, DocSWManual, HelpNavigator.AssociateIndex)
        Catch ex As Exception
            MessageBox.Show(ex.Message, ResourcesLang(22), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

#End Region

End Class
