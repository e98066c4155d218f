Imports PetroExplorer

''' <summary>
''' Amphibole form. Expected values were worked out in python3 from the formulas in frmAmf.Calc.vb
''' (23 oxygens, T-C-B-A allocation, normalised a second time; Cl by 35,45).
''' </summary>
Public Class AmphiboleTests

    ''' <summary>
    ''' Runs the whole form cycle: the oxides are entered, Ok totals them, Calc gives the formula,
    ''' Klassif names the amphibole, and the result is shown again when the form is reopened from
    ''' the main menu.
    ''' </summary>
    <Fact>
    Public Sub OkCalcAndKlassifGivePargasiteShownAgainFromMenu()
        OnUi(Sub()
                 OpenMain(NewDbFile())
                 Dim f As frmAmf = CalcForms.FromBrowser(Of frmAmf)("btnAmf")
                 ' SiO2 TiO2 Al2O3 Cr2O3 V2O3 Fe2O3 FeO MnO MgO CaO BaO Na2O K2O F Cl H2O+ H2O
                 CalcForms.Fill(f, "43,5 1,5 11,8 0 0 0 14,2 0,25 11,6 11,4 0 2 0,9 0,2 0,3 0 0")
                 f.btnOk.PerformClick()
                 ' The total is the plain sum of all seventeen entries, F and Cl included:
                 ' 43,5+1,5+11,8+14,2+0,25+11,6+11,4+2+0,9+0,2+0,3 = 97,65.
                 Assert.Equal("97,65", f.txtSum.Text)
                 f.btnCalc.PerformClick()
                 CalcForms.Near(6.4453, f.txtSi) : CalcForms.Near(1.5547, f.txtAliv) : CalcForms.Near(0.5054, f.txtAlvi)
                 CalcForms.Near(0.3118, f.txtFei) : CalcForms.Near(1.4447, f.txtFe) : CalcForms.Near(2.5602, f.txtMg)
                 CalcForms.Near(1.809, f.txtCa) : CalcForms.Near(0.1704, f.txtNa1) : CalcForms.Near(0.4037, f.txtNa2)
                 CalcForms.Near(0.5738, f.txtSumA) : CalcForms.Near(15.5738, f.txtTot) : CalcForms.Near(0.438, f.txtXmg)
                 CalcForms.Near(0.0943, f.txtF) : CalcForms.Near(0.0758, f.txtCl) : CalcForms.Near(1.8299, f.txtOH)
                 f.btnKlassif.PerformClick()
                 Assert.Equal("Ca амфиболы", f.txtGroup.Text)
                 Assert.Equal("Паргасит", f.txtSort.Text)
                 f.btnClose.PerformClick()
                 CalcForms.Main.mnuAmf.PerformClick()
                 ' Single fails unless exactly one frmAmf is open, so the form closed above must
                 ' be gone.
                 Dim g As frmAmf = Application.OpenForms.OfType(Of frmAmf)().Single()
                 ' The reopened form shows Cl rounded to three places, 0,0758 becoming 0,076.
                 Assert.Equal("0,076", g.txtCl.Text)
                 Assert.Equal("Паргасит", g.txtSort.Text)
                 CloseAll()
             End Sub)
    End Sub

    <Fact>
    Public Sub CalcPressedAgainGivesTheSameFormula()
        OnUi(Sub()
                 OpenMain(NewDbFile())
                 Dim f As frmAmf = CalcForms.FromBrowser(Of frmAmf)("btnAmf")
                 CalcForms.Fill(f, "40,5 1,2 12,5 0 0 4,5 12 0,2 9,5 11,5 0 2,2 1,5 0 0 0 0")
                 f.btnOk.PerformClick()
                 ' The lambda reads the fields only when it is called, so first holds the texts
                 ' after the first Calc and the second call gives those after the second.
                 Dim results = Function() {f.txtSi.Text, f.txtAliv.Text, f.txtFei.Text, f.txtFe.Text, f.txtMg.Text, f.txtTot.Text}
                 f.btnCalc.PerformClick()
                 Dim first As String() = results()
                 ' A second Calc on the same analysis must give the same six texts, so the result
                 ' depends only on the entered analysis and not on values left by the first run.
                 f.btnCalc.PerformClick()
                 Assert.Equal(first, results())
                 CloseAll()
             End Sub)
    End Sub
End Class
