Imports PetroExplorer

Public Class RockTests

    <Fact>
    Public Sub CalcGivesModulesNormDensityAndLiquidusThatReopen()
        OnUi(Sub()
                 Dim main As frmMain = OpenMain(NewDbFile())
                 main.MdiChildren.OfType(Of frmBrouser)().Single().btnRocks.PerformClick()
                 Dim frm As frmRock = Application.OpenForms.OfType(Of frmRock)().Single()
                 ' SiO2 … P2O5, H2O+, H2O-, then CO2, SO3, S, F, Cl, Sr, Ba, Ni, Cr at 0, Zr 150 ppm, other 0.
                 Dim oxides() As String = {"50", "1,5", "15", "3", "8", "0,2", "7", "10", "2,5", "0,9", "0,2", "0,5", "0,1"}
                 ' Of boxes 14 to 24, only box 23 (Zr) gets 150, and the rest get 0.
                 For i As Integer = 1 To 24
                     Ctl(frm, "txtInput" & i).Text = If(i <= 13, oxides(i - 1), If(i = 23, "150", "0"))
                 Next
                 frm.btnOk.PerformClick()
                 ' The 13 oxides add to 98,90. The extra 0,02 can only come from box 23, the only
                 ' other box that is not zero.
                 Assert.Equal("98,92", frm.txtSum.Text)
                 frm.btnCalc.PerformClick()
                 ' Worked out by hand from the formulas: modules ГМ…Na2O+K2O, X ratios, the norm's 32 boxes,
                 ' density, differentiation index, liquidus T from SiO2 recast to 100.
                 Dim names As New List(Of String)
                 ' The names cover 9 modules, 4 X ratios, 32 norm boxes and 3 further results: 48
                 ' boxes, in the same order as expected.
                 For i As Integer = 1 To 9 : names.Add("txtLitMod" & i) : Next
                 names.AddRange({"txtXFei", "txtXMgFet", "txtXMgFe", "txtXCaNa"})
                 For i As Integer = 1 To 32 : names.Add("txtNorm" & i) : Next
                 names.AddRange({"txtDens", "txtDiffInd", "txtTIiq"})
                 ' Norm boxes not set below are expected to show 0,00.
                 Dim norm(31) As String
                 For i As Integer = 0 To 31 : norm(i) = "0,00" : Next
                 norm(0) = "0,86" : norm(1) = "48,20" : norm(2) = "5,32" : norm(7) = "17,26" : norm(8) = "18,78"
                 ' The nine non-zero norm entries add to 98,11, which matches the last box, 98,12,
                 ' to rounding.
                 norm(16) = "2,85" : norm(17) = "4,35" : norm(19) = "0,46" : norm(20) = "0,03" : norm(31) = "98,12"
                 Dim expected As New List(Of String)({"0,55", "0,10", "1,10", "0,36", "0,23", "0,30", "2,78", "2,67", "3,40", "25,23", "53,84", "60,93", "68,85"})
                 expected.AddRange(norm)
                 expected.AddRange({"3,02", "27,33", "1203,50"})
                 Dim shown As List(Of String) = names.Select(Function(n) Ctl(frm, n).Text).ToList()
                 ' The text is compared exactly, so the two-decimal format is part of the check.
                 Assert.Equal(expected, shown)
                 Assert.Equal("Гипергидролизат", frm.txtLitotype.Text)
                 frm.btnClose.PerformClick()
                 main.mnuRock.PerformClick()
                 frm = Application.OpenForms.OfType(Of frmRock)().Single()
                 ' After reopening, the values are compared as numbers, because values read back
                 ' from the database may lose their trailing zeros.
                 Assert.Equal(shown.Select(Function(t) CDbl(t)), names.Select(Function(n) CDbl(Ctl(frm, n).Text)))
                 Assert.Equal("Гипергидролизат", frm.txtLitotype.Text)
                 CloseAll()
             End Sub)
    End Sub
End Class
