Imports System.Drawing.Printing
Imports Mono.Data.Sqlite
Imports PetroExplorer

''' <summary>
''' The analysis card of a calculation form, previewed and printed through the stand-in printer
''' (stubs/printer/start: its default queue writes each job as a PDF to ~/PDF).
''' </summary>
Public Class CardTests

    <Fact>
    Public Sub CardPreviewsBeforePageSetupAndPrintsTheFormsValues()
        ' The analysis is stored with SampType 4, which frmFs shows when the menu opens it.
        Dim file As String = NewDbFile()
        Using cn As New SqliteConnection("Data Source=" & file)
            cn.Open()
            ' Both INSERTs go in one command text, and ExecuteNonQuery runs them in order.
            Using cmd As New SqliteCommand("INSERT INTO Samples (Cod, SampNo) VALUES (1, @samp); " &
                                           "INSERT INTO Composition (SampNo, SampType, AnlNo, InpValue1) VALUES (1, 4, @anl, @si)", cn)
                cmd.Parameters.AddWithValue("@samp", "Обр-17")
                cmd.Parameters.AddWithValue("@anl", "Ан-4")
                cmd.Parameters.AddWithValue("@si", 55.5)
                cmd.ExecuteNonQuery()
            End Using
        End Using
        Dim pdfDir As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")
        ' Files already in the PDF folder are noted so that only PDFs made by this test are
        ' searched later.
        Dim before As String() = PdfFiles(pdfDir)

        OnUi(Sub()
                 Dim main As frmMain = OpenMain(file)
                 main.mnuFs.PerformClick()
                 Try
                     Dim frm As frmFs = main.MdiChildren.OfType(Of frmFs)().Single()
                     ' Preview before Page setup, then its document drawn as the preview control draws it.
                     Using New Dialogs(DialogResult.OK)
                         frm.btnPrevPrint.PerformClick()
                     End Using
                     ' The form's private PrintCard document is drawn through a
                     ' PreviewPrintController, which renders the pages in memory without a
                     ' printer, and the card must fit on one page.
                     Dim doc = CType(GetType(frmFs).GetField("PrintCard", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(frm), PrintDocument)
                     Dim preview As New PreviewPrintController()
                     doc.PrintController = preview
                     doc.Print()
                     Assert.Equal(1, preview.GetPreviewPageInfo().Length)
                     frm.btnPrint.PerformClick()
                 Finally
                     ' Forms are closed even if an assert fails, so later tests do not find them
                     ' open.
                     CloseAll()
                 End Try
             End Sub)

        ' The queue works on its own: wait for the new PDF of this card (others may print meanwhile).
        Dim text As String = ""
        ' Polls for up to 120 × 500 ms = 60 s for the printed job to appear.
        For i As Integer = 1 To 120
            For Each pdf As String In PdfFiles(pdfDir).Except(before)
                Dim page As String = PdfText(pdf)
                ' Of the new PDFs, only one carrying the card's heading counts, since other jobs
                ' may land in the same folder.
                If page.Contains("Анализы полевых шпатов") Then text = page
            Next
            If text <> "" Then Exit For
            Threading.Thread.Sleep(500)
        Next
        Assert.Contains("Анализы полевых шпатов", text)
        Assert.Contains("Обр-17", text)
        Assert.Contains("Ан-4", text)
        ' The value 55.5 is printed with a comma as the decimal separator.
        Assert.Contains("55,5", text)
    End Sub

    Private Shared Function PdfFiles(ByVal dir As String) As String()
        ' A missing folder yields an empty array, so Except still works before the first job
        ' arrives.
        Return If(Directory.Exists(dir), Directory.GetFiles(dir, "*.pdf"), New String() {})
    End Function

    Private Shared Function PdfText(ByVal pdf As String) As String
        ' With "-", pdftotext writes the text to standard output and -q silences its messages.
        ' Reading as UTF-8 keeps the Cyrillic text intact.
        Dim psi As New Diagnostics.ProcessStartInfo("pdftotext", "-q """ & pdf & """ -") With {
            .UseShellExecute = False, .RedirectStandardOutput = True, .StandardOutputEncoding = Text.Encoding.UTF8}
        Using p As Diagnostics.Process = Diagnostics.Process.Start(psi)
            ' Output is read to the end before waiting, so a full pipe cannot stall the child
            ' process.
            Dim s As String = p.StandardOutput.ReadToEnd()
            p.WaitForExit()
            Return s
        End Using
    End Function
End Class
