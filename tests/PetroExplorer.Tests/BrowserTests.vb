Imports Mono.Data.Sqlite
Imports PetroExplorer

''' <summary>The sample browser frmBrouser, opened with every database.</summary>
Public Class BrowserTests

    ''' <summary>
    ''' Single throws unless exactly one browser is open among main's MDI children, so every caller
    ''' relies on OpenMain having opened one browser.
    ''' </summary>
    Friend Shared Function Browser(ByVal main As frmMain) As frmBrouser
        Return main.MdiChildren.OfType(Of frmBrouser)().Single()
    End Function

    ''' <summary>A sample typed in the browser: New, the four fields, Ok.</summary>
    Private Shared Sub AddSample(ByVal b As frmBrouser, ByVal no As String, ByVal loc As String, ByVal descr As String)
        ' New starts an unsaved record and Ok stores it, so the fields must be filled in between;
        ' the stored sample then stays current in the browser.
        b.btnAdNew.PerformClick()
        b.txtSampNo.Text = no
        b.txtLoc.Text = loc
        b.txtDescr1.Text = descr
        b.btnOk.PerformClick()
    End Sub

    ''' <summary>count analyses of each mineral type (1..7) for the sample with this Cod.</summary>
    Private Shared Sub AddAnalyses(ByVal file As String, ByVal samp As Integer, ByVal counts As Integer())
        ' Writes analyses straight into Composition over SQLite, past the forms. One command is
        ' reused with only @t changing, and @s also fills Descr1. Counts must hold at least seven
        ' entries: {1, 2, 3, 4, 5, 6, 7} inserts 1 + 2 + … + 7 = 28 rows, and a zero inserts none
        ' of that type.
        Using cn As New SqliteConnection("Data Source=" & file), cmd As New SqliteCommand("INSERT INTO Composition (SampNo, SampType, Descr1) VALUES (@s, @t, @s)", cn)
            cn.Open()
            cmd.Parameters.AddWithValue("@s", samp)
            ' @t is added with 0 only so that the parameter exists; the loop sets its real value
            ' before each insert.
            cmd.Parameters.AddWithValue("@t", 0)
            For t As Integer = 1 To 7
                For k As Integer = 1 To counts(t - 1)
                    cmd.Parameters("@t").Value = t
                    cmd.ExecuteNonQuery()
                Next
            Next
        End Using
    End Sub

    ''' <summary>
    ''' A new database with a second sample, current in the browser, holding these analyses by type
    ''' (1..7); the first sample holds one of each.
    ''' </summary>
    Private Shared Function TwoSamples(ByVal second As Integer()) As frmBrouser
        ' The blank sample OpenMain leaves in a new file has Cod 1 and the typed one gets Cod 2.
        ' Both AddAnalyses calls refer to samples by those Cods.
        Dim file As String = NewDbFile()
        Dim b As frmBrouser = Browser(OpenMain(file))
        AddSample(b, "К-2", "", "")
        AddAnalyses(file, 1, {1, 1, 1, 1, 1, 1, 1})
        AddAnalyses(file, 2, second)
        ' The move to the last record comes after the direct inserts. In
        ' BrowsesSamplesWithTheirAnalysisCounts the browser also shows the inserted counts only
        ' after navigating.
        b.btnLast.PerformClick()
        Return b
    End Function

    ''' <summary>
    ''' Each query opens its own connection to the file, so the asserts see what the program wrote
    ''' to disk. SQLite returns count(*) as a Long, so the tests compare with 1L rather than 1.
    ''' </summary>
    Private Shared Function Scalar(ByVal file As String, ByVal sql As String) As Object
        Using cn As New SqliteConnection("Data Source=" & file), cmd As New SqliteCommand(sql, cn)
            cn.Open()
            Return cmd.ExecuteScalar()
        End Using
    End Function

    ''' <summary>
    ''' The boxes are joined in the same order as AddAnalyses numbers the types 1..7, so inserting
    ''' {1, 2, 3, 4, 5, 6, 7} reads back as "1 2 3 4 5 6 7".
    ''' </summary>
    Friend Shared Function Counts(ByVal b As frmBrouser) As String
        Return String.Join(" ", b.txtNGarn.Text, b.txtNAmf.Text, b.txtNPyr.Text, b.txtNFs.Text, b.txtNMic.Text, b.txtNRocks.Text, b.txtNnoname.Text)
    End Function

    <Fact>
    Public Sub BrowsesSamplesWithTheirAnalysisCounts()
        OnUi(Sub()
                 Dim file As String = NewDbFile()
                 Dim main As frmMain = OpenMain(file)
                 Dim b As frmBrouser = Browser(main)
                 ' A new database gets its first, blank sample from the browser itself.
                 Assert.Equal("Запись:1  из 1", b.txtRecPos.Text)
                 ' The blank sample is a stored row, not just an empty form: the table already
                 ' holds one row.
                 Assert.Equal(1L, Scalar(file, "SELECT count(*) FROM Samples"))
                 AddSample(b, "К-2", "Карелия", "гранулит")
                 ' Sample Cod 2 gets 28 analyses, one more of each type than the last.
                 AddAnalyses(file, 2, {1, 2, 3, 4, 5, 6, 7})
                 b.btnFirst.PerformClick()
                 Assert.Equal("Запись:1  из 2", b.txtRecPos.Text)
                 ' The first record is the blank sample, which has no analyses of any type.
                 Assert.Equal("0 0 0 0 0 0 0", Counts(b))
                 ' Prev on the first record stays there rather than wrapping to the last.
                 b.btnPrev.PerformClick()
                 Assert.Equal("Запись:1  из 2", b.txtRecPos.Text)
                 b.btnNext.PerformClick()
                 Assert.Equal("Запись:2  из 2", b.txtRecPos.Text)
                 Assert.Equal("К-2|Карелия|гранулит", b.txtSampNo.Text & "|" & b.txtLoc.Text & "|" & b.txtDescr1.Text)
                 Assert.Equal("1 2 3 4 5 6 7", Counts(b))
                 ' Next on the last record likewise stays at 2 of 2.
                 b.btnNext.PerformClick()
                 Assert.Equal("Запись:2  из 2", b.txtRecPos.Text)
                 b.btnFirst.PerformClick()
                 b.btnLast.PerformClick()
                 Assert.Equal("Запись:2  из 2", b.txtRecPos.Text)
                 CloseAll()
             End Sub)
    End Sub

    <Fact>
    Public Sub NewOkAndDeleteSamples()
        OnUi(Sub()
                 Dim file As String = NewDbFile()
                 Dim main As frmMain = OpenMain(file)
                 Dim b As frmBrouser = Browser(main)
                 ' Right after New the record count already includes the unsaved sample, and the
                 ' mineral buttons stay disabled until Ok stores it.
                 b.btnAdNew.PerformClick()
                 Assert.False(b.btnGarn.Enabled)
                 Assert.Equal("Запись:2  из 2", b.txtRecPos.Text)
                 b.txtSampNo.Text = "К-2"
                 b.txtLoc.Text = "Карелия"
                 b.txtDescr1.Text = "гранулит"
                 ' The checked box is stored as Slct 1, which the query below reads back through
                 ' SQLite's || concatenation.
                 b.cbxSelect.Checked = True
                 b.btnOk.PerformClick()
                 Assert.True(b.btnGarn.Enabled)
                 Assert.Equal("К-2|Карелия|гранулит|1", Scalar(file, "SELECT SampNo||'|'||Location||'|'||Descr1||'|'||Slct FROM Samples WHERE Cod=2"))
                 ' Sample 1 gets one analysis and sample 2 gets three. After the first delete, the
                 ' single row left in Composition shows that only sample 2's three analyses went.
                 AddAnalyses(file, 1, {1, 0, 0, 0, 0, 0, 0})
                 AddAnalyses(file, 2, {2, 1, 0, 0, 0, 0, 0})
                 ' Delete removes the current sample and its analyses, not the other sample's.
                 Using New Dialogs(DialogResult.Yes)
                     b.btnDel.PerformClick()
                 End Using
                 Assert.Equal("Запись:1  из 1", b.txtRecPos.Text)
                 Assert.Equal(1L, Scalar(file, "SELECT count(*) FROM Samples"))
                 Assert.Equal(1L, Scalar(file, "SELECT count(*) FROM Composition"))
                 ' The one sample left keeps itself but loses its analyses.
                 Using New Dialogs(DialogResult.Yes)
                     b.btnDel.PerformClick()
                 End Using
                 Assert.Equal(1L, Scalar(file, "SELECT count(*) FROM Samples"))
                 Assert.Equal(0L, Scalar(file, "SELECT count(*) FROM Composition"))
                 ' Once the last sample is emptied, Delete is disabled.
                 Assert.False(b.btnDel.Enabled)
                 CloseAll()
             End Sub)
    End Sub

    <Fact>
    Public Sub SearchFindsByLocationAndFilterShowsAllAgain()
        OnUi(Sub()
                 Dim main As frmMain = OpenMain(NewDbFile())
                 Dim b As frmBrouser = Browser(main)
                 ' Together with the blank sample, the file now holds three samples.
                 AddSample(b, "К-2", "Карелия, Беломорье", "гранулит")
                 AddSample(b, "К-3", "Кольский", "эклогит")
                 b.btnFirst.PerformClick()
                 ' As in Jet, LIKE ignores the case of Cyrillic letters.
                 b.txtSearch.Text = "беломор"
                 b.btnSearch.PerformClick()
                 Assert.Equal("Запись:1  из 1", b.txtRecPos.Text)
                 Assert.Equal("К-2", b.txtSampNo.Text)
                 ' While the search result is shown, Search is disabled; the filter button clears
                 ' it, brings back all three samples and enables Search again.
                 Assert.False(b.btnSearch.Enabled)
                 b.btnFilt.PerformClick()
                 Assert.Equal("Запись:1  из 3", b.txtRecPos.Text)
                 Assert.True(b.btnSearch.Enabled)
                 ' A search with no hit says so and shows all samples again.
                 b.txtSearch.Text = "Урал"
                 ' OK answers the no-result message. Seen records it as caption, ": " and text.
                 Using d As New Dialogs(DialogResult.OK)
                     b.btnSearch.PerformClick()
                     Assert.Equal({"PetroExplorer: Поиск не дал результатов!"}, d.Seen)
                 End Using
                 Assert.Equal("Запись:1  из 3", b.txtRecPos.Text)
                 Assert.Equal("", b.txtSearch.Text)
                 CloseAll()
             End Sub)
    End Sub

    <Fact>
    Public Sub MineralButtonsOpenTheCurrentSamplesAnalyses()
        OnUi(Sub()
                 ' The second sample gets t + 1 analyses of type t, so each button's form must
                 ' report a different record count.
                 Dim b As frmBrouser = TwoSamples({2, 3, 4, 5, 6, 7, 8})
                 Dim buttons As Button() = {b.btnGarn, b.btnAmf, b.btnPyr, b.btnFs, b.btnMic, b.btnRocks, b.btnNoname}
                 For t As Integer = 1 To 7
                     buttons(t - 1).PerformClick()
                     ' The form opened by the button is the only MDI child besides the browser.
                     ' Closing it at the end of each pass keeps this Single valid on the next
                     ' pass.
                     Dim frm As Form = b.MdiParent.MdiChildren.Single(Function(f) f IsNot b)
                     ' The current sample has t + 1 analyses of the type, the other sample one.
                     Assert.Equal("Запись:1  из " & (t + 1), Ctl(frm, "txtRecPos").Text)
                     ' The form's name is the assert's message, so a failure names the form whose
                     ' New or Delete button was hidden.
                     Assert.True(Ctl(frm, "btnAdNew").Visible And Ctl(frm, "btnDel").Visible, frm.Name)
                     frm.Close()
                 Next
                 CloseAll()
             End Sub)
    End Sub

    <Fact>
    Public Sub SensorsListOpensTheChosenSensorOnTheSample()
        OnUi(Sub()
                 Dim b As frmBrouser = TwoSamples({2, 0, 3, 0, 0, 0, 0})
                 ' Index 0 is a heading entry, so the one sensor on offer sits at index 1.
                 Assert.Equal({"Доступные сенсоры", "Grt-Pxn геотермометр"}, b.cmbTerm.Items.Cast(Of String)())
                 b.cmbTerm.SelectedIndex = 1
                 b.btnSens.PerformClick()
                 Dim t As frmGrtPxnTerm = b.MdiParent.MdiChildren.OfType(Of frmGrtPxnTerm)().Single()
                 ' Two records match the two type-1 analyses of the current sample; the first
                 ' sample holds only one.
                 Assert.Equal("Запись:1  из 2", t.txtRecPosGrt.Text)
                 CloseAll()
             End Sub)
    End Sub
End Class
