''' <summary>
''' Sends commands and a script file to a modem over the ComRS232 serial port from a settings form;
''' F1 or its button uploads a chosen .py or .pyo script, and F2 or its button opens frmConfigModem.
''' The upload is a fixed exchange. WaitModemStartReg must return True, AT#WSCRIPT with the name and
''' size must be answered with "&gt;&gt;&gt;", the raw bytes with "OK", and AT#ESCRIPT with the same
''' name with "OK". Progress is shown on the shared frmWait form, and the last folder used is kept
''' in My.Settings.DirectoryApri.
''' </summary>
Public Class frmImpostazioniModem
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Close()
    End Sub

    Private Sub frmImpostazioniModem_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.F1
                ' The click handlers are called directly, so the keys run exactly the same code as
                ' the buttons.
                btnDownloadScript_Click(sender, e)
            Case Keys.F2
                btnConfigModem_Click(sender, e)
        End Select
    End Sub

    Private Sub frmImpostazioniModem_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Icon = My.Resources.VALNOTRA

        AggiornaTestiImpostazioniModem()
    End Sub

    ''' <summary>
    ''' Captions come from ResourcesLang by index, with the F1 and F2 hints appended so the button
    ''' labels match the KeyDown shortcuts.
    ''' </summary>
    Private Sub AggiornaTestiImpostazioniModem()
        Text = ResourcesLang(12)
        lblTitolo.Text = ResourcesLang(12)
        btnDownloadScript.Text = ResourcesLang(53) & " [ F1 ]"
        btnConfigModem.Text = ResourcesLang(74) & " [ F2 ]"
    End Sub
	Private Sub btnDownloadScript_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDownloadScript.Click
		Dim OpenFile As New OpenFileDialog
		Dim DimFile As Integer
		Dim Comando As String = String.Empty
		Dim CopiaFileOK As Boolean
		Dim fileReader As System.IO.FileStream = Nothing
		Dim myInfo As System.IO.FileInfo
		Dim BytesToSend() As Byte

		Try
			If MessageBox.Show(ResourcesLang(52), ResourcesLang(53), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
				OpenFile.Title = ResourcesLang(54)
				OpenFile.InitialDirectory = My.Settings.DirectoryApri
				OpenFile.Filter = ResourcesLang(55) & " (*.py)|*.py|" & ResourcesLang(56) & " (*.pyo)|*.pyo"
				' FilterIndex is 1-based, so the *.pyo filter is preselected.
				OpenFile.FilterIndex = 2
				OpenFile.RestoreDirectory = False

				If OpenFile.ShowDialog() = Windows.Forms.DialogResult.OK Then
					My.Settings.DirectoryApri = System.IO.Path.GetDirectoryName(OpenFile.FileName)
					My.Settings.Save()

					myInfo = My.Computer.FileSystem.GetFileInfo(OpenFile.FileName)
					' CInt throws for files larger than Integer.MaxValue bytes, and the Catch
					' below shows that as an error message.
					DimFile = CInt(myInfo.Length)

					CopiaFileOK = WaitModemStartReg()
					If CopiaFileOK = False Then
						CloseAndMessage(ResourcesLang(57), ResourcesLang(4), MessageBoxIcon.Exclamation)
						Exit Sub
					End If
					System.Threading.Thread.Sleep(1000)
					' Bytes received during the wait are dropped so the following reply check sees
					' only what the modem sends after the new command.
					ComRS232.DiscardInBuffer()

					Dim index As Integer = OpenFile.FileName.LastIndexOf(IO.Path.DirectorySeparatorChar)
					' Only the part after the last folder separator is sent as the script name, followed
					' by the byte size and a closing CR.
					Comando = "AT#WSCRIPT=" & Chr(34) & OpenFile.FileName.Substring(index + 1) & Chr(34) & "," & DimFile.ToString & vbCr
					' Example: for C:\s\a.pyo of 1234 bytes the command is AT#WSCRIPT="a.pyo",1234
					' followed by CR; with no separator LastIndexOf gives -1 and the whole name is
					' used.
					CopiaFileOK = AttesaRispostaModem(Comando, ">>>", ResourcesLang(71), 20)

					If CopiaFileOK = True Then
						frmWait.lblInfo.Text = ResourcesLang(58)
						frmWait.Refresh()
						System.Threading.Thread.Sleep(500)

						frmWait.lblInfo.Text = ResourcesLang(64)
						frmWait.Refresh()

						fileReader = System.IO.File.OpenRead(OpenFile.FileName)
						Dim IndexByte As Integer = 0
						BytesToSend = New Byte(0) {}

						' The modem expects exactly DimFile bytes after the prompt: the file's bytes
						' are written one at a time as they are on disk.
						While fileReader.Position < fileReader.Length
							BytesToSend(0) = CByte(fileReader.ReadByte())
							IndexByte += 1

							frmWait.lblInfo.Text = ResourcesLang(64) & " " & IndexByte.ToString
							frmWait.Refresh()
							System.Threading.Thread.Sleep(1)
							ComRS232.Write(BytesToSend, 0, 1)
						End While

						fileReader.Close()
						' No new command is passed here; the expected reply is the "OK" that must
						' follow the last data byte.
						CopiaFileOK = AttesaRispostaModem(String.Empty, "OK", ResourcesLang(64), 10)

						If CopiaFileOK = True Then
							System.Threading.Thread.Sleep(1000)
							ComRS232.DiscardInBuffer()
							' The same name as in AT#WSCRIPT is built from the same index, so both
							' commands refer to the file just written.
							Comando = "AT#ESCRIPT=" & Chr(34) & OpenFile.FileName.Substring(index + 1) & Chr(34) & vbCr
							CopiaFileOK = AttesaRispostaModem(Comando, "OK", ResourcesLang(65), 10)

							If CopiaFileOK = True Then
								CloseAndMessage(ResourcesLang(67), ResourcesLang(53), MessageBoxIcon.Information)
							Else
								CloseAndMessage(ResourcesLang(69), ResourcesLang(53), MessageBoxIcon.Exclamation)
							End If
						Else
							CloseAndMessage(ResourcesLang(70), ResourcesLang(53), MessageBoxIcon.Exclamation)
						End If
					Else
						CloseAndMessage(ResourcesLang(57), ResourcesLang(4), MessageBoxIcon.Exclamation)
					End If
				End If
			End If
		Catch ex As Exception
			MessageBox.Show(ex.Message, ResourcesLang(4), MessageBoxButtons.OK, MessageBoxIcon.Error)
		Finally
			' Finally also runs after Exit Sub, so frmWait is closed on every path, and the script
			' file when the upload stops partway.
			If fileReader IsNot Nothing Then fileReader.Close()
			Termina()
			' Finally also runs when the user answers No or cancels the file dialog, when frmWait
			' may not be shown, so Visible is checked before closing it.
			If frmWait.Visible = True Then
				frmWait.Close()
			End If
		End Try
	End Sub

    Private Sub btnConfigModem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConfigModem.Click
        ' ShowDialog blocks this form until frmConfigModem is closed.
        frmConfigModem.ShowDialog()
    End Sub
End Class
