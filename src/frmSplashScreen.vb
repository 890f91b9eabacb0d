' Prepares the application while the splash form is on screen. It fills in default remote paths
' for sixteen paired week and month slots, reloads the stored settings and applies theme and
' language. It then loads contacts and currencies, refreshes the main status strip and makes sure
' a logo path is saved. Next it recreates a temporary instruction-list file, starts an empty
' counter list and opens the modem plant. Finally it waits and asks for a password, and the main
' MDI window opens only if that dialog leaves FlgOK set to True; otherwise the process ends.
Imports System.IO
Public NotInheritable Class frmSplashScreen

    ''' <summary>
    ''' Setup runs in Shown rather than Load so the splash is already visible. Refresh makes it
    ''' paint before the blocking work below, which all runs on the UI thread.
    ''' </summary>
    Private Sub frmSplashScreen_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shown
        Me.Icon = My.Resources.VALNOTRA
        Me.Refresh()
        ' This is set first because the logo path and the temporary file path below are built from
        ' it.
        WorkDirectory = Application.StartupPath
        ' Slots 0 to 15 get a default only when they are still empty, so values already present
        ' are kept. Both arrays therefore need at least 16 elements, or these lines throw an index
        ' exception.
        If FTPWeek_Utenza(0) = String.Empty Then
            FTPWeek_Utenza(0) = "/web/pluginAppObj_14338"
        End If
        If FTPMonth_Utenza(0) = String.Empty Then
            FTPMonth_Utenza(0) = "/web/pluginAppObj_14339"
        End If
        If FTPWeek_Utenza(1) = String.Empty Then
            FTPWeek_Utenza(1) = "/web/pluginAppObj_14442"
        End If
        If FTPMonth_Utenza(1) = String.Empty Then
            FTPMonth_Utenza(1) = "/web/pluginAppObj_14444"
        End If
        If FTPWeek_Utenza(2) = String.Empty Then
            FTPWeek_Utenza(2) = "/web/pluginAppObj_13635"
        End If
        If FTPMonth_Utenza(2) = String.Empty Then
            FTPMonth_Utenza(2) = "/web/pluginAppObj_13637"
        End If

        If FTPWeek_Utenza(3) = String.Empty Then
            FTPWeek_Utenza(3) = "/web/pluginAppObj_13735"
        End If
        If FTPMonth_Utenza(3) = String.Empty Then
            FTPMonth_Utenza(3) = "/web/pluginAppObj_13737"
        End If
        If FTPWeek_Utenza(4) = String.Empty Then
            FTPWeek_Utenza(4) = "/web/pluginAppObj_13835"
        End If
        If FTPMonth_Utenza(4) = String.Empty Then
            FTPMonth_Utenza(4) = "/web/pluginAppObj_13837"
        End If

        If FTPWeek_Utenza(5) = String.Empty Then
            FTPWeek_Utenza(5) = "/web/pluginAppObj_13935"
        End If
        If FTPMonth_Utenza(5) = String.Empty Then
            FTPMonth_Utenza(5) = "/web/pluginAppObj_13937"
        End If
        If FTPWeek_Utenza(6) = String.Empty Then
            FTPWeek_Utenza(6) = "/web/pluginAppObj_14035"
        End If
        If FTPMonth_Utenza(6) = String.Empty Then
            FTPMonth_Utenza(6) = "/web/pluginAppObj_14037"
        End If

        If FTPWeek_Utenza(7) = String.Empty Then
            FTPWeek_Utenza(7) = "/web/pluginAppObj_14135"
        End If
        If FTPMonth_Utenza(7) = String.Empty Then
            FTPMonth_Utenza(7) = "/web/pluginAppObj_14137"
        End If
        If FTPWeek_Utenza(8) = String.Empty Then
            FTPWeek_Utenza(8) = "/web/pluginAppObj_14235"
        End If
        If FTPMonth_Utenza(8) = String.Empty Then
            FTPMonth_Utenza(8) = "/web/pluginAppObj_14237"
        End If

        If FTPWeek_Utenza(9) = String.Empty Then
            FTPWeek_Utenza(9) = "/web/pluginAppObj_14335"
        End If
        If FTPMonth_Utenza(9) = String.Empty Then
            FTPMonth_Utenza(9) = "/web/pluginAppObj_14337"
        End If
        If FTPWeek_Utenza(10) = String.Empty Then
            FTPWeek_Utenza(10) = "/web/pluginAppObj_14435"
        End If
        If FTPMonth_Utenza(10) = String.Empty Then
            FTPMonth_Utenza(10) = "/web/pluginAppObj_14437"
        End If
        If FTPWeek_Utenza(11) = String.Empty Then
            FTPWeek_Utenza(11) = "/web/pluginAppObj_14535"
        End If
        If FTPMonth_Utenza(11) = String.Empty Then
            FTPMonth_Utenza(11) = "/web/pluginAppObj_15445"
        End If

        If FTPWeek_Utenza(12) = String.Empty Then
            FTPWeek_Utenza(12) = "/web/pluginAppObj_14635"
        End If
        If FTPMonth_Utenza(12) = String.Empty Then
            FTPMonth_Utenza(12) = "/web/pluginAppObj_14637"
        End If
        If FTPWeek_Utenza(13) = String.Empty Then
            FTPWeek_Utenza(13) = "/web/pluginAppObj_14735"
        End If
        If FTPMonth_Utenza(13) = String.Empty Then
            FTPMonth_Utenza(13) = "/web/pluginAppObj_14737"
        End If
        If FTPWeek_Utenza(14) = String.Empty Then
            FTPWeek_Utenza(14) = "/web/pluginAppObj_14835"
        End If
        If FTPMonth_Utenza(14) = String.Empty Then
            FTPMonth_Utenza(14) = "/web/pluginAppObj_14837"
        End If
        If FTPWeek_Utenza(15) = String.Empty Then
            FTPWeek_Utenza(15) = "/web/pluginAppObj_14935"
        End If
        If FTPMonth_Utenza(15) = String.Empty Then
            FTPMonth_Utenza(15) = "/web/pluginAppObj_14937"
        End If

        ' Reload rereads the stored values and drops unsaved in-memory changes before the theme
        ' and language steps run.
        My.Settings.Reload()
        '-----------------------------------------------------------
        'Aggiorna Tema Grafico
        '-----------------------------------------------------------
        AggiornaTemaSelezionato()
        '-----------------------------------------------------------
        'Carico Lingua
        '-----------------------------------------------------------
        AggiornaLingua()
        CaricaRubrica()

        Carica_Valute()
        AggiornaStatusStripMain()

        ' The default is saved at once so it is found on the next start. For example, a startup
        ' path of C:\App gives C:\App\Logo\ followed by the image file name.
        If My.Settings.DirLogo = String.Empty Then
            My.Settings.DirLogo = WorkDirectory & "\Logo\Contoso.png"
            My.Settings.Save()
        End If

        '-------------------------------------------------
        'Setto variabile File per lista istruzioni
        '-------------------------------------------------
        FileName = String.Empty
        '-------------------------------------------------
        'Creazione File Temporaneo per Lista Istruzioni
        '-------------------------------------------------
        Try
            ' StreamWriter creates the file or overwrites an existing one. The file is left
            ' holding only a single line break, which clears any list from an earlier run.
            FileWriter = New StreamWriter(WorkDirectory & "\TmpIstructionList.txt")
            FileWriter.WriteLine(String.Empty)
            FileWriter.Close()
            FileWriter = Nothing
        Catch ex As Exception
            ' The message texts come from ResourcesLang, which is read here only after
            ' AggiornaLingua has run. The tray icon is disposed before End so it does not stay
            ' behind after the process stops.
            MessageBox.Show(ResourcesLang(72), ResourcesLang(73), MessageBoxButtons.OK, MessageBoxIcon.Error)
            MDIMain.NotifyIcon.Dispose()
            End
        End Try
        ' The list is created before ApriImpiantoModem runs, so that call starts from an empty
        ' collection.
        ElencoContatori = New List(Of StrutturaContatore)
        ApriImpiantoModem()

        ' Sleep blocks the UI thread for 1.5 seconds, keeping the splash on screen before the
        ' password prompt.
        System.Threading.Thread.Sleep(1500)
        ' FlgOK is cleared first so that only the modal password dialog can set it to True.
        ' ShowDialog returns only when that dialog closes.
        FlgOK = False
        frmPassword.ShowDialog()
        If FlgOK Then
            MDIMain.Show()
        Else
            End
        End If
    End Sub

    ''' <summary>
    ''' Visual styles are enabled on Load, before the Shown handler opens any further forms.
    ''' </summary>
    Private Sub SplashScreen_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Application.EnableVisualStyles()
    End Sub
End Class
