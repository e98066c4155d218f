Imports PetroExplorer

''' <summary>
''' Pyroxene form. Expected values were worked out in python3 from the formulas in frmPyr.Calc.vb
''' (4 cations, Fe3+ from the charge missing to 12, end-members, Klassif by Morimoto).
''' </summary>
Public Class PyroxeneTests

    ''' <summary>An augite typed into the form that the browser's button opened, then Ok and Calc.</summary>
    Private Shared Function CalculatedAugite() As frmPyr
        ' Each call starts a new database, so this augite is its only pyroxene record.
        OpenMain(NewDbFile())
        Dim f As frmPyr = CalcForms.FromBrowser(Of frmPyr)("btnPyr")
        ' The sum is 51,5+0,6+3,5+0,1+8,5+0,2+14,5+20,3+0,5+0,01 = 99,71.
        CalcForms.Fill(f, "51,5 0,6 3,5 0,1 0 8,5 0,2 14,5 20,3 0,5 0,01")
        f.btnOk.PerformClick()
        ' Calc runs after Ok, so callers receive a form with the formula already worked out.
        f.btnCalc.PerformClick()
        Return f
    End Function

    <Fact>
    Public Sub OkCalcAndKlassifGiveAugiteShownAgainFromMenu()
        OnUi(Sub()
                 Dim f As frmPyr = CalculatedAugite()
                 Assert.Equal("99,71", f.txtSum.Text)
                 ' Near accepts ±0,0011, which is enough for the three decimals shown.
                 CalcForms.Near(1.912, f.txtSi) : CalcForms.Near(0.1531, f.txtAl) : CalcForms.Near(0.0229, f.txtFei)
                 CalcForms.Near(0.2405, f.txtFe) : CalcForms.Near(0.8019, f.txtMg) : CalcForms.Near(0.8072, f.txtCa)
                 ' Aliv is 2 − Si = 2 − 1,912 = 0,088. Alvi is Al − Aliv = 0,1531 − 0,088 =
                 ' 0,0651.
                 CalcForms.Near(0.088, f.txtAliv) : CalcForms.Near(0.0651, f.txtAlvi) : CalcForms.Near(0.0229, f.txtFe2)
                 CalcForms.Near(0.432, f.txtXmg) : CalcForms.Near(0.4349, f.txtXca) : CalcForms.Near(-0.0227, f.txtDif)
                 CalcForms.Near(3.6248, f.txtMin1) : CalcForms.Near(4.7729, f.txtMin4) : CalcForms.Near(23.9289, f.txtMin7)
                 CalcForms.Near(47.9633, f.txtMin8) : CalcForms.Near(15.9035, f.txtMin9) : CalcForms.Near(100, f.txtSummin)
                 f.btnKlassif.PerformClick()
                 Assert.Equal("Ca-Mg-Fe", f.txtGroup.Text)
                 Assert.Equal("Авгит", f.txtSort.Text)
                 Assert.Equal("1", f.txtTd.Text)
                 ' The three shares add to 42,68+14,36+42,96 = 100, shown with two decimals.
                 Assert.Equal(New String() {"42,68", "14,36", "42,96"}, {f.txtEnst.Text, f.txtFslt.Text, f.txtWoll.Text})
                 f.btnClose.PerformClick()
                 ' Reopening from the menu shows that the class and Fe3+ were saved. Fe3+ reads
                 ' back to three decimals as 0,023.
                 CalcForms.Main.mnuPyr.PerformClick()
                 Dim g As frmPyr = Application.OpenForms.OfType(Of frmPyr)().Single()
                 Assert.Equal("Авгит", g.txtSort.Text)
                 Assert.Equal("0,023", g.txtFei.Text)
                 CloseAll()
             End Sub)
    End Sub

    <Fact>
    Public Sub DrawPlotsMarkerOnKlassifsDiagram()
        OnUi(Sub()
                 Dim f As frmPyr = CalculatedAugite()
                 f.btnKlassif.PerformClick()
                 f.btnDgrm.PerformClick()
                 Dim d As frmKlassDgrm = Global.PetroExplorer.My.MyProject.Forms.frmKlassDgrm
                 Application.DoEvents()
                 ' The diagram's title names the group that Klassif found.
                 Assert.Equal("Диаграмма 1. Ca-Mg-Fe пироксены", d.lblNdiag.Text)
                 ' Draw uses marker 0, the first marker in the list.
                 f.btnDraw.PerformClick()
                 Application.DoEvents()
                 ' En 42,68 (left), Fs 14,36 (right), Wo 42,96 (top).
                 CalcForms.MarkerAt(d, 0, 42.68, 14.36, 42.96)
                 CloseAll()
             End Sub)
    End Sub
End Class
