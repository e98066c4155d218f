Imports PetroExplorer

Public Class FeldsparTests

    <Fact>
    Public Sub CalcGivesFiveCationFormulaThatReopens()
        OnUi(Sub()
                 Dim main As frmMain = OpenMain(NewDbFile())
                 ' The browser's feldspar button opens frmFs for the blank sample a new file
                 ' starts with.
                 main.MdiChildren.OfType(Of frmBrouser)().Single().btnFs.PerformClick()
                 Dim frm As frmFs = Application.OpenForms.OfType(Of frmFs)().Single()
                 ' Twelve oxide values go into txtInput1..12 in order, with comma decimals. Their
                 ' sum is 55 + 0.1 + 28 + 0.8 + 0.2 + 0.1 + 10.5 + 5.3 + 0.5 = 100.5, shown as
                 ' "100,50".
                 Dim oxides() As String = {"55", "0,1", "28", "0,8", "0,2", "0", "0,1", "10,5", "0", "0", "5,3", "0,5"}
                 Dim boxes() As TextBox = {frm.txtInput1, frm.txtInput2, frm.txtInput3, frm.txtInput4, frm.txtInput5, frm.txtInput6,
                                           frm.txtInput7, frm.txtInput8, frm.txtInput9, frm.txtInput10, frm.txtInput11, frm.txtInput12}
                 For i As Integer = 0 To 11
                     boxes(i).Text = oxides(i)
                 Next
                 frm.btnOk.PerformClick()
                 Assert.Equal("100,50", frm.txtSum.Text)
                 ' After Calc, the form is closed and reopened from the menu, so the values
                 ' checked below are read back from the database rather than left in the form.
                 frm.btnCalc.PerformClick()
                 frm.btnClose.PerformClick()
                 main.mnuFs.PerformClick()
                 frm = Application.OpenForms.OfType(Of frmFs)().Single()
                 ' Cations on 5 (Fe2O3 per Fe 79.85), then Ab/An/Kfs and X of Ca, Na, K: worked out by hand.
                 Assert.Equal({"2,474", "0,003", "1,484", "0,027", "0,008", "0", "0,007", "0,506", "0", "0", "0,462", "0,029",
                               "46,356", "50,766", "2,878", "0,508", "0,464", "0,029"},
                              {frm.txtSi.Text, frm.txtTi.Text, frm.txtAl.Text, frm.txtFei.Text, frm.txtFe.Text, frm.txtMn.Text,
                               frm.txtMg.Text, frm.txtCa.Text, frm.txtBa.Text, frm.txtSr.Text, frm.txtNa.Text, frm.txtK.Text,
                               frm.txtAb.Text, frm.txtAn.Text, frm.txtKfs.Text, frm.txtXca.Text, frm.txtXna.Text, frm.txtXk.Text})
                 ' The file holds exactly one feldspar analysis, the one typed above.
                 Assert.Equal("Запись:1  из 1", frm.txtRecPos.Text)
                 CloseAll()
             End Sub)
    End Sub
End Class
