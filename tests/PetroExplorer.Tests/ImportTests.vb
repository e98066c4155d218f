Imports PetroExplorer

''' <summary>frmImp, opened by the sample browser's import button, on a fixed-width text file.</summary>
Public Class ImportTests

    ''' <summary>
    ''' The layout RemmaImport reads: a 4-character first column, the sample name from character 5,
    ''' then 8-character fields from character 25; the header names the columns.
    ''' </summary>
    Private Shared Function AnalysisFile(ByVal folder As String) As String
        ' The file is written into the given folder, which both callers take from the test
        ' database's directory, so it sits beside that database.
        Dim file As String = Path.Combine(folder, "remma.txt")
        ' Twelve oxide names, each left-padded to 8 characters; with the 5-character number column
        ' and the 20-character name column, 25 characters come before the first oxide field.
        Dim oxides As String() = {"SiO2", "TiO2", "Al2O3", "Cr2O3", "Fe2O3", "FeO", "MnO", "MgO", "CaO", "Na2O", "K2O", "H2O"}
        ' Each row has 14 entries: the number, the sample name, then 12 values in the oxide order
        ' above. The values use a period as the decimal sign, while the form shows them with a
        ' comma.
        Dim rows As String()() = {
            New String() {"1", "Grt-1", "38.50", "0.10", "21.60", "0.05", "0.00", "28.40", "0.80", "6.20", "4.30", "0.02", "0.01", "0.00"},
            New String() {"2", "Px-7", "52.10", "0.30", "2.50", "0.10", "1.20", "6.80", "0.15", "15.40", "20.90", "0.45", "0.00", "0.00"}}
        Dim lines As New List(Of String)
        lines.Add("No".PadRight(5) & "SampleName".PadRight(20) & String.Concat(oxides.Select(Function(o) o.PadLeft(8))))
        For Each r As String() In rows
            ' The layout matches the header: number padded to 5, name padded to 20, and each value
            ' right-aligned in an 8-character field.
            lines.Add(r(0).PadRight(5) & r(1).PadRight(20) & String.Concat(r.Skip(2).Select(Function(v) v.PadLeft(8))))
        Next
        ' The lines are joined with CRLF and there is no newline after the last row.
        System.IO.File.WriteAllText(file, String.Join(vbCrLf, lines))
        Return file
    End Function

    <Fact>
    Public Sub ImportsAnalysesIntoTheCurrentSample()
        OnUi(Sub()
                 Dim db As String = NewDbFile()
                 Dim main As frmMain = OpenMain(db)
                 Dim b As frmBrouser = BrowserTests.Browser(main)
                 Dim imp As frmImp
                 ' The dialogs raised during the click are answered OK, with the generated file as
                 ' the chosen path.
                 Using New Dialogs(DialogResult.OK, AnalysisFile(Path.GetDirectoryName(db)))
                     b.btnImp.PerformClick()
                     imp = main.MdiChildren.OfType(Of frmImp)().Single()
                 End Using
                 ' Both data rows are read, and the header is not counted as a row.
                 Assert.Equal(2, imp.dsImp.Tables(0).Rows.Count)
                 Assert.Equal("Запись 1 из 2", imp.txtRecInfo.Text)
                 ' txtInput1 is SiO2, txtInput6 is FeO and txtInput12 is H2O. 38.50 from the file
                 ' is shown as 38,50, with two decimals.
                 Assert.Equal("Grt-1|38,50|28,40|0,00", imp.txtSampNo.Text & "|" & imp.txtInput1.Text & "|" & imp.txtInput6.Text & "|" & imp.txtInput12.Text)
                 ' Row 1 sums as 38,5+0,1+21,6+0,05+28,4+0,8+6,2+4,3+0,02+0,01 = 99,98.
                 Assert.Equal("99,98", imp.txtSum.Text)
                 Using d As New Dialogs(DialogResult.OK)
                     ' Storing the row as a garnet raises one message, and the first seen message
                     ' ends with "анализ граната".
                     imp.btnGrt.PerformClick()
                     imp.btnNext.PerformClick()
                     Assert.Equal("Запись 2 из 2", imp.txtRecInfo.Text)
                     ' Row 2 sums as 52,1+0,3+2,5+0,1+1,2+6,8+0,15+15,4+20,9+0,45 = 99,90.
                     Assert.Equal("99,90", imp.txtSum.Text)
                     ' Row 2 is stored five more times, once for each remaining mineral button,
                     ' which gives six messages in all.
                     For Each btn As Button In {imp.btnAmf, imp.btnPyr, imp.btnFs, imp.btnMic, imp.btnNoname}
                         btn.PerformClick()
                     Next
                     Assert.Equal(6, d.Seen.Count)
                     Assert.EndsWith("анализ граната", d.Seen(0))
                 End Using
                 imp.btnPrev.PerformClick()
                 Assert.Equal("Запись 1 из 2", imp.txtRecInfo.Text)
                 ' Closing the import leaves the browser on its current sample.
                 imp.btnClose.PerformClick()
                 ' The browser counts the stored analyses, and the garnet form shows the import.
                 b.btnFirst.PerformClick()
                 ' Six analyses were stored and none as a rock. Six counts read 1 and one reads 0.
                 Assert.Equal("1 1 1 1 1 0 1", BrowserTests.Counts(b))
                 b.btnGarn.PerformClick()
                 Dim g As frmGarnet = main.MdiChildren.OfType(Of frmGarnet)().Single()
                 ' The garnet form reads back the stored row. Values lose their trailing zeros
                 ' (38,5, not 38,50). txtInput9 is CaO 4,3.
                 Assert.Equal("Grt-1|38,5|0,1|21,6|28,4|4,3", g.txtAnlNo.Text & "|" & g.txtInput1.Text & "|" & g.txtInput2.Text & "|" & g.txtInput3.Text & "|" & g.txtInput6.Text & "|" & g.txtInput9.Text)
                 CloseAll()
             End Sub)
    End Sub

    <Fact>
    Public Sub NoFileChosenAndAnUnreadableFileAreRefused()
        OnUi(Sub()
                 Dim db As String = NewDbFile()
                 Dim main As frmMain = OpenMain(db)
                 Dim b As frmBrouser = BrowserTests.Browser(main)
                 ' An empty path stands for a file dialog where no file was picked. Only the
                 ' dialog's title and the refusal are shown.
                 Using d As New Dialogs(DialogResult.OK, "")
                     b.btnImp.PerformClick()
                     Assert.Equal({"Выберите файл данных для импорта", ": Файл не выбран"}, d.Seen)
                 End Using
                 ' frmImp opens even without a file, so it is closed here so that the next Single
                 ' finds only the new form.
                 main.MdiChildren.OfType(Of frmImp)().Single().Close()
                 ' A header too short for the layout is refused, and nothing can be stored from it.
                 Dim bad As String = Path.Combine(Path.GetDirectoryName(db), "bad.txt")
                 ' "No SiO2" is far shorter than the 25 characters before the first field.
                 System.IO.File.WriteAllText(bad, "No SiO2")
                 Using d As New Dialogs(DialogResult.OK, bad)
                     b.btnImp.PerformClick()
                     ' The first seen message is the file dialog's title, and the second is the
                     ' error.
                     Assert.Equal("PetroExplorer: Ошибка открытия импортируемого файла", d.Seen(1))
                 End Using
                 Dim imp As frmImp = main.MdiChildren.OfType(Of frmImp)().Single()
                 ' Without a readable file, the buttons that store a row stay hidden.
                 Assert.False(imp.btnGrt.Visible Or imp.btnPyr.Visible)
                 CloseAll()
             End Sub)
    End Sub
End Class
