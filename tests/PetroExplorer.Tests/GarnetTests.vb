Imports PetroExplorer

''' <summary>
''' Garnet form and the classification diagram. Expected values were worked out in python3 from
''' the formulas in frmGarnet.CalcAndCard.vb and frmKlassDgrm.vb.
''' </summary>
Public Class GarnetTests

    Private Const Analysis As String = "37,2 0,1 20,4 0,05 0 30,1 1,2 5,5 5,4 0,03 0"

    ''' <summary>The garnet form opened by the browser's button, with the analysis typed.</summary>
    Private Shared Function TypedGarnet(ByVal values As String) As frmGarnet
        OpenMain(NewDbFile())
        Dim f As frmGarnet = CalcForms.FromBrowser(Of frmGarnet)("btnGarn")
        CalcForms.Fill(f, values)
        Return f
    End Function

    <Fact>
    Public Sub CalcMenusWithoutAnalysesSayso()
        OnUi(Sub()
                 Dim main As frmMain = OpenMain(NewDbFile())
                 Using d As New Dialogs(DialogResult.OK)
                     main.mnuGarnet.PerformClick()
                     main.mnuAmf.PerformClick()
                     main.mnuPyr.PerformClick()
                     main.mnuFs.PerformClick()
                     main.mnuMic.PerformClick()
                     main.mnuRock.PerformClick()
                     main.mnuNoname.PerformClick()
                     Assert.Equal(Enumerable.Repeat("PetroExplorer: Анализы отсутствуют!", 7), d.Seen)
                 End Using
                 Assert.Empty(Application.OpenForms.OfType(Of frmGarnet)())
                 CloseAll()
             End Sub)
    End Sub

    <Fact>
    Public Sub OkSumsAndCalcGivesFormulaSavedForReopening()
        OnUi(Sub()
                 Dim f As frmGarnet = TypedGarnet(Analysis)
                 f.btnOk.PerformClick()
                 Assert.Equal("99,98", f.txtSum.Text)
                 f.btnCalc.PerformClick()
                 ' 8 cations; Fe3+ from the charge missing to 24.
                 CalcForms.Near(2.9311, f.txtSi) : CalcForms.Near(1.894, f.txtAl) : CalcForms.Near(0.2334, f.txtFei)
                 CalcForms.Near(1.7466, f.txtFe) : CalcForms.Near(0.6455, f.txtMg) : CalcForms.Near(0.4557, f.txtCa)
                 CalcForms.Near(22.0478, f.txtPyrop) : CalcForms.Near(59.6542, f.txtAlm) : CalcForms.Near(2.7345, f.txtSpess)
                 CalcForms.Near(1.7051, f.txtAndr) : CalcForms.Near(13.8357, f.txtGross) : CalcForms.Near(0.0227, f.txtUvar)
                 CalcForms.Near(100, f.txtSummin) : CalcForms.Near(1.7587, f.txtNg) : CalcForms.Near(11.3596, f.txtA0)
                 CalcForms.Near(0.5965, f.txtXfe) : CalcForms.Near(0.2828, f.txtModmg)
                 f.btnClose.PerformClick()
                 CalcForms.Main.mnuGarnet.PerformClick()
                 Dim g As frmGarnet = Application.OpenForms.OfType(Of frmGarnet)().Single()
                 Assert.False(g.btnAdNew.Visible)
                 Assert.Equal("Запись:1  из 1", g.txtRecPos.Text)
                 Assert.Equal("0,233", g.txtFei.Text)
                 Assert.Equal("59,654", g.txtAlm.Text)
                 CloseAll()
             End Sub)
    End Sub

    <Fact>
    Public Sub OkWithFiftyOrLessOrAnEmptyBoxRefusesCalc()
        OnUi(Sub()
                 Dim f As frmGarnet = TypedGarnet(Analysis)
                 f.btnOk.PerformClick()
                 CalcForms.Fill(f, "40 0 10 0 0 0 0 0 0 0 0")
                 Using d As New Dialogs(DialogResult.OK)
                     f.btnOk.PerformClick()
                     Assert.Equal("50,00", f.txtSum.Text)
                     Assert.False(f.btnCalc.Enabled)
                     Assert.Contains("PetroExplorer: Недостаточно данных для расчета!", d.Seen)
                     f.txtInput6.Text = ""
                     f.btnOk.PerformClick()
                     Assert.Contains("PetroExplorer: Некорректные данные в полях ввода!", d.Seen)
                 End Using
                 CloseAll()
             End Sub)
    End Sub

    <Fact>
    Public Sub DrawPlotsMarkerOnDiagramWhichSavesAsJpeg()
        OnUi(Sub()
                 Dim f As frmGarnet = TypedGarnet(Analysis)
                 f.btnOk.PerformClick()
                 f.btnDgrm.PerformClick()
                 Dim d As frmKlassDgrm = Global.PetroExplorer.My.MyProject.Forms.frmKlassDgrm
                 Application.DoEvents()
                 Assert.Equal("Диаграмма 4. Диаграмма состава гранатов 1", d.lblNdiag.Text)
                 ' The lowest grid line parallel to the base reaches the right side.
                 Dim w As Integer = d.pictDgrm.Width, y As Integer = d.pictDgrm.Height - 45 - CInt((w - 90) / 20 * Math.Sqrt(3))
                 Assert.Contains(Enumerable.Range(y - 1, 3), Function(py) CType(d.pictDgrm.Image, Bitmap).GetPixel(w - 45 - (w - 90) \ 20 - 3, py).R < 250)
                 ' Before Calc every share is 0: nothing to plot.
                 Using dlg As New Dialogs(DialogResult.OK)
                     f.btnDraw.PerformClick()
                     Application.DoEvents()
                     Assert.Contains("PetroExplorer: Недостаточно данных для расчета!", dlg.Seen)
                 End Using
                 f.btnCalc.PerformClick()
                 f.btnDraw.PerformClick()
                 Application.DoEvents()
                 ' Alm+Spess 62,388 (left), Pyr 22,048 (right), Gross 13,836 (top).
                 CalcForms.MarkerAt(d, 0, 62.388, 22.048, 13.836)
                 d.cmbMark.SelectedIndex = 14
                 f.btnDraw.PerformClick()
                 Application.DoEvents()
                 CalcForms.MarkerAt(d, 14, 62.388, 22.048, 13.836)
                 Dim file As String = Path.Combine(Path.GetDirectoryName(DbGuide.DbPath), "grt.jpg")
                 Using New Dialogs(DialogResult.OK, file)
                     d.btnSaveImage.PerformClick()
                 End Using
                 Using img As Image = Image.FromFile(file)
                     Assert.Equal(Imaging.ImageFormat.Jpeg, img.RawFormat)
                 End Using
                 ' A cancelled save writes nothing, not even under the last name.
                 System.IO.File.Delete(file)
                 Using New Dialogs(DialogResult.Cancel)
                     d.btnSaveImage.PerformClick()
                 End Using
                 Assert.False(System.IO.File.Exists(file))
                 CloseAll()
             End Sub)
    End Sub
End Class

''' <summary>Shared steps of the garnet, amphibole and pyroxene tests.</summary>
Friend Module CalcForms

    ''' <summary>Clicks the browser's button for a mineral and returns the form it opened.</summary>
    Function FromBrowser(Of T As Form)(ByVal button As String) As T
        Dim br As frmBrouser = Application.OpenForms.OfType(Of frmBrouser)().Single()
        CType(Ctl(br, button), Button).PerformClick()
        Return Application.OpenForms.OfType(Of T)().Single()
    End Function

    ''' <summary>Types the values, separated by spaces, into the form's txtInput1, txtInput2 ...</summary>
    Sub Fill(ByVal f As Form, ByVal values As String)
        Dim v() As String = values.Split(" "c)
        For i As Integer = 0 To v.Length - 1
            Ctl(f, "txtInput" & (i + 1)).Text = v(i)
        Next
    End Sub

    ''' <summary>The box shows the value to its three decimals.</summary>
    Sub Near(ByVal expected As Double, ByVal box As TextBox)
        Assert.InRange(CDbl(box.Text), expected - 0.0011, expected + 0.0011)
    End Sub

    ReadOnly Property Main As frmMain
        Get
            Return Global.PetroExplorer.My.MyProject.Forms.frmMain
        End Get
    End Property

    ''' <summary>
    ''' The diagram's picture holds marker mark centred where the triangle puts the point of the
    ''' three shares (left, right and top corners): the base from 45 to Width-45 at Height-45.
    ''' </summary>
    Sub MarkerAt(ByVal d As frmKlassDgrm, ByVal mark As Integer, ByVal left As Double, ByVal right As Double, ByVal top As Double)
        Dim side As Double = d.pictDgrm.Width - 90
        Dim sum As Double = left + right + top
        left = left / sum * 100 : top = top / sum * 100
        Dim x As Double = d.pictDgrm.Width - 45 - (left + top / 2) * side / 100
        Dim y As Double = d.pictDgrm.Height - 45 - top * side / 100 * Math.Sqrt(3) / 2
        Dim expected As Color = CType(d.imlMark.Images(mark), Bitmap).GetPixel(8, 8)
        Assert.Equal(expected.ToArgb(), CType(d.pictDgrm.Image, Bitmap).GetPixel(CInt(x), CInt(y)).ToArgb())
    End Sub
End Module
