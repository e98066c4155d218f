Imports Mono.Data.Sqlite
Imports PetroExplorer

''' <summary>
''' Menu Диаграммы → Гранаты (frmDgrmEdit, TypeDgrm 1) over two garnets stored as frmGarnet stores
''' them. Values worked out in python from frmGarnet.btnCalc's formulas:
''' Г-1 (selected): SiO2 38,2 TiO2 0,05 Al2O3 21,6 Cr2O3 0,02 FeO 29,5 MnO 1,2 MgO 6,1 CaO 3,3;
''' Г-2: SiO2 39,5 TiO2 0,1 Al2O3 22,1 Cr2O3 0,05 FeO 22,4 MnO 0,6 MgO 9,8 CaO 5,4 Na2O 0,03.
''' </summary>
Public Class DiagramEditorTests

    ' InpValue1-12, CValue1-11, Minal1-7, ParValue1-2, ModValue1-5 (XFe, XMg, ModMg, XMn, XCa).
    Private Shared ReadOnly Grt1 As Double() = {38.2, 0.05, 21.6, 0.02, 0, 29.5, 1.2, 6.1, 3.3, 0, 0, 99.97,
        2.997, 0.003, 1.997, 0.001, 0.002, 1.93, 0.08, 0.713, 0.277, 0, 0,
        23.763, 64.337, 2.657, 0.01, 9.227, 0.006, 100, 1.792, 11.541, 0.643, 0.238, 0.312, 0.027, 0.092}
    Private Shared ReadOnly Grt2 As Double() = {39.5, 0.1, 22.1, 0.05, 0, 22.4, 0.6, 9.8, 5.4, 0.03, 0, 99.98,
        3.001, 0.006, 1.978, 0.003, 0.01, 1.411, 0.039, 1.109, 0.439, 0.004, 0,
        36.995, 47.061, 1.288, 0.073, 14.561, 0.022, 100, 1.771, 11.539, 0.471, 0.37, 0.587, 0.013, 0.147}
    Private Shared ReadOnly Red As Color = Color.FromArgb(230, 0, 0)
    Private Shared ReadOnly Blue As Color = Color.FromArgb(0, 60, 255)

    Private Shared Sub AddGarnet(ByVal cn As SqliteConnection, ByVal anl As String, ByVal slct As Boolean, ByVal v As Double())
        Dim cols As New List(Of String) From {"SampNo", "SampType", "AnlNo", "Descr1", "Slct"}
        For Each g In {"InpValue:12", "CValue:11", "Minal:7", "ParValue:2", "ModValue:5"}
            For i As Integer = 1 To CInt(g.Split(":"c)(1))
                cols.Add(g.Split(":"c)(0) & i)
            Next
        Next
        Using cmd As New SqliteCommand("INSERT INTO Composition (" & String.Join(",", cols) & ") VALUES (@" & String.Join(",@", cols) & ")", cn)
            Dim vals As New List(Of Object) From {1, 1, anl, "1", slct}
            vals.AddRange(v.Cast(Of Object)())
            For i As Integer = 0 To cols.Count - 1
                cmd.Parameters.AddWithValue("@" & cols(i), vals(i))
            Next
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>The editor for garnets, from the menu of a database holding Г-1 and Г-2.</summary>
    Private Shared Function OpenEditor() As frmDgrmEdit
        Dim file As String = NewDbFile()
        Using cn As New SqliteConnection("Data Source=" & file)
            cn.Open()
            Using cmd As New SqliteCommand("INSERT INTO Samples (SampNo) VALUES (@n)", cn)
                cmd.Parameters.AddWithValue("@n", "Обр-1")
                cmd.ExecuteNonQuery()
            End Using
            AddGarnet(cn, "Г-1", True, Grt1)
            AddGarnet(cn, "Г-2", False, Grt2)
        End Using
        Dim main As frmMain = OpenMain(file)
        main.mnuDgrmGrt.PerformClick()
        Return main.MdiChildren.OfType(Of frmDgrmEdit)().Single()
    End Function

    ''' <summary>Presses a button and answers any message it shows; returns what was shown.</summary>
    Private Shared Function Press(ByVal b As Button) As List(Of String)
        Using d As New Dialogs(DialogResult.OK)
            b.PerformClick()
            Application.DoEvents()
            Return d.Seen
        End Using
    End Function

    ''' <summary>The point with shares x, y, z of the triangle left (X), right (Y) and apex (Z),
    ''' drawn 45 px inside the box on a base of Width - 90.</summary>
    Private Shared Function TrianglePoint(ByVal f As frmDgrmEdit, ByVal x As Double, ByVal y As Double, ByVal z As Double) As Point
        Dim w As Integer = f.pbDgrm.Width, baseY As Integer = f.pbDgrm.Height - 45
        Dim s As Double = x + y + z
        Dim apexX As Double = w / 2, apexY As Double = baseY - (w - 90) / 2 * Math.Sqrt(3)
        Return New Point(CInt((x * 45 + y * (w - 45) + z * apexX) / s), CInt((y * baseY + x * baseY + z * apexY) / s))
    End Function

    Private Shared Function PixelAt(ByVal img As Image, ByVal p As Point) As Color
        Return CType(img, Bitmap).GetPixel(p.X, p.Y)
    End Function

    <Fact>
    Public Sub TriangleAlmSpessGrossPyrPlacesEachGarnetAndSavesJpeg()
        OnUi(Sub()
                 Dim f As frmDgrmEdit = OpenEditor()
                 ' X = Alm+Spess, Y = Gross, Z = Pyr, built from the list with the v and + buttons.
                 f.lstMin.SelectedItem = "Alm" : f.btnX.PerformClick()
                 f.btnPlusX.PerformClick()
                 f.lstMin.SelectedItem = "Spess" : f.btnX.PerformClick()
                 f.lstMin.SelectedItem = "Gross" : f.btnY.PerformClick()
                 f.lstMin.SelectedItem = "Pyr" : f.btnZ.PerformClick()
                 Assert.Equal("Alm+Spess", f.txtX.Text)
                 Assert.Empty(Press(f.btnDraw))
                 Dim p1 As Point = TrianglePoint(f, 64.337 + 2.657, 9.227, 23.763)
                 Dim p2 As Point = TrianglePoint(f, 47.061 + 1.288, 14.561, 36.995)
                 Assert.Equal(Red, PixelAt(f.pbDgrm.Image, p1))
                 Assert.Equal(Red, PixelAt(f.pbDgrm.Image, p2))
                 ' The 10 % grid line reaches the right side: a grid pixel 5 px left of its end.
                 Dim endOf10 As Point = TrianglePoint(f, 0, 90, 10)
                 Assert.NotEqual(Color.FromArgb(255, 255, 255), PixelAt(f.pbDgrm.Image, New Point(endOf10.X - 5, endOf10.Y)))

                 Dim jpg As String = Path.Combine(Path.GetTempPath(), "petro-tests", Guid.NewGuid().ToString("N") & ".jpg")
                 Using New Dialogs(DialogResult.OK, jpg)
                     f.btnSaveImage.PerformClick()
                 End Using
                 Using img As Image = Image.FromFile(jpg)
                     Dim c As Color = PixelAt(img, p1)
                     Assert.True(c.R > 180 AndAlso c.G < 60 AndAlso c.B < 60, c.ToString())
                 End Using
                 CloseAll()
             End Sub)
    End Sub

    <Fact>
    Public Sub XYDiagramXMgAgainstMgOFeOWithEmptyZ()
        OnUi(Sub()
                 Dim f As frmDgrmEdit = OpenEditor()
                 f.optDig.Checked = True
                 f.txtX.Text = "XMg"
                 f.txtY.Text = "MgO/FeO"
                 ' Z stays empty: no "Неверный формат ввода" for it.
                 Assert.Empty(Press(f.btnDraw))
                 ' Each axis runs to its largest value + 10 %: X to 0,37*1,1, Y to (9,8/22,4)*1,1.
                 Dim w As Integer = f.pbDgrm.Width - 90, h As Integer = f.pbDgrm.Height - 90
                 Dim toPoint = Function(x As Double, y As Double) New Point(CInt(45 + x / 0.407 * w), CInt(45 + h - y / (0.4375 * 1.1) * h))
                 Assert.Equal(Red, PixelAt(f.pbDgrm.Image, toPoint(0.238, 6.1 / 29.5)))
                 Assert.Equal(Red, PixelAt(f.pbDgrm.Image, toPoint(0.37, 9.8 / 22.4)))
                 ' No garnet holds K2O: both axes run to 1 and the points sit at the origin.
                 f.txtX.Text = "K2O"
                 f.txtY.Text = "K2O"
                 Assert.Empty(Press(f.btnDraw))
                 Assert.Equal(Red, PixelAt(f.pbDgrm.Image, New Point(45, 45 + h)))
                 CloseAll()
             End Sub)
    End Sub

    <Fact>
    Public Sub DrawWithTheDatabaseFileGoneWarnsAndKeepsTheForm()
        OnUi(Sub()
                 Dim f As frmDgrmEdit = OpenEditor()
                 f.txtX.Text = "SiO2" : f.txtY.Text = "FeO" : f.txtZ.Text = "MgO"
                 File.Move(DbGuide.DbPath, DbGuide.DbPath & ".gone")
                 Assert.Equal({"PetroExplorer: Недостаточно данных для расчета!"}, Press(f.btnDraw))
                 Assert.False(f.IsDisposed)
                 CloseAll()
             End Sub)
    End Sub

    <Fact>
    Public Sub OnlySelectedDrawsSelectedAnalysesAndRedrawAddsTheRestWithAnotherMarker()
        OnUi(Sub()
                 Dim f As frmDgrmEdit = OpenEditor()
                 f.txtX.Text = "Alm+Spess" : f.txtY.Text = "Gross" : f.txtZ.Text = "Pyr"
                 f.cbxSelect.Checked = True
                 Assert.Empty(Press(f.btnDraw))
                 Dim p1 As Point = TrianglePoint(f, 64.337 + 2.657, 9.227, 23.763)
                 Dim p2 As Point = TrianglePoint(f, 47.061 + 1.288, 14.561, 36.995)
                 Assert.Equal(Red, PixelAt(f.pbDgrm.Image, p1))
                 Assert.NotEqual(Red, PixelAt(f.pbDgrm.Image, p2))

                 f.cbxSelect.Checked = False
                 f.cmbMark.SelectedIndex = 6     ' 7 - Romb Blue
                 Assert.Empty(Press(f.btnReDraw))
                 Assert.Equal(Blue, PixelAt(f.pbDgrm.Image, p2))
                 CloseAll()
             End Sub)
    End Sub

    <Fact>
    Public Sub FormulaIsWorkedOutLeftToRightWithTimesAndDivideFirst()
        Assert.Equal(4.0, DgrmEdit.Interpritate("8/2*2-5+1"))
    End Sub
End Class
