''' <summary>
''' Form that steps through the records of rsAmf and estimates pressure in kbar from hornblende
''' aluminium, using two linear calibrations and their mean. Load opens rsAmf once and every handler
''' shares it; CurrentRecordHbl shows the current row, plus the sample number looked up in Samples.
''' The Next and Prev buttons move the cursor and then call CurrentRecordHbl. Calc reads the text
''' boxes rather than the recordset, so it uses whatever values are on screen. rsAmf is closed
''' either by the close button or when the form closes.
''' </summary>
Public Class frmHblBar

    'переменные таблицы Амфиболы
    Dim rsAmf As ADODB.Recordset
    'переменные таблицы SampHbl
    Dim rsSampHbl As ADODB.Recordset
    Dim sqlSampHbl As String

    Dim nHbl As Integer, sNoHbl As Integer

    '****************************************************************************************
    Private Sub frmHblBar_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        rsAmf = New ADODB.Recordset
        ' In ADO, cursor type 3 is a static cursor and lock type 3 is optimistic locking; a static
        ' cursor supplies the RecordCount and AbsolutePosition values shown in CurrentRecordHbl.
        rsAmf.CursorType = 3
        rsAmf.LockType = 3
        rsAmf.Open(sqlAmf, strConnect, -1, -1)
        CurrentRecordHbl()
        frmMain.tslblInfo.Text = "Hbl геобарометр загружен"
    End Sub

    '****************************************************************************************
    Private Sub CurrentRecordHbl()
        Dim rsSampHbl As ADODB.Recordset
        ' On an empty recordset the method returns and leaves the boxes unchanged. After a move
        ' past either end, the cursor is clamped back to the first or last row, so Next on the
        ' last record stays there.
        If rsAmf.BOF And rsAmf.EOF Then Exit Sub
        If rsAmf.BOF Then rsAmf.MoveFirst()
        If rsAmf.EOF Then rsAmf.MoveLast()

        nHbl = rsAmf.RecordCount
        txtRecPosHbl.Text = "Запись:" & rsAmf.AbsolutePosition & "  из " & nHbl

        ' The SampNo of the amphibole row is matched against Cod in Samples, and the SampNo shown
        ' on the form comes from that Samples row.
        sNoHbl = rsAmf.Fields("SampNo").Value
        rsSampHbl = New ADODB.Recordset
        rsSampHbl.CursorType = 3
        rsSampHbl.LockType = 3
        sqlSampHbl = "Select * from Samples where Cod="
        sqlSampHbl &= sNoHbl
        rsSampHbl.Open(sqlSampHbl, strConnect, -1, -1)
        ' Finally closes the lookup recordset even when reading the field throws; the exception
        ' still propagates.
        Try
            txtSampNoHbl.Text = rsSampHbl.Fields("SampNo").Value
        Finally
            rsSampHbl.Close()
        End Try

        txtAnlNoHbl.Text = rsAmf.Fields("AnlNo").Value
        txtAlHbl.Text = rsAmf.Fields("CValue3").Value
        txtAlivHbl.Text = rsAmf.Fields("CValue17").Value
        txtAlviHbl.Text = rsAmf.Fields("CValue18").Value
    End Sub

    '****************************************************************************************
    Private Sub btnNextHbl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNextHbl.Click
        ' The guard avoids calling MoveNext while already at EOF; CurrentRecordHbl then pulls the
        ' cursor back to the last row.
        If Not rsAmf.EOF Then rsAmf.MoveNext()
        CurrentRecordHbl()
    End Sub

    '****************************************************************************************
    Private Sub btnPrevHbl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrevHbl.Click
        If Not rsAmf.BOF Then rsAmf.MovePrevious()
        CurrentRecordHbl()
    End Sub
    '****************************************************************************************
    Private Sub btnCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalc.Click
        Dim AlT, AlVI, AlIV, AlR As Single
        Dim P1, P2, Pmid As Single

        If rsAmf.BOF And rsAmf.EOF Then
            lblMist.Text = "Недостаточно данных для расчета!"
            Exit Sub
        End If
        ' The text is implicitly converted to Single, so each box must hold numeric text.
        AlT = txtAlHbl.Text
        AlIV = txtAlivHbl.Text
        AlVI = txtAlviHbl.Text
        ' P1 uses total Al. For example, AlT 1.5 gives -3.92+7.545=3.625; a negative result is
        ' clipped to 0.
        P1 = -3.92 + 5.03 * (AlT)
        If P1 < 0 Then
            P1 = 0
        Else
        End If
        ' P2 uses AlIV+AlVI with the same formula on both branches; only the message differs.
        ' Values of 3.37 and above get a warning, and a clipped negative value blanks the message.
        AlR = AlIV + AlVI
        If AlR < 3.37 Then
            P2 = -3.3 + 4.84 * (AlR)
            lblMist.Text = "Точность +/- 0.5 kbar"
            If P2 < 0 Then
                P2 = 0
                lblMist.Text = " "
            Else
            End If
        Else
            P2 = -3.3 + 4.84 * AlR
            lblMist.Text = "Недостоверно при Al>3.37"
        End If
        ' A zero is treated as no estimate, so only nonzero values are averaged. For example, P1
        ' 3.625 and P2 3.96 (AlR 1.5) give 3.7925, shown as 3.79.
        If P1 = 0 Then
            If P2 = 0 Then
                Pmid = 0
            Else
                Pmid = P2
            End If
        Else
            If P2 = 0 Then
                Pmid = P1
            Else
                Pmid = (P1 + P2) / 2
            End If
        End If
        txtP1.Text = Format(P1, "0.00")
        txtP2.Text = Format(P2, "0.00")
        txtPmid.Text = Format(Pmid, "0.00")
        
        frmMain.tslblInfo.Text = "Расчет давления выполнен"


    End Sub
    '****************************************************************************************
    Private Sub btnCls_Click(ByVal sender As System.Object, _
                ByVal e As System.EventArgs) Handles btnCls.Click

        frmMain.tslblInfo.Text = "Выход из расчетного модуля Hbl геобарометра выполнен"
        ' Me.Close raises FormClosed, whose state check avoids closing rsAmf a second time.
        rsAmf.Close()
        Me.Close()
    End Sub

    Private Sub frmHblBar_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        If rsAmf IsNot Nothing AndAlso rsAmf.State <> ADODB.ObjectStateEnum.adStateClosed Then rsAmf.Close()
    End Sub
    '****************************************************************************************
    Private Sub btnInfo1_Click(ByVal sender As System.Object, _
                    ByVal e As System.EventArgs) Handles btnInfo1.Click
        ' The reference text is stored in dispInfo, then a new frmInfo is opened as an MDI child
        ' of frmMain.
        dispInfo = "Hammarstrom J. M., Zen E-An. Aluminium in hornblende: " + _
            "an empirical igneous geobarometer // Amer. Miner., 1986. V. 71. № 11/12. P. 1297-1313."
        Dim frmInfo1 As New frmInfo
        frmInfo1.MdiParent = frmMain
        frmInfo1.Show()
    End Sub
    '****************************************************************************************
    Private Sub btnInfo2_Click(ByVal sender As System.Object, _
                ByVal e As System.EventArgs) Handles btnInfo2.Click
        dispInfo = "Schmidt M.W. Experimental calibration of the Al-in-hornblende geobarometer at 650 C, 3.5-13.0 kbar. " + _
                    "// Terra abstracts, 1991. V.3, N.1. P. 30."
        Dim frmInfo1 As New frmInfo
        frmInfo1.MdiParent = frmMain
        frmInfo1.Show()
    End Sub
End Class
