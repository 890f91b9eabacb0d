''' <summary>
''' Print window for previewing, page setup, printing or closing, by button or F1–F4. Escape also
''' closes it through CancelButton.
''' </summary>
Public Class frmPrint
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    Private DimensioniTesto As System.Drawing.SizeF
    Private Characters_Fitted As Integer
    Private Line_Filled As Integer
    Private AreaDisponibile As RectangleF

    Private y, i As Integer
    Private SaveI, FaseStampa, CntPage As Integer
    Private CustomFormat As StringFormat

    Private Sub frmPrint_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Icon = My.Resources.VALNOTRA
        ' Replaces the designer's Italian captions with the user's language. The F-key suffixes
        ' must match the KeyDown mapping.
        AggiornaTestiStampa()

    End Sub

    Private Sub frmPrint_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        ' --------------------------------------------------------------------------
        ' Premendo la Key parte la Stampa del Documento
        ' --------------------------------------------------------------------------
        Select Case e.KeyCode
            ' KeyPreview is on, so these keys reach the form even while a button has focus.
            Case Is = Keys.F1 ' Anteprima
                btnAnteprima_Click(sender, e)
            Case Is = Keys.F2 ' Stampa
                btnStampa_Click(sender, e)
            Case Is = Keys.F3 ' Pagina
                btnPageSetup_Click(sender, e)
            Case Is = Keys.F4 ' Chiudi
                btnEsci_Click(sender, e)

        End Select

    End Sub

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.
        AddHandler PrintDocument.PrintPage, AddressOf PrintDocument_PrintPage

    End Sub

    Private Sub PrintDocument_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        ' --------------------------------------------------------------------------
        ' Stampa il logo e il testo della contabilità, pagina dopo pagina
        ' --------------------------------------------------------------------------
        Dim Testo As String = frmContabilita.rtbContabilita.Text
        ' Mono's printer Graphics prints one unit as 1 pt, not as 1/100 inch like the page's bounds.
        If Type.GetType("Mono.Runtime") IsNot Nothing AndAlso Not PrintDocument.PrintController.IsPreview Then e.Graphics.ScaleTransform(0.72F, 0.72F)
        Dim Carattere As New Font(FontFamily.GenericMonospace, 10)
        ' The font shrinks until the longest line of the bill fits the width of the page.
        Dim Larghezza As Single = Testo.Split(vbLf(0)).Max(Function(Riga) e.Graphics.MeasureString(Riga, Carattere).Width)
        If Larghezza > e.MarginBounds.Width Then Carattere = New Font(FontFamily.GenericMonospace, 10 * e.MarginBounds.Width / Larghezza)
        y = e.MarginBounds.Top
        ' FaseStampa 0: the logo still has to be printed, at the top of the first page.
        If FaseStampa = 0 AndAlso frmContabilita.PicLogo.Image IsNot Nothing Then
            Dim Logo As Image = frmContabilita.PicLogo.Image
            Dim Scala As Single = Math.Min(1.0F, Math.Min(e.MarginBounds.Width / Logo.Width, (e.MarginBounds.Height / 5.0F) / Logo.Height))
            e.Graphics.DrawImage(Logo, e.MarginBounds.Left, y, Logo.Width * Scala, Logo.Height * Scala)
            y += CInt(Logo.Height * Scala) + 10
        End If
        FaseStampa = 1
        AreaDisponibile = New RectangleF(e.MarginBounds.Left, y, e.MarginBounds.Width, e.MarginBounds.Bottom - y)
        CustomFormat = New StringFormat(StringFormatFlags.LineLimit Or StringFormatFlags.NoClip)
        ' Only whole lines that fit the area are printed; the rest goes on the next page.
        DimensioniTesto = e.Graphics.MeasureString(Testo.Substring(SaveI), Carattere, AreaDisponibile.Size, CustomFormat, Characters_Fitted, Line_Filled)
        e.Graphics.DrawString(Testo.Substring(SaveI, Characters_Fitted), Carattere, Brushes.Black, AreaDisponibile, CustomFormat)
        SaveI += Characters_Fitted
        CntPage += 1
        e.HasMorePages = SaveI < Testo.Length AndAlso Characters_Fitted > 0
        If Not e.HasMorePages Then
            ' The next preview or print starts again from the first page.
            SaveI = 0
            CntPage = 1
            FaseStampa = 0
        End If
    End Sub
    Private Sub AggiornaTestiStampa()
        ' --------------------------------------------------------------------------
        ' Aggiorna la Lingua dei Testi per la Stampa
        ' --------------------------------------------------------------------------
        Me.Text = ResourcesLang(123) ' Stampa
        lblTitolo.Text = ResourcesLang(123) ' Stampa

        btnAnteprima.Text = ResourcesLang(122) & " [ F1 ]" ' Anteprima di Stampa
        btnStampa.Text = ResourcesLang(123) & " [ F2 ]" ' Stampa
        btnPageSetup.Text = ResourcesLang(124) & " [ F3 ]" ' Impostazioni Pagina
        btnEsci.Text = ResourcesLang(15) & " [ F4 ]" ' Esci

        lblAttendere.Text = ResourcesLang(49) ' Attendere Prego

    End Sub

    Private Sub btnAnteprima_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnteprima.Click
        ' --------------------------------------------------------------------------
        ' Stampa Anteprima
        ' --------------------------------------------------------------------------
        Try
            ' The page counters are fields that outlive a single run, so they are reset before
            ' every preview and every print.
            SaveI = 0
            CntPage = 1
            ' Mono's preview keeps a print controller it finds and never restores its own: without
            ' one it previews, with the one a print left it would print.
            PrintDocument.PrintController = Nothing
            PrintPreviewDialog.Document = PrintDocument
            PrintPreviewDialog.ShowIcon = False
            PrintPreviewDialog.ClientSize = New System.Drawing.Size(400, 400)
            PrintPreviewDialog.DesktopLocation = New System.Drawing.Point(10, 10)

            PrintPreviewDialog.ShowDialog()

        Catch ex As Exception
            ' Preview errors, such as a missing printer, are shown in a message instead of being
            ' thrown.
            MessageBox.Show(ex.Message, ResourcesLang(4), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub btnPageSetup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPageSetup.Click
        ' --------------------------------------------------------------------------
        ' Imspostazioni Pagina Stampa
        ' --------------------------------------------------------------------------
        Try

            PageSetupDialog.PageSettings = New Printing.PageSettings
            PageSetupDialog.PrinterSettings = New Printing.PrinterSettings
            ' Assigning the document makes the dialog edit the document's own page and printer
            ' settings, so the user's choices carry into later previews and prints.
            PageSetupDialog.Document = PrintDocument
            PageSetupDialog.ShowDialog()

        Catch ex As Exception
            MessageBox.Show(ex.Message, ResourcesLang(4), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub btnEsci_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEsci.Click
        ' --------------------------------------------------------------------------
        ' Chiudi
        ' --------------------------------------------------------------------------
        Me.Close()

    End Sub

    Private Sub btnStampa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStampa.Click
        ' --------------------------------------------------------------------------
        ' Stampa Documenti Pronti per la Stampa
        ' --------------------------------------------------------------------------
        Try

            ' A preview may have left its own controller on the document (see btnAnteprima_Click).
            PrintDocument.PrintController = New Printing.StandardPrintController
            PrintDialog.Document = PrintDocument
            If PrintDialog.ShowDialog() = DialogResult.OK Then

                PrintDialog.Document.DocumentName = "Print"
                SaveI = 0
                CntPage = 1
                ' Print runs the whole page loop before returning, so the message below appears
                ' once the job is spooled, not when the paper comes out.
                PrintDialog.Document.Print()

                MessageBox.Show(ResourcesLang(125), ResourcesLang(123), MessageBoxButtons.OK, MessageBoxIcon.Information)

            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, ResourcesLang(4), MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

End Class
