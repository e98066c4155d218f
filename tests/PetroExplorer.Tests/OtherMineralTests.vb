Imports PetroExplorer

Public Class OtherMineralTests

    ' SiO2 TiO2 Al2O3 Cr2O3 Fe2O3 FeO MnO MgO CaO Na2O K2O H2O of an olivine.
    Private Shared ReadOnly Oxides() As String = {"40", "0,1", "0,3", "0,05", "0,5", "11,5", "0,2", "46,5", "0,3", "0,05", "0,05", "0,2"}

    ''' <summary>
    ''' The helper opens the unnamed-mineral form from the browser, types the 12 oxides, sets a
    ''' 4-oxygen basis and presses Ok. Calc is left to the caller.
    ''' </summary>
    Private Shared Function Typed(ByVal main As frmMain) As frmNoname
        main.MdiChildren.OfType(Of frmBrouser)().Single().btnNoname.PerformClick()
        Dim frm As frmNoname = Application.OpenForms.OfType(Of frmNoname)().Single()
        ' Boxes txtInput1 to txtInput12 take Oxides(0) to Oxides(11).
        For i As Integer = 1 To 12
            Ctl(frm, "txtInput" & i).Text = Oxides(i - 1)
        Next
        ' txtOcalc holds the oxygen basis that the cations are recast to.
        frm.txtOcalc.Text = "4"
        frm.btnOk.PerformClick()
        Return frm
    End Function

    <Fact>
    Public Sub CalcGivesCationsOnTheOxygenBasisThatReopen()
        OnUi(Sub()
                 Dim main As frmMain = OpenMain(NewDbFile())
                 Dim frm As frmNoname = Typed(main)
                 ' The sum is 40+0,1+0,3+0,05+0,5+11,5+0,2+46,5+0,3+0,05+0,05+0,2 = 99,75.
                 Assert.Equal("99,75", frm.txtSum.Text)
                 frm.btnCalc.PerformClick()
                 frm.btnClose.PerformClick()
                 ' Reopening from the menu shows the row that Calc saved.
                 main.mnuNoname.PerformClick()
                 frm = Application.OpenForms.OfType(Of frmNoname)().Single()
                 ' Cations on 4 oxygens and X of Fe, Mg, Mn, Ca, worked out by hand; saved "0,00" reads back as 0.
                 Assert.Equal({"0,99", "0", "0,01", "0", "0,01", "0,24", "0", "1,72", "0,01", "0", "0", "0,03", "0,12", "0,87", "0", "0"},
                              {frm.txtSi.Text, frm.txtTi.Text, frm.txtAl.Text, frm.txtCr.Text, frm.txtFei.Text, frm.txtFe.Text,
                               frm.txtMn.Text, frm.txtMg.Text, frm.txtCa.Text, frm.txtNa.Text, frm.txtK.Text, frm.txtOH.Text,
                               frm.txtXfe.Text, frm.txtXmg.Text, frm.txtXmn.Text, frm.txtXca.Text})
                 CloseAll()
             End Sub)
    End Sub

    <Fact>
    Public Sub RecalculateAsOpensTheRowInThatForm()
        OnUi(Sub()
                 Dim main As frmMain = OpenMain(NewDbFile())
                 ' Button, its form, the box where that form shows MgO 46,5.
                 For Each c In {Tuple.Create("btnGart", GetType(frmGarnet), "txtInput8"), Tuple.Create("btnPyr", GetType(frmPyr), "txtInput8"),
                                Tuple.Create("btnFs", GetType(frmFs), "txtInput7"), Tuple.Create("btnMic", GetType(frmMic), "txtInput9"),
                                Tuple.Create("btnAmf", GetType(frmAmf), "txtInput9")}
                     ' Each pass types a fresh form, because the recalculate button disposes the
                     ' one it came from.
                     Dim frm As frmNoname = Typed(main)
                     CType(Ctl(frm, c.Item1), Button).PerformClick()
                     Assert.True(frm.IsDisposed)
                     ' Exactly one open form has the target type, so the previous pass must have
                     ' closed its own.
                     Dim opened As Form = Application.OpenForms.Cast(Of Form)().Single(Function(f) f.GetType() Is c.Item2)
                     Assert.Equal("Запись:1  из 1", Ctl(opened, "txtRecPos").Text)
                     ' SiO2 is in txtInput1 on every form, but MgO's box differs from form to
                     ' form, as the tuple gives it.
                     Assert.Equal({"40", "46,5"}, {Ctl(opened, "txtInput1").Text, Ctl(opened, c.Item3).Text})
                     ' The form is closed so that the next pass and CloseAll do not find it.
                     opened.Close()
                 Next
                 CloseAll()
             End Sub)
    End Sub

    <Fact>
    Public Sub ZeroSumLeavesCalcShut()
        OnUi(Sub()
                 Dim br As frmBrouser = OpenMain(NewDbFile()).MdiChildren.OfType(Of frmBrouser)().Single()
                 For Each button As String In {"btnFs", "btnMic", "btnRocks", "btnNoname"}
                     CType(Ctl(br, button), Button).PerformClick()
                     ' The form that was opened last is the last entry in OpenForms.
                     Dim frm As Form = Application.OpenForms(Application.OpenForms.Count - 1)
                     ' With nothing typed, Ok sums to 0,00 and Calc stays disabled on each of the
                     ' four forms.
                     CType(Ctl(frm, "btnOk"), Button).PerformClick()
                     Assert.Equal("0,00", Ctl(frm, "txtSum").Text)
                     Assert.False(Ctl(frm, "btnCalc").Enabled)
                     frm.Close()
                 Next
                 CloseAll()
             End Sub)
    End Sub

    <Fact>
    Public Sub NotANumberIsSavedAndShownAgain()
        OnUi(Sub()
                 Dim main As frmMain = OpenMain(NewDbFile())
                 Dim frm As frmNoname = CalcForms.FromBrowser(Of frmNoname)("btnNoname")
                 ' A quartz: no Fe, Mg, Mn or Ca, so each X is 0/0.
                 CalcForms.Fill(frm, "99,6 0,1")
                 ' On a basis of 2 oxygens, SiO2 gives Si as 1.
                 frm.txtOcalc.Text = "2"
                 frm.btnOk.PerformClick()
                 frm.btnCalc.PerformClick()
                 frm.btnClose.PerformClick()
                 main.mnuNoname.PerformClick()
                 frm = Application.OpenForms.OfType(Of frmNoname)().Single()
                 Assert.Equal("1", frm.txtSi.Text)
                 ' CStr(Double.NaN) is the current culture's text for NaN. The X values come back
                 ' from the database as that same text.
                 Assert.All({frm.txtXfe, frm.txtXmg, frm.txtXmn, frm.txtXca}, Sub(box) Assert.Equal(CStr(Double.NaN), box.Text))
                 CloseAll()
             End Sub)
    End Sub
End Class
