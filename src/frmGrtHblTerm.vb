' Lets the user page through garnet and amphibole analyses side by side and estimates a
' temperature from the pair on screen. Each mineral has its own ADO recordset, opened on load, and
' its own previous/next buttons. Those handlers move the cursor and call the matching display
' routine, which reads the current row, looks up its sample in the Samples table and fills the
' text boxes. The calculation reads only those boxes plus a typed pressure, so the values on
' screen, including any hand edits, are the ones used. Both recordsets stay open for the form's
' life and are closed by the close button or when the form closes.
Imports ADODB

Public Class frmGrtHblTerm
    ''' <summary>
    ''' Cursors on the garnet and amphibole tables; Load opens them, and the navigation, display,
    ''' calculation and closing handlers all share them.
    ''' </summary>
    Private rsGarn, rsAmf, rsSampGrt, rsSampHbl As Recordset
    Private sqlSampGrt, sqlSampHbl As String
    ''' <summary>
    ''' Row counts of the two recordsets, refreshed on each display and shown after "из" in the
    ''' position label.
    ''' </summary>
    Private nGrt, nHbl As Integer
    ''' <summary>
    ''' Sample codes of the current rows, used as the Cod key for the Samples lookup.
    ''' </summary>
    Private sNoGrt, sNoHbl As Integer
    ''' <summary>
    ''' Set by the pressure box's KeyDown and read by the KeyPress that follows, so the flag from
    ''' one key decides whether that same key's character is dropped.
    ''' </summary>
    Private nonNumberEntered As Boolean

    Private Sub frmGrtHblTerm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Static cursors are used so that RecordCount and AbsolutePosition return real values for
        ' the position label.
        rsGarn = New Recordset
        rsGarn.CursorType = CursorTypeEnum.adOpenStatic
        rsGarn.LockType = LockTypeEnum.adLockOptimistic
        rsGarn.Open(DbGuide.sqlGarn, DbGuide.strConnect)

        rsAmf = New Recordset
        rsAmf.CursorType = CursorTypeEnum.adOpenStatic
        rsAmf.LockType = LockTypeEnum.adLockOptimistic
        rsAmf.Open(DbGuide.sqlAmf, DbGuide.strConnect)

        lblMist.Text = ""
        ' KeyDown classifies each key in the pressure box and KeyPress acts on that result, so
        ' both handlers are needed.
        AddHandler txtP.KeyDown, AddressOf txtP_KeyDown
        AddHandler txtP.KeyPress, AddressOf txtP_KeyPress
        ' Fills both panels from the first row of each recordset; an empty table leaves its panel
        ' blank.
        CurrentRecordGrt()
        CurrentRecordHbl()

        frmMain.tslblInfo.Text = "Grt-Hbl геотермометр загружен"
    End Sub

    Private Sub CurrentRecordGrt()
        ' A move past either end leaves the cursor on BOF or EOF, and this snaps it back onto the
        ' first or last record. An empty table has no record to read.
        If rsGarn.BOF And rsGarn.EOF Then Exit Sub
        If rsGarn.BOF Then rsGarn.MoveFirst()
        If rsGarn.EOF Then rsGarn.MoveLast()
        ' Example: on the third of ten rows the label reads "Запись:3  из 10".
        nGrt = rsGarn.RecordCount()
        txtRecPosGrt.Text = "Запись:" & rsGarn.AbsolutePosition & "  из " _
                             & nGrt

        sNoGrt = rsGarn.Fields("SampNo").Value   'номер пробы
        Dim rsSamp As New Recordset
        rsSamp.CursorType = CursorTypeEnum.adOpenStatic
        rsSamp.LockType = LockTypeEnum.adLockOptimistic

        ' The integer sample code is appended directly to the query, so Samples is matched on Cod
        ' equal to the garnet row's SampNo.
        sqlSampGrt = "Select * from Samples where Cod="
        sqlSampGrt &= CStr(sNoGrt)
        rsSamp.Open(sqlSampGrt, DbGuide.strConnect)
        ' The Finally closes the lookup recordset even if reading its field fails; the error
        ' itself still propagates.
        Try

        txtSampNoGrt.Text = rsSamp.Fields("SampNo").Value

        Finally
            rsSamp.Close()
        End Try

        txtAnlNoGrt.Text = rsGarn.Fields("AnlNo").Value

        ' These five columns fill the boxes that btnCalc later parses, in order, as Fe3, Fe, Mn,
        ' Mg and Ca.
        txtFeiGrt.Text = rsGarn.Fields("CValue5").Value
        txtFeGrt.Text = rsGarn.Fields("CValue6").Value
        txtMnGrt.Text = rsGarn.Fields("CValue7").Value
        txtMgGrt.Text = rsGarn.Fields("CValue8").Value
        txtCaGrt.Text = rsGarn.Fields("CValue9").Value


    End Sub

    Private Sub CurrentRecordHbl()
        ' Mirrors CurrentRecordGrt for the amphibole table, with the same snapping back from BOF
        ' or EOF.
        If rsAmf.BOF And rsAmf.EOF Then Exit Sub
        If rsAmf.BOF Then rsAmf.MoveFirst()
        If rsAmf.EOF Then rsAmf.MoveLast()
        nHbl = rsAmf.RecordCount()
        txtRecPosHbl.Text = "Запись:" & rsAmf.AbsolutePosition & "  из " _
                             & nHbl

        sNoHbl = rsAmf.Fields("SampNo").Value   'номер пробы
        Dim rsSamp As New Recordset
        rsSamp.CursorType = CursorTypeEnum.adOpenStatic
        rsSamp.LockType = LockTypeEnum.adLockOptimistic

        sqlSampHbl = "Select * from Samples where Cod="
        sqlSampHbl &= CStr(sNoHbl)
        rsSamp.Open(sqlSampHbl, DbGuide.strConnect)
        Try

        txtSampNoHbl.Text = rsSamp.Fields("SampNo").Value

        Finally
            rsSamp.Close()
        End Try

        txtAnlNoHbl.Text = rsAmf.Fields("AnlNo").Value

        ' Only three amphibole columns are shown and CValue8 is skipped; btnCalc reads them as
        ' Fe3, Fe and Mg.
        txtFeiHbl.Text = rsAmf.Fields("CValue6").Value
        txtFeHbl.Text = rsAmf.Fields("CValue7").Value

        txtMgHbl.Text = rsAmf.Fields("CValue9").Value

    End Sub
    Private Sub txtP_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        ' Reset for every key so each key is judged on its own. Row or keypad digits, Backspace,
        ' comma and the keypad decimal pass, and any other key sets the flag.
        nonNumberEntered = False
        If Not ((e.KeyCode >= Keys.D0 And e.KeyCode <= Keys.D9) Or (e.KeyCode >= Keys.NumPad0 And e.KeyCode <= Keys.NumPad9)) Then
            If Not (e.KeyCode = Keys.Back) Then
                If Not (e.KeyCode = Keys.Oemcomma) Then
                    If Not (e.KeyCode = Keys.Decimal) Then
                        nonNumberEntered = True
                    End If
                End If
            End If
        End If
    End Sub

    Private Sub txtP_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        Dim txt As TextBox = CType(sender, TextBox)
        ' Drops the character of a flagged key. The period key is flagged too, but the check below
        ' still inserts a comma for it, so only a comma appears.
        If nonNumberEntered = True Then
            e.Handled = True
        End If

        ' A typed point is swapped for a comma, put in at the caret.
        If e.KeyChar = "." Then
            e.Handled = True
            txt.SelectedText = ","
        End If
    End Sub
    Private Sub btnPrevGrt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrevGrt.Click
        ' Stepping back from the first row lands on BOF, which CurrentRecordGrt turns back into
        ' the first row, so the buttons stop at the ends instead of wrapping.
        If Not rsGarn.BOF Then rsGarn.MovePrevious()
        CurrentRecordGrt()
    End Sub

    Private Sub btnNextHbl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNextHbl.Click
        ' Stepping past the last row reaches EOF, and the display snaps back to the last row.
        If Not rsAmf.EOF Then rsAmf.MoveNext()
        CurrentRecordHbl()
    End Sub
    Private Sub btnPrevHbl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrevHbl.Click
        If Not rsAmf.BOF Then rsAmf.MovePrevious()
        CurrentRecordHbl()
    End Sub

    Private Sub btnNextGrt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNextGrt.Click
        If Not rsGarn.EOF Then rsGarn.MoveNext()
        CurrentRecordGrt()
    End Sub

    Private Sub btnCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalc.Click
        Dim fei, feGrt, MnGrt, MgGrt, caGrt As Single
        Dim Xs_grt, Xp_grt, Ys_grt, Yp_grt, Zs_grt, W_grt, Wp_grt As Single
        Dim feiHbl, FeHbl, MgHbl As Single
        Dim Xs_hbl, Xp_hbl, Ys_hbl, Yp_hbl, Zs_hbl, W_hbl, Wp_hbl As Single
        Dim pres As Single
        Dim A, Di, Ei As Double
        Dim Iron_dist_koef As Double
        Dim T1, T2, T3, T4, T5, T6, Tmid As Single
        Dim stgrt As String
        stgrt = ""

        ' And binds tighter than Or, so the calculation stops if either table is empty.
        If rsGarn.BOF And rsGarn.EOF Or rsAmf.BOF And rsAmf.EOF Then
            lblMist.Text = "Недостаточно данных для расчета!"
            Exit Sub
        End If
        ' CSng parses with the current culture and raises an exception on text it cannot convert.
        fei = CSng(txtFeiGrt.Text) 'Fe3
        feGrt = CSng(txtFeGrt.Text)   'Fe
        MnGrt = CSng(txtMnGrt.Text)    'Mn
        MgGrt = CSng(txtMgGrt.Text)    'Mg
        caGrt = CSng(txtCaGrt.Text)    'Ca

        feiHbl = CSng(txtFeiHbl.Text) 'Fe3
        FeHbl = CSng(txtFeHbl.Text)   'Fe
        MgHbl = CSng(txtMgHbl.Text)    'Mg

        ' Pressure is parsed with TryParse instead, so a bad entry gives a message rather than an
        ' exception.
        If Not Single.TryParse(txtP.Text, pres) Then     'давление
            lblMist.Text = "Введите давление P"
            Exit Sub
        End If
        ' ------------- Гранат
        Yp_grt = (feGrt + fei) / MgGrt
        Yp_hbl = (FeHbl + feiHbl) / MgHbl

        Ys_grt = (feGrt + fei) / (feGrt + fei + MgGrt)
        Ys_hbl = (FeHbl + feiHbl) / (FeHbl + feiHbl + MgHbl)

        Xp_grt = MgGrt / (feGrt + MgGrt)
        Xs_grt = MgGrt / (feGrt + fei + MgGrt)
        Zs_grt = MgGrt / (feGrt + fei + MgGrt + MnGrt)
        Xp_hbl = MgHbl / (MgHbl + FeHbl)
        Xs_hbl = MgHbl / (FeHbl + feiHbl + MgHbl)
        Zs_hbl = MgHbl / (FeHbl + feiHbl + MgHbl)
        Wp_grt = MnGrt / (feGrt + MnGrt + MgGrt + caGrt)
        W_grt = MnGrt / (feGrt + fei + MgGrt + MnGrt + caGrt)
        W_hbl = caGrt / (feGrt + MnGrt + MgGrt + caGrt)
        Wp_hbl = caGrt / (feGrt + fei + MgGrt + MnGrt + caGrt)
        ' A and Iron_dist_koef compare the two minerals, and their logarithms feed T1 and T2;
        ' Math.Log returns NaN for a negative argument and negative infinity for zero.
        A = (Xp_hbl * (1 - Xp_grt)) / (1 - Xp_hbl) / Xp_grt
        Iron_dist_koef = feGrt / MgGrt / (FeHbl / MgHbl)

        Di = Math.Log(Yp_hbl / Yp_grt)
        Ei = Math.Log(Zs_hbl / (1 - Zs_hbl) * (1 - Zs_grt) / Zs_grt)

        ' Each estimate is computed in kelvin and converted to degrees Celsius by subtracting
        ' 273.15.
        T1 = 6617 / (4.63 + 1.987 * Math.Log(A)) - 273.15
        T2 = ((1504 + 1784 * (W_hbl + Wp_grt)) / (Math.Log(Iron_dist_koef) + 0.72)) - 273.15
        ' The entered pressure is multiplied by 1000 here, and T3 is the only estimate that uses
        ' it.
        T3 = ((8186 - (0.0303 * (pres * 1000 - 1))) / (5.77 - (1.98721 * Di))) - 273.15


        ' T4 is kept only when both garnet manganese fractions are at most 0.1 and the result is
        ' below 850; otherwise it is set to 0 with a warning. When W_grt exceeds 0.1 but Wp_grt
        ' does not, neither branch assigns, so T4 keeps its default of 0 with no warning.
        If W_grt <= 0.1 And Wp_grt <= 0.1 Then
            T4 = ((2880 + 3280 * (Wp_hbl)) / (Math.Log(Ys_grt * Xp_hbl / Xs_grt / Ys_hbl) + 2.426)) - 273.15
            If T4 < 850 Then
                T4 = T4 'пока выкл сравнение с опорными точками
                stgrt = ""
            Else
                T4 = 0
                stgrt = "Недостоверно для Т>850 град.С !"
            End If
        Else
            If Wp_grt > 0.1 Then
                T4 = 0
                stgrt = "Недостоверно при Mn/(Fe+Mg+Ca+Mn)>0.1 в гранате!"
            End If
        End If

        T5 = ((2580 + 3340 * Wp_hbl) / (Math.Log(Yp_grt / Yp_hbl) + 2.2)) - 273.15
        T6 = (3330 / (Ei + 2.333)) - 273.15


        ' A T4 of 0 means it was rejected, so the mean covers the other five. Example: 600, 610,
        ' 620, 0, 630 and 640 give 3100/5 = 620.
        If T4 = 0 Then

            Tmid = (T1 + T2 + T3 + T5 + T6) / 5
        Else
            Tmid = (T1 + T2 + T3 + T4 + T5 + T6) / 6
        End If

        ' Values are shown with two decimals, so a rejected T4 appears as 0.00.
        txtT1.Text = Format(T1, "0.00")
        txtT2.Text = Format(T2, "0.00")
        txtT3.Text = Format(T3, "0.00")
        txtT4.Text = Format(T4, "0.00")
        txtT5.Text = Format(T5, "0.00")
        txtT6.Text = Format(T6, "0.00")
        txtTmid.Text = Format(Tmid, "0.00")

        ' An empty string here also clears a warning left by an earlier run.
        lblMist.Text = stgrt

        frmMain.tslblInfo.Text = "Расчет температуры выполнен"
    End Sub


    Private Sub btnCls_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCls.Click
        frmMain.tslblInfo.Text = "Выход из расчетного модуля Grt-Hbl геотермометра выполнен"
        ' Closing the recordsets here leaves them in the closed state, so the FormClosed check
        ' that follows skips them.
        rsGarn.Close()
        rsAmf.Close()
        Me.Close()
    End Sub

    Private Sub frmGrtHblTerm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' The state check avoids a second Close on recordsets the close button already closed, and
        ' the Nothing check covers a Load that never created them.
        If rsGarn IsNot Nothing AndAlso rsGarn.State <> ObjectStateEnum.adStateClosed Then rsGarn.Close()
        If rsAmf IsNot Nothing AndAlso rsAmf.State <> ObjectStateEnum.adStateClosed Then rsAmf.Close()
    End Sub


    Private Sub btnInfo1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInfo1.Click
        ' Each info button sets SensorInfo.dispInfo to a citation string and then shows a new
        ' frmInfo as an MDI child of frmMain, so repeated clicks open more windows.
        SensorInfo.dispInfo = "Perchuk L.L. Derivation of termodynamically consistent system of geothermometers and geobabarometers for metamorphic and magmatic rocks. In: Progress in metamorphic and magmatic petrology. Ed. L.L. Perchuk. Cambridge University Press. 1990. P. 93-112."
        Dim frm As New frmInfo
        frm.MdiParent = frmMain
        frm.Show()
    End Sub
    Private Sub btnInfo2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInfo2.Click
        SensorInfo.dispInfo = "Krogh Ravna, E.J. Distribution of Fe2+ and Mg between coexisting garnet and hornblende in synthetic and natural systems: an empirical calibration of the garnet-hornblende Fe-Mg geothermometer // Lithos, 2000. V. 53. P.  265-277"
        Dim frm As New frmInfo
        frm.MdiParent = frmMain
        frm.Show()
    End Sub
    Private Sub btnInfo3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInfo3.Click
        SensorInfo.dispInfo = "Wells P.R.A. P-T conditions in the Moines of the Central Highlands,  Scotland. //J. Geol. Soc. London, 1979. V.136. P. 663-671."
        Dim frm As New frmInfo
        frm.MdiParent = frmMain
        frm.Show()
    End Sub
    Private Sub btnInfo4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInfo4.Click
        SensorInfo.dispInfo = "Graham C.M., Powell R. A garnet-hornblende geothermometer: calibration, testing, and application to the Pelona Schist, Southern California. // J. Metamorf.Geol., 1984. V.2, N.1. P. 33-42."
        Dim frm As New frmInfo
        frm.MdiParent = frmMain
        frm.Show()
    End Sub
    Private Sub btnInfo5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInfo5.Click
        SensorInfo.dispInfo = "Powell R. Regression diagnostics and robust regression in geothermometer/geobarometer calibration: the garnet-clinopyroxene geothermometer revised. // J. Metamorphic Geol., 1985. V.3, N.3. P. 231-243."
        Dim frm As New frmInfo
        frm.MdiParent = frmMain
        frm.Show()
    End Sub
    Private Sub btnInfo6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInfo6.Click
        ' Last of the six info handlers; they differ only in the text assigned.
        SensorInfo.dispInfo = "Perchuk L.L., Lavrent'eva I.V. Some equilibria involving garnet, orthopyroxene and amphibole as geothermometers and geobarometers for metamorphic rocks. Experiment-89, Informative volume, Moscow: Nauka, 1990. P. 44-45."
        Dim frm As New frmInfo
        frm.MdiParent = frmMain
        frm.Show()
    End Sub

End Class
