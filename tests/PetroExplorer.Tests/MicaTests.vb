Imports PetroExplorer

Public Class MicaTests

    <Fact>
    Public Sub CalcGivesEightCationFormulaThatReopens()
        OnUi(Sub()
                 Dim main As frmMain = OpenMain(NewDbFile())
                 main.MdiChildren.OfType(Of frmBrouser)().Single().btnMic.PerformClick()
                 Dim frm As frmMic = Application.OpenForms.OfType(Of frmMic)().Single()
                 ' There are 17 values for txtInput1 to txtInput17. Together they add to 99,00, so
                 ' every box counts in the sum.
                 Dim oxides() As String = {"36,5", "3,2", "15", "0", "0", "2", "16", "0,3", "11,5", "0,1", "0,2", "0,2", "9,3", "0,5", "0,2", "3,8", "0,2"}
                 Dim boxes() As TextBox = {frm.txtInput1, frm.txtInput2, frm.txtInput3, frm.txtInput4, frm.txtInput5, frm.txtInput6,
                                           frm.txtInput7, frm.txtInput8, frm.txtInput9, frm.txtInput10, frm.txtInput11, frm.txtInput12,
                                           frm.txtInput13, frm.txtInput14, frm.txtInput15, frm.txtInput16, frm.txtInput17}
                 ' Indexes 0 to 16 pair each value with its box in order.
                 For i As Integer = 0 To 16
                     boxes(i).Text = oxides(i)
                 Next
                 frm.btnOk.PerformClick()
                 Assert.Equal("99,00", frm.txtSum.Text)
                 frm.btnCalc.PerformClick()
                 ' The form is closed and reopened from the menu, so the assertions below check
                 ' the values saved to the database, not only the ones computed.
                 frm.btnClose.PerformClick()
                 main.mnuMic.PerformClick()
                 frm = Application.OpenForms.OfType(Of frmMic)().Single()
                 ' 8 cations, Cl per atom 35.453, OH from H2O+ capped at OH+F+Cl = 2: worked out by hand.
                 Assert.Equal({"2,882", "0,19", "1,396", "0", "0", "0,119", "1,057", "0,02", "1,354", "0,008", "0,006", "0,031", "0,937",
                               "0,125", "0,027", "1,848", "1,118", "0,278", "0,555", "0,433", "0,008", "0,003", "44,861", "27,395"},
                              {frm.txtSi.Text, frm.txtTi.Text, frm.txtAl.Text, frm.txtCr.Text, frm.txtV.Text, frm.txtFei.Text,
                               frm.txtFe.Text, frm.txtMn.Text, frm.txtMg.Text, frm.txtCa.Text, frm.txtBa.Text, frm.txtNa.Text, frm.txtK.Text,
                               frm.txtF.Text, frm.txtCl.Text, frm.txtOH.Text, frm.txtAliv.Text, frm.txtAlvi.Text,
                               frm.txtXmg.Text, frm.txtXfe.Text, frm.txtXmn.Text, frm.txtXca.Text, frm.txtFlog.Text, frm.txtAnn.Text})
                 ' Without Fe2O3, Fe3+ is the charge missing to 22, Ba2+ counted: worked out by hand.
                 CalcForms.Fill(frm, "37 1 9 0 0 0 18 0,3 16 0,1 1,5 0,2 9,8 0 0 0 0")
                 ' Fe2O3, the fifth box, is 0 here, so Fe3+ has to be derived. Ok and Calc run
                 ' again on the still-open form.
                 frm.btnOk.PerformClick()
                 frm.btnCalc.PerformClick()
                 ' Only the two iron values are checked, straight from the form without reopening
                 ' it.
                 Assert.Equal({"0,206", "0,985"}, {frm.txtFei.Text, frm.txtFe.Text})
                 CloseAll()
             End Sub)
    End Sub
End Class
