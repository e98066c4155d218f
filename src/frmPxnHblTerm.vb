' Estimates a temperature from two mineral analyses: one paged through rsPyr, one through rsAmf,
' both opened on Load from the sqlPyr and sqlAmf queries. Load must run first, because it opens
' both recordsets and fills each panel through CurrentRecordPyr and CurrentRecordHbl. The
' Prev/Next handlers call those two methods again after every cursor move. btnCalc reads its
' inputs back from the text boxes, not the recordsets. Both recordsets stay open until btnCls or
' FormClosed closes them.
Imports ADODB
Public Class frmPxnHblTerm
    ''' <summary>
    ''' These stay open for the form's lifetime, so each cursor position survives between button
    ''' clicks.
    ''' </summary>
    Dim rsPyr As Recordset
    Dim rsAmf As Recordset
    Dim rsSampPyr As Recordset
    Dim rsSampHbl As Recordset
    Dim sqlSampPyr As String
    Dim sqlSampHbl As String
    Dim nPyr As Integer
    Dim nHbl As Integer
    Dim sNoPyr As Integer
    Dim sNoHbl As Integer

    Private Sub frmPxnHblTerm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        rsPyr = New Recordset
        rsPyr.CursorType = CursorTypeEnum.adOpenDynamic
        rsPyr.LockType = LockTypeEnum.adLockOptimistic
        rsPyr.Open(sqlPyr, strConnect)
        rsAmf = New Recordset
        rsAmf.CursorType = CursorTypeEnum.adOpenDynamic
        rsAmf.LockType = LockTypeEnum.adLockOptimistic
        rsAmf.Open(sqlAmf, strConnect)
        lblMist.Text = ""
        CurrentRecordPyr()
        CurrentRecordHbl()
        frmMain.tslblInfo.Text = "Hbl-Cpx геотермометр загружен"
    End Sub

    Private Sub CurrentRecordPyr()
        ' Prev and Next may step onto BOF or EOF. These checks pull the cursor back, so paging
        ' stops at the first and last record. An empty table has no row to show.
        If rsPyr.BOF And rsPyr.EOF Then Exit Sub
        If rsPyr.BOF Then
            rsPyr.MoveFirst()
        End If
        If rsPyr.EOF Then
            rsPyr.MoveLast()
        End If
        nPyr = rsPyr.RecordCount
        txtRecPosCpx.Text = "Запись:" & CInt(rsPyr.AbsolutePosition) & "  из " & nPyr
        ' The analysis row's SampNo is used as a key into Samples.Cod, and the sample's own SampNo
        ' from that table is what is displayed.
        sNoPyr = CInt(rsPyr.Fields("SampNo").Value)
        Dim rsS As New Recordset
        rsS.CursorType = CursorTypeEnum.adOpenDynamic
        rsS.LockType = LockTypeEnum.adLockOptimistic
        sqlSampPyr = "Select * from Samples where Cod="
        sqlSampPyr &= sNoPyr
        rsS.Open(sqlSampPyr, strConnect)
        ' Finally closes the lookup recordset even if reading the field fails, for example when no
        ' sample matches.
        Try
        txtSampNoCpx.Text = (rsS.Fields("SampNo").Value)
        Finally
            rsS.Close()
        End Try
        ' Only two iron columns and magnesium are shown; btnCalc turns them into xCpx.
        txtAnlNoCpx.Text = rsPyr.Fields("AnlNo").Value
        txtFeiCpx.Text = rsPyr.Fields("CValue5").Value
        txtFeCpx.Text = rsPyr.Fields("CValue6").Value
        txtMgCpx.Text = rsPyr.Fields("CValue8").Value
    End Sub

    Private Sub CurrentRecordHbl()
        If rsAmf.BOF And rsAmf.EOF Then Exit Sub
        If rsAmf.BOF Then
            rsAmf.MoveFirst()
        End If
        If rsAmf.EOF Then
            rsAmf.MoveLast()
        End If
        nHbl = rsAmf.RecordCount
        txtRecPosHbl.Text = "Запись:" & CInt(rsAmf.AbsolutePosition) & "  из " & nHbl
        sNoHbl = CInt(rsAmf.Fields("SampNo").Value)
        Dim rsS As New Recordset
        rsS.CursorType = CursorTypeEnum.adOpenDynamic
        rsS.LockType = LockTypeEnum.adLockOptimistic
        sqlSampHbl = "Select * from Samples where Cod="
        sqlSampHbl &= sNoHbl
        rsS.Open(sqlSampHbl, strConnect)
        Try
        txtSampNoHbl.Text = (rsS.Fields("SampNo").Value)
        Finally
            rsS.Close()
        End Try
        txtAnlNoHbl.Text = rsAmf.Fields("AnlNo").Value
        ' The same quantities sit one column later here than in the Cpx table: CValue6, 7 and 9
        ' against CValue5, 6 and 8.
        txtFeiHbl.Text = rsAmf.Fields("CValue6").Value
        txtFeHbl.Text = rsAmf.Fields("CValue7").Value
        txtMgHbl.Text = rsAmf.Fields("CValue9").Value
    End Sub

    Private Sub btnPrevHbl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrevHbl.Click
        ' The guard avoids moving past BOF; if the move lands on BOF, CurrentRecordHbl steps back
        ' to the first record.
        If Not rsAmf.BOF Then rsAmf.MovePrevious()
        CurrentRecordHbl()
    End Sub

    Private Sub btnNextHbl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNextHbl.Click
        If Not rsAmf.EOF Then rsAmf.MoveNext()
        CurrentRecordHbl()
    End Sub

    Private Sub btnPrevCpx_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrevCpx.Click
        If Not rsPyr.BOF Then rsPyr.MovePrevious()
        CurrentRecordPyr()
    End Sub

    Private Sub btnNextCpx_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNextCpx.Click
        If Not rsPyr.EOF Then rsPyr.MoveNext()
        CurrentRecordPyr()
    End Sub

    Private Sub btnCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalc.Click
        Dim t1 As Single
        Dim Tmid As Single
        Dim FeiHbl As Single
        Dim FeHbl As Single
        Dim MgHbl As Single
        Dim FeiCpx As Single
        Dim FeCpx As Single
        Dim MgCpx As Single
        ' And binds tighter than Or, so this stops when either recordset has no rows.
        If rsPyr.BOF And rsPyr.EOF Or rsAmf.BOF And rsAmf.EOF Then
            lblMist.Text = "Недостаточно данных для расчета!"
            Exit Sub
        End If
        ' Inputs come from the text boxes, so an edited value changes the result; CSng raises an
        ' error on non-numeric text.
        FeiHbl = CSng(txtFeiHbl.Text)
        FeHbl = CSng(txtFeHbl.Text)
        MgHbl = CSng(txtMgHbl.Text)
        FeiCpx = CSng(txtFeiCpx.Text)
        FeCpx = CSng(txtFeCpx.Text)
        MgCpx = CSng(txtMgCpx.Text)
        ' Mg fraction of each mineral: with Mg 6, Fe 3 and the other iron 1, xCpx is 6/10 = 0.6.
        Dim xCpx As Single = MgCpx / (FeCpx + FeiCpx + MgCpx)
        Dim xHbl As Single = MgHbl / (FeHbl + FeiHbl + MgHbl)
        ' Outside 0.3 to 0.7 for xHbl no temperature is given, and t1 stays 0.
        If xHbl < 0.3 Then
            t1 = 0
            lblMist.Text = "Непременим при Mg/(Mg+Fe3+Fe) в Hbl<0.3 "
        ElseIf xHbl > 0.7 Then
            t1 = 0
            lblMist.Text = "Непременим при Mg/(Mg+Fe) в Hbl >0.7"
        Else
            ' Kelvin minus 273.15. For xCpx 0.6 and xHbl 0.5, the numerator is 0.2 + 0.0397 +
            ' 1.0254 = 1.2651 and the denominator is 1.3301, giving 951.2 K, about 678.0.
            t1 = (1000.0 * (xCpx / xHbl - 1 - 0.052899 * (xHbl ^ 2 - 1) - _
                2.050816 * (xHbl - 1)) / (0.402664 * (xHbl ^ 2 - 1) - _
                3.264111 * (xHbl - 1))) - 273.15
            ' A result at or below zero is reported as inapplicable and shown as 0.
            If t1 > 0 Then
                lblMist.Text = "Ok!"
            Else
                t1 = 0
                lblMist.Text = "Непременим для данных составов"
            End If
        End If
        ' Only one thermometer is computed, so the mean equals t1.
        Tmid = t1
        txtT1.Text = Format(t1, "0.00")
        txtTmid.Text = Format(Tmid, "0.00")
        frmMain.tslblInfo.Text = "Расчет температуры выполнен"
    End Sub


    Private Sub btnCls_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCls.Click
        frmMain.tslblInfo.Text = "Выход из расчетного модуля Hbl-Cpx геотермометра выполнен"
        ' Closing these here lets FormClosed, raised by Me.Close, see them as closed and skip
        ' them.
        rsPyr.Close()
        rsAmf.Close()
        Me.Close()
    End Sub

    Private Sub frmPxnHblTerm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' The Nothing and state checks let the form close either through btnCls or directly
        ' without closing a recordset twice.
        If rsPyr IsNot Nothing AndAlso rsPyr.State <> ObjectStateEnum.adStateClosed Then rsPyr.Close()
        If rsAmf IsNot Nothing AndAlso rsAmf.State <> ObjectStateEnum.adStateClosed Then rsAmf.Close()
    End Sub

    Private Sub btnInfo1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInfo1.Click
        ' The reference text is placed in dispInfo before frmInfo opens as an MDI child of
        ' frmMain.
        dispInfo = "Plyusnina L.P. Experimental study on metabasite equilibria, geothermometry. " & _
            "In: Experiment in the solution of topical problems in geology. M.: Nauka, 1986. P. 174-183. " & _
            "(in Russian)"
        Dim f As New frmInfo
        f.MdiParent = frmMain
        f.Show()
    End Sub
End Class
