Imports Mono.Data.Sqlite
Imports PetroExplorer

''' <summary>
''' The geothermometers and the barometer on one sample's analyses, stored as the calculation forms
''' store them. Expected values are worked out by hand from the formulas in the forms.
''' </summary>
Public Class SensorTests

    ''' <summary>A database with sample 1 and one analysis of each mineral (a second garnet last).</summary>
    Private Shared Function Db() As String
        Dim file As String = NewDbFile()
        Using cn As New SqliteConnection("Data Source=" & file)
            cn.Open()
            ' Sample Cod 1 must exist first, because every row that Add writes uses SampNo 1, and
            ' the forms show this sample's name (Обр-1) beside each analysis.
            Using cmd As New SqliteCommand("INSERT INTO Samples (Cod, SampNo) VALUES (1, 'Обр-1')", cn)
                cmd.ExecuteNonQuery()
            End Using
            ' frmGarnet: CValue5 Fe3, 6 Fe, 7 Mn, 8 Mg, 9 Ca
            Add(cn, 1, "Grt-1", 5, 0.05, 6, 1.8, 7, 0.1, 8, 0.7, 9, 0.4)
            ' frmAmf: 1 Si, 2 Ti, 3 Al, 4 Cr, 6 Fe3, 7 Fe, 8 Mn, 9 Mg, 10 Ca, 12 Na, 13 K, 17 AlIV, 18 AlVI
            Add(cn, 2, "Hbl-1", 1, 6.5, 2, 0.1, 3, 2.0, 6, 0.3, 7, 1.5, 8, 0.03, 9, 2.5, 10, 1.8, 12, 0.5, 13, 0.2, 17, 1.5, 18, 0.5)
            ' frmPyr: 5 Fe3, 6 Fe, 7 Mn, 8 Mg, 9 Ca
            Add(cn, 3, "Cpx-1", 5, 0.05, 6, 0.25, 7, 0.01, 8, 0.7, 9, 0.9)
            ' frmFs: 8 Ca, 11 Na, 12 K
            Add(cn, 4, "Pl-1", 8, 0.4, 11, 0.6, 12, 0.01)
            ' frmMic: 7 Fe, 9 Mg
            Add(cn, 5, "Bi-1", 7, 1.2, 9, 1.4)
            ' The second garnet goes in last, so it follows Grt-1 when a form browses garnets. Its
            ' Fe3, Mn and Ca columns are not set here.
            Add(cn, 1, "Grt-2", 6, 2.5, 8, 0.3)
        End Using
        ' Only the path is returned. The Using block has already closed the connection before the
        ' main window opens the file.
        Return file
    End Function

    ''' <summary>
    ''' cv is read in pairs: the even index holds a CValue column number and the next one holds its
    ''' value. For example, 8, 0.4, 11, 0.6 writes CValue8 = 0.4 and CValue11 = 0.6. The list must
    ''' have an even length, or cv(i + 1) runs past its end.
    ''' </summary>
    Private Shared Sub Add(ByVal cn As SqliteConnection, ByVal sampType As Integer, ByVal anlNo As String, ByVal ParamArray cv() As Double)
        Dim cols As String = "SampNo, SampType, AnlNo", vals As String = "1, @t, @a"
        Using cmd As New SqliteCommand(cn)
            For i As Integer = 0 To cv.Length - 1 Step 2
                cols &= ", CValue" & CInt(cv(i))
                ' Each parameter is named after its pair's index (@v0, @v2, …), so the names stay
                ' unique, and column names are built from numbers alone.
                vals &= ", @v" & i
                cmd.Parameters.AddWithValue("@v" & i, cv(i + 1))
            Next
            ' The statement can only be built after the loop, when both lists are complete. @t and
            ' @a can still be added afterwards because parameters bind when the command executes.
            cmd.CommandText = "INSERT INTO Composition (" & cols & ") VALUES (" & vals & ")"
            cmd.Parameters.AddWithValue("@t", sampType)
            cmd.Parameters.AddWithValue("@a", anlNo)
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>Opens the database, clicks the menu item and returns the sensor form it opened.</summary>
    Private Shared Function Open(Of T As Form)(ByVal click As Action(Of frmMain)) As T
        ' Every call makes a new database, so each test starts from the same six analyses.
        Dim main As frmMain = OpenMain(Db())
        click(main)
        ' Single fails the test if the click opened no form of type T, or more than one.
        Return main.MdiChildren.OfType(Of T)().Single()
    End Function

    Private Shared Sub Near(ByVal expected As Double, ByVal box As TextBox)
        ' The tolerance is ±0.02 around the hand-worked value, so 606.58 accepts 606.56 to 606.60.
        ' CDbl parses with the current culture, which reads these forms' decimal commas.
        Assert.InRange(CDbl(box.Text), expected - 0.02, expected + 0.02)
    End Sub

    <Fact>
    Public Sub GrtHblBrowsesAndGivesSixTemperatures()
        OnUi(Sub()
                 Dim f = Open(Of frmGrtHblTerm)(Sub(m) m.mnuGrtHblTerm.PerformClick())
                 ' Garnets come in insertion order, so Next shows Grt-2. A second Next followed by
                 ' Prev lands back on record 1 of 2, so Next stops at the last record.
                 f.btnNextGrt.PerformClick()
                 Assert.Equal("Grt-2", f.txtAnlNoGrt.Text)
                 f.btnNextGrt.PerformClick()
                 f.btnPrevGrt.PerformClick()
                 Assert.Equal("Запись:1  из 2", f.txtRecPosGrt.Text)
                 Assert.Equal("Обр-1", f.txtSampNoGrt.Text)
                 ' The amphibole's Mg value 2.5 from Db is displayed with a comma.
                 Assert.Equal("2,5", f.txtMgHbl.Text)
                 f.txtP.Text = "5,5"
                 f.btnCalc.PerformClick()
                 Near(606.58, f.txtT1) : Near(554.94, f.txtT2) : Near(686.78, f.txtT3)
                 Near(598.25, f.txtT4) : Near(589.06, f.txtT5) : Near(630.27, f.txtT6)
                 ' Tmid is the mean of the six: (606.58 + 554.94 + 686.78 + 598.25 + 589.06 +
                 ' 630.27) / 6 = 610.98.
                 Near(610.98, f.txtTmid)
                 Assert.Equal("", f.lblMist.Text)
                 f.btnInfo2.PerformClick()
                 ' The info window opens as a child of the main window, so it is searched for
                 ' there and not on f.
                 Dim info = Global.PetroExplorer.My.MyProject.Forms.frmMain.MdiChildren.OfType(Of frmInfo)().Single()
                 Assert.StartsWith("Krogh Ravna, E.J. Distribution of Fe2+ and Mg", info.txtInfo.Text)
                 CloseAll()
             End Sub)
    End Sub

    <Fact>
    Public Sub GrtCpxReadsCpxAsFrmPyrStoresIt()
        OnUi(Sub()
                 Dim f = Open(Of frmGrtPxnTerm)(Sub(m) m.mnuGrtCpxTerm.PerformClick())
                 ' The three values are CValue5, CValue6 and CValue8 of the frmPyr layout.
                 Assert.Equal("0,05 0,25 0,7", f.txtFeiCpx.Text & " " & f.txtFeCpx.Text & " " & f.txtMgCpx.Text)
                 f.txtP.Text = "5,5"
                 f.btnCalc.PerformClick()
                 Near(550.31, f.txtT1) : Near(542.24, f.txtT2) : Near(652.25, f.txtT3) : Near(500.13, f.txtT4)
                 ' This is the mean of four values: (550.31 + 542.24 + 652.25 + 500.13) / 4 =
                 ' 561.23.
                 Near(561.23, f.txtTmid)
                 Assert.Equal("Ok!", f.lblMist1.Text)
                 CloseAll()
             End Sub)
    End Sub

    <Fact>
    Public Sub GrtCpxOutOfRangeIsFlaggedAndLeftOutOfMean()
        OnUi(Sub()
                 ' The form is reached through the toolbar button, which must open the same form
                 ' as the menu item.
                 Dim f = Open(Of frmGrtPxnTerm)(Sub(m) m.tsGrtCpxTerm.PerformClick())
                 ' A pressure of 200 pushes T1 to 1580.89, above the 1500 limit that the warning
                 ' names.
                 f.txtP.Text = "200"
                 f.btnCalc.PerformClick()
                 Near(1580.89, f.txtT1)
                 Assert.Equal("Недостоверно! Рабочий диапазон: 400<T<1500", f.lblMist1.Text)
                 Assert.Equal("Ok!", f.lblMist2.Text)
                 ' (T2 + T3 + T4) / 3
                 Near(1316.64, f.txtTmid)
                 CloseAll()
             End Sub)
    End Sub

    <Fact>
    Public Sub GrtBiGivesTemperature()
        OnUi(Sub()
                 Dim f = Open(Of frmGntBiTerm)(Sub(m) m.mnuGrtBiTerm.PerformClick())
                 f.txtP.Text = "5,5"
                 f.btnCalc.PerformClick()
                 Near(739.5, f.txtT1)
                 Assert.Equal("Ok!", f.lblMist.Text)
                 CloseAll()
             End Sub)
    End Sub

    <Fact>
    Public Sub CpxHblGivesTemperature()
        OnUi(Sub()
                 Dim f = Open(Of frmPxnHblTerm)(Sub(m) m.mnuHblPxnTerm.PerformClick())
                 f.btnCalc.PerformClick()
                 Near(724.74, f.txtT1)
                 Assert.Equal("Ok!", f.lblMist.Text)
                 CloseAll()
             End Sub)
    End Sub

    <Fact>
    Public Sub HblPlGivesFourTemperatures()
        OnUi(Sub()
                 Dim f = Open(Of frmHblPlTerm)(Sub(m) m.mnuHblPlTerm.PerformClick())
                 f.txtP.Text = "5,5"
                 f.btnCalc.PerformClick()
                 Near(767.16, f.txtT1) : Near(744.32, f.txtT2) : Near(701.11, f.txtT3) : Near(558.57, f.txtT4)
                 ' This is the mean of the four: (767.16 + 744.32 + 701.11 + 558.57) / 4 = 692.79.
                 Near(692.79, f.txtTmid)
                 Assert.Equal("Рассчитано по 4 значениям", f.lblMist3.Text)
                 CloseAll()
             End Sub)
    End Sub

    <Fact>
    Public Sub HblBarGivesTwoPressures()
        OnUi(Sub()
                 Dim f = Open(Of frmHblBar)(Sub(m) m.tsHblBar.PerformClick())
                 f.btnCalc.PerformClick()
                 ' Pmid is the mean of the two pressures: (6.14 + 6.38) / 2 = 6.26.
                 Near(6.14, f.txtP1) : Near(6.38, f.txtP2) : Near(6.26, f.txtPmid)
                 Assert.Equal("Точность +/- 0.5 kbar", f.lblMist.Text)
                 CloseAll()
             End Sub)
    End Sub
    <Fact>
    Public Sub EachOpensPagesAndCalculatesOnADatabaseWithoutAnalyses()
        OnUi(Sub()
                 ' The database is a bare template copy with nothing inserted, so every form has
                 ' to browse and calculate with no analyses present.
                 Dim main As frmMain = OpenMain(NewDbFile())
                 main.mnuGrtHblTerm.PerformClick() : main.mnuGrtCpxTerm.PerformClick() : main.mnuGrtBiTerm.PerformClick()
                 main.mnuHblPxnTerm.PerformClick() : main.mnuHblPlTerm.PerformClick() : main.tsHblBar.PerformClick()
                 ' Any frmBrouser child is left out, so the six clicks must have opened exactly
                 ' six other forms.
                 Dim sensors = main.MdiChildren.Where(Function(f) Not TypeOf f Is frmBrouser).ToList()
                 Assert.Equal(6, sensors.Count)
                 Dim inside As Func(Of Control, IEnumerable(Of Control)) = Nothing
                 ' The lambda is declared as Nothing first so that its body can call itself. It
                 ' yields every nested control, with children listed before their parent.
                 inside = Function(c) c.Controls.Cast(Of Control)().SelectMany(Function(k) inside(k).Concat({k}))
                 Using New Dialogs(DialogResult.OK)
                     For Each b As Button In sensors.SelectMany(inside).OfType(Of Button)()
                         ' Like is VB's pattern match, so names such as btnPrevGrt and btnNextHbl
                         ' are clicked. The test passes if none of these clicks throws.
                         If b.Name Like "btnPrev*" OrElse b.Name Like "btnNext*" OrElse b.Name = "btnCalc" Then b.PerformClick()
                     Next
                 End Using
                 ' CloseAll closes the database and every open form, so the next test's OpenMain
                 ' finds no leftover windows.
                 CloseAll()
             End Sub)
    End Sub
End Class
