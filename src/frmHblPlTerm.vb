''' <summary>
''' Shows one record at a time from two recordsets and computes up to four temperatures and their
''' mean from the values on screen. The recordset opened from sqlAmf fills the Hbl text boxes, and
''' the one opened from sqlFs fills the Pl boxes. Load opens both and fills both panels. The
''' Prev/Next buttons move a cursor and call the matching CurrentRecord routine, which also runs a
''' short lookup on the Samples table to show the sample number. btnCalc reads only the text boxes
''' plus the pressure in txtP, so hand-edited values are used as typed. Both recordsets stay open
''' until btnCls or FormClosed closes them.
''' </summary>
Public Class frmHblPlTerm

    ''' <summary>
    ''' Opened in Load and kept open for the form's lifetime; navigation, CurrentRecord routines and
    ''' both close handlers all share them.
    ''' </summary>
    Dim rsFs, rsAmf As ADODB.Recordset
    Dim rsSampFs, rsSampHbl As ADODB.Recordset
    Dim sqlSampFs, sqlSampHbl As String
    ''' <summary>
    ''' nFs/nHbl hold the record counts, and sNoFs/sNoHbl hold the current record's SampNo code used
    ''' in the Samples lookup.
    ''' </summary>
    Dim nFs, nHbl, sNoFs, sNoHbl As Integer

    Private Sub frmHblPlTerm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        rsFs = New ADODB.Recordset
        rsFs.CursorType = ADODB.CursorTypeEnum.adOpenStatic
        rsFs.LockType = ADODB.LockTypeEnum.adLockOptimistic
        ' A static cursor is used so that RecordCount and AbsolutePosition, read by the
        ' CurrentRecord routines, return real values.
        rsFs.Open(sqlFs, strConnect)

        rsAmf = New ADODB.Recordset
        rsAmf.CursorType = ADODB.CursorTypeEnum.adOpenStatic
        rsAmf.LockType = ADODB.LockTypeEnum.adLockOptimistic
        rsAmf.Open(sqlAmf, strConnect)

        ' The status labels stay blank until btnCalc fills them.
        lblMist1.Text = ""
        lblMist2.Text = ""
        lblMist3.Text = ""

        ' KeyDown sets the flag that the following KeyPress reads to reject a key, so both
        ' handlers must act on txtP.
        AddHandler txtP.KeyDown, AddressOf txtP_KeyDown
        AddHandler txtP.KeyPress, AddressOf txtP_KeyPress
        CurrentRecordFs()
        CurrentRecordHbl()
        frmMain.tslblInfo.Text = "Hbl-Pl геотермометр загружен"
    End Sub

    Private Sub CurrentRecordHbl()
        Dim rsSampHbl As ADODB.Recordset
        ' An empty recordset has BOF and EOF both true, and the panel then keeps whatever it
        ' showed before.
        If rsAmf.BOF And rsAmf.EOF Then Exit Sub
        ' These two moves undo a step past either end. With 5 records at position 5, Next sets
        ' EOF, MoveLast returns to record 5, and the box shows "Запись:5  из 5".
        If rsAmf.BOF Then rsAmf.MoveFirst()
        If rsAmf.EOF Then rsAmf.MoveLast()
        nHbl = rsAmf.RecordCount
        txtRecPosHbl.Text = "Запись:" & CInt(rsAmf.AbsolutePosition) & _
        "  из " & CStr(nHbl)

        ' SampNo here is a numeric code matched against Samples.Cod, and the displayed sample
        ' number comes from Samples.SampNo.
        sNoHbl = CInt(rsAmf.Fields("SampNo").Value)
        'ищем соотв.сокращ. в таблице образцов
        rsSampHbl = New ADODB.Recordset
        rsSampHbl.CursorType = ADODB.CursorTypeEnum.adOpenStatic
        rsSampHbl.LockType = ADODB.LockTypeEnum.adLockOptimistic
        sqlSampHbl = "Select * from Samples where Cod="
        sqlSampHbl = sqlSampHbl & sNoHbl
        rsSampHbl.Open(sqlSampHbl, strConnect)
        ' Finally closes the lookup even when reading the field fails; the exception still
        ' propagates.
        Try
        txtSampNoHbl.Text = rsSampHbl.Fields("SampNo").Value
        Finally
            rsSampHbl.Close()
        End Try

        ' Each CValueN column is tied to one element box, and btnCalc reads these boxes, so
        ' changing a column index changes the calculation input.
        txtAnlNoHbl.Text = rsAmf.Fields("AnlNo").Value
        txtSiHbl.Text = rsAmf.Fields("CValue1").Value
        txtAlivHbl.Text = rsAmf.Fields("CValue17").Value
        txtAlviHbl.Text = rsAmf.Fields("CValue18").Value
        txtTiHbl.Text = rsAmf.Fields("CValue2").Value
        txtCrHbl.Text = rsAmf.Fields("CValue4").Value
        txtFeiHbl.Text = rsAmf.Fields("CValue6").Value
        txtFeHbl.Text = rsAmf.Fields("CValue7").Value
        txtMnHbl.Text = rsAmf.Fields("CValue8").Value
        txtMgHbl.Text = rsAmf.Fields("CValue9").Value
        txtCaHbl.Text = rsAmf.Fields("CValue10").Value
        txtNaHbl.Text = rsAmf.Fields("CValue12").Value
        txtKHbl.Text = rsAmf.Fields("CValue13").Value
    End Sub

    Private Sub CurrentRecordFs()
        Dim rsSampFs As ADODB.Recordset
        If rsFs.BOF And rsFs.EOF Then Exit Sub
        If rsFs.BOF Then rsFs.MoveFirst()
        If rsFs.EOF Then rsFs.MoveLast()
        nFs = rsFs.RecordCount
        txtRecPosPl.Text = "Запись:" & CInt(rsFs.AbsolutePosition) & _
        "  из " & CStr(nFs)

        sNoFs = CInt(rsFs.Fields("SampNo").Value)
        'ищем соотв.сокращ. в таблице образцов
        rsSampFs = New ADODB.Recordset
        rsSampFs.CursorType = ADODB.CursorTypeEnum.adOpenStatic
        rsSampFs.LockType = ADODB.LockTypeEnum.adLockOptimistic
        sqlSampFs = "Select * from Samples where Cod="
        sqlSampFs = sqlSampFs & sNoFs
        rsSampFs.Open(sqlSampFs, strConnect)
        Try
        txtSampNoPl.Text = rsSampFs.Fields("SampNo").Value
        Finally
            rsSampFs.Close()
        End Try

        ' Only Ca, Na and K are taken from this record (CValue8, 11, 12), the three plagioclase
        ' values btnCalc uses.
        txtAnlNoPl.Text = rsFs.Fields("AnlNo").Value
        txtCaPl.Text = rsFs.Fields("CValue8").Value
        txtNaPl.Text = rsFs.Fields("CValue11").Value
        txtKPl.Text = rsFs.Fields("CValue12").Value
    End Sub

    ''' <summary>
    ''' Set in KeyDown and read in the KeyPress that follows for the same key.
    ''' </summary>
    Private nonNumberEntered As Boolean
    Private Sub txtP_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        nonNumberEntered = False
        ' Top-row and numpad digits, Backspace, comma and the numpad Decimal key are allowed, and
        ' any other key sets the flag.
        If (e.KeyCode < Keys.D0 OrElse e.KeyCode > Keys.D9) AndAlso _
        (e.KeyCode < Keys.NumPad0 OrElse e.KeyCode > Keys.NumPad9) Then
            If e.KeyCode <> Keys.Back AndAlso e.KeyCode <> Keys.OemComma AndAlso e.KeyCode <> Keys.Decimal Then
                nonNumberEntered = True
            End If

        End If
    End Sub
    Private Sub txtP_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        Dim txtBox As TextBox = CType(sender, TextBox)


        If nonNumberEntered = True Then
            e.Handled = True
        End If

        ' Typing "." is flagged in KeyDown, so its key is suppressed, and this branch inserts ","
        ' in its place; the numpad Decimal key reaches this branch the same way when it yields
        ' ".".
        If e.KeyChar = Chr(46) Then
            e.Handled = True
            txtBox.SelectedText = ","
            Exit Sub
        End If

    End Sub

    Private Sub btnPrevHbl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrevHbl.Click
        ' MovePrevious from the first record sets BOF, and CurrentRecordHbl then moves back to the
        ' first record, so the view never leaves a valid row.
        If Not rsAmf.BOF Then rsAmf.MovePrevious()
        CurrentRecordHbl()
    End Sub

    Private Sub btnNextHbl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNextHbl.Click
        If Not rsAmf.EOF Then rsAmf.MoveNext()
        CurrentRecordHbl()
    End Sub

    Private Sub btnPrevPl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrevPl.Click
        If Not rsFs.BOF Then rsFs.MovePrevious()
        CurrentRecordFs()
    End Sub

    Private Sub btnNextPl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNextPl.Click
        If Not rsFs.EOF Then rsFs.MoveNext()
        CurrentRecordFs()
    End Sub

    Private Sub btnCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalc.Click
        Dim Fet, Fe3, Mg, Mn, Si, AlIV, AlVI, Ca, Na, K As Single
        Dim Cr, Ti, Ca_Pl, Na_Pl, K_Pl As Single
        Dim kab, kan, Kd, Al_Fet, x_KTs, Na_Corr, xNaM4, CaNa_Hbl, Edponj As Double
        Dim kol_Par, Aaor, Aab, Alk, SiNorm As Single
        Dim x_SiT1, x_AlT1, x_AlC, x_NaA, x_NaB, x_CaB As Single
        Dim x_Na_Pl, x_Ca_Pl, xAb_Pl, CaNa_Pl As Single
        Dim T1, T2, T3, T4, Tmid, P As Single
        Dim status3 As String
        Dim n1, n2, n3, n4, ns As Single
        Dim Tstr, smes1, smes2 As String

        ' A box whose text CSng cannot parse, or whose value overflows Single, shows "check the
        ' entered values" and stops before any output changes.
        Try
        Fe3 = CSng(txtFeiHbl.Text)
        Fet = CSng(txtFeHbl.Text)
        Mg = CSng(txtMgHbl.Text)
        Mn = CSng(txtMnHbl.Text)
        Si = CSng(txtSiHbl.Text)
        AlIV = CSng(txtAlivHbl.Text)
        AlVI = CSng(txtAlviHbl.Text)
        Ti = CSng(txtTiHbl.Text)
        Cr = CSng(txtCrHbl.Text)
        Ca = CSng(txtCaHbl.Text)
        Na = CSng(txtNaHbl.Text)
        K = CSng(txtKHbl.Text)
        Ca_Pl = CSng(txtCaPl.Text)
        Na_Pl = CSng(txtNaPl.Text)
        K_Pl = CSng(txtKPl.Text)
        P = CSng(txtP.Text)
        Catch ex As InvalidCastException
            MsgBox("Проверьте введенные значения")
            Exit Sub
        Catch ex As OverflowException
            MsgBox("Проверьте введенные значения")
            Exit Sub
        End Try
        ' Aaor scales the nine cations excluding Ca to 13, and Aab scales them including Ca to 15.
        ' If the nine sum to 13 and Ca is 2, both factors are 1 and SiNorm equals Si.
        Aaor = 13 / (Si + AlIV + AlVI + Ti + Cr + Fet + Fe3 + Mg + Mn)
        Aab = 15 / (Si + AlIV + AlVI + Ti + Cr + Fet + Fe3 + Mg + Mn + Ca)
        ' Unlike Aaor, kol_Par leaves out Cr; it is the excess of that sum over 13 and feeds x_NaA
        ' and x_NaB.
        kol_Par = Si + AlIV + AlVI + Ti + Fet + Fe3 + Mg + Mn - 13
        Alk = Si + AlIV + AlVI + Ti + Cr + Fet + Fe3 + Mg
        'Вычисляем заполнение позиций амфибола
        x_SiT1 = (Si - 4) / 4
        x_AlT1 = (8 - Si) / 4
        x_AlC = (AlIV + AlVI + Si - 8) / 2
        x_NaA = Ca + Na + kol_Par - 2
        x_NaB = (2 - Ca - kol_Par) / 2
        x_CaB = Ca / 2
        'Вычисляем плагиоклаз
        x_Na_Pl = Na_Pl / (Ca_Pl + Na_Pl + K_Pl)
        x_Ca_Pl = Ca_Pl / (Ca_Pl + Na_Pl + K_Pl)
        SiNorm = (Aaor + Aab) / 2 * Si
        ' xAb_Pl is the same expression as x_Na_Pl.
        xAb_Pl = Na_Pl / (Ca_Pl + Na_Pl + K_Pl)
        CaNa_Pl = Ca_Pl / Na_Pl
        'Проверка
        If Ca > 2 Then
            T1 = 0
            status3 = "-"
            T2 = 0
            T3 = 0
            T4 = 0
            smes1 = "-"
            Tmid = 0
            smes2 = "Непременим для данного состава Hbl"
        Else
            ' T1 is left out of the mean (n1 = 0) when SiNorm is below 6 or xAb_Pl is below 0.04.
            If SiNorm < 6 Then
                T1 = 0
                n1 = 0
                status3 = "Непременим для данного парагенезиса"
                GoTo checkB
            Else
                If xAb_Pl < 0.04 Then
                    T1 = 0
                    n1 = 0
                    status3 = "Непременим для данного парагенезиса"
                    GoTo checkB
                End If
                If xAb_Pl > 0.49999 Then
                    ' For SiNorm = 6.5 and xAb_Pl = 0.6, the log argument is 2.5/1.5 × 0.6 = 1,
                    ' its log is 0, and T1 = (0.677P − 48.98)/(−0.0429) − 273.
                    T1 = (0.677 * P - 48.98) / (-0.0429 - 0.008314 * (Math.Log(((SiNorm - 4) / (8 - SiNorm) * xAb_Pl)))) - 273
                    n1 = 1
                    status3 = "Точность +/-75 C"
                    GoTo checkB
                End If

                ' Below 0.5 albite an extra term is added. For xAb_Pl = 0.3 it is −8.06 + 25.5 ×
                ' 0.49 = +4.435.
                T1 = (0.677 * P - 48.98 - 8.06 + 25.5 * (1 - xAb_Pl) ^ 2) / (-0.0429 - 0.008314 * (Math.Log(((SiNorm - 4) / (8 - SiNorm) * xAb_Pl)))) - 273
                n1 = 1
                status3 = "Точность +/-75 C"
            End If
' Every branch of the T1 check reaches here, so T2, T3 and T4 are computed whenever Ca ≤ 2.
checkB:
            'Вычисляем температуру T2
            If x_Na_Pl >= 0.5 Then Edponj = 3 Else Edponj = 12 * (2 * x_Na_Pl - 1) + 3
            kan = 27 * x_NaB * x_SiT1 * x_Ca_Pl / (64 * x_CaB * x_AlT1 * x_Na_Pl)
            ' T2 is always counted in the mean.
            T2 = (78.44 + Edponj - 33.6 * x_NaB - (66.8 - 2.92 * P) * x_AlC + 78.5 * x_AlT1 + 9.4 * x_NaA) / (0.0721 - 0.0083144 * Math.Log(kan)) - 273.15
            n2 = 1
            'Вычисляем температуру T3
            If Ca + Na > 2 Then
                xNaM4 = 2 - Ca
            Else
                xNaM4 = Na
            End If
            CaNa_Hbl = Ca / xNaM4
            ' Kd compares the Ca/Na ratio in Pl with the Ca/Na ratio in Hbl.
            Kd = CaNa_Pl / CaNa_Hbl
            T3 = 9752 / (7.407 - Math.Log(Kd)) - 273.15
            n3 = 1
            'Вычисляем температуру T4
            kab = 13 / Alk
            Al_Fet = Ca * kab
            x_KTs = Na * kab
            ' When scaled Ca is 2 or more, T4 is dropped and marked unreliable. Otherwise Na is
            ' capped at 2 − Ca, so Al_Fet 1.7 with x_KTs 0.5 gives Na_Corr 0.3.
            If Al_Fet < 2 Then
                If Al_Fet + x_KTs >= 2 Then
                    Na_Corr = 2 - Al_Fet
                    T4 = ((0.24 * P * 1000 - 47000) / (3.9744 * Math.Log(CaNa_Pl * Na_Corr / Al_Fet) - 44.27)) - 273
                    n4 = 1
                    smes1 = "Ok!"
                Else
                    T4 = ((0.24 * P * 1000 - 47000) / (3.9744 * Math.Log(CaNa_Pl * x_KTs / Al_Fet) - 44.27)) - 273
                    n4 = 1
                    smes1 = "Ok!"
                End If
            Else
                T4 = 0
                n4 = 0
                smes1 = "Недостоверно"
            End If

            ' ns is 2 to 4 because T2 and T3 always count, and dropped temperatures are 0, so the
            ' sum is unaffected. With T1 dropped and T2..T4 = 600, 620, 640, Tmid = 1860/3 = 620.
            ns = n1 + n2 + n3 + n4
            Tmid = (T1 + T2 + T3 + T4) / ns
            Tstr = Str(ns)
            smes2 = "Рассчитано по"
            smes2 = smes2 & Tstr
            smes2 = smes2 & " значениям"
        End If

        ' Dropped temperatures display as 0.00.
        txtT1.Text = Format(T1, "0.00")
        lblMist1.Text = status3
        txtT2.Text = Format(T2, "0.00")
        txtT3.Text = Format(T3, "0.00")
        txtT4.Text = Format(T4, "0.00")
        lblMist2.Text = smes1
        txtTmid.Text = Format(Tmid, "0.00")
        lblMist3.Text = smes2
        frmMain.tslblInfo.Text = "Расчет температуры выполнен"
    End Sub
    Private Sub btnCls_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCls.Click
        frmMain.tslblInfo.Text = "Выход из расчетного модуля Hbl-Pl геотермометра выполнен"
        ' The recordsets are closed before the form; FormClosed then sees them closed and skips
        ' them.
        rsFs.Close()
        rsAmf.Close()
        Me.Close()
    End Sub

    Private Sub frmHblPlTerm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' This also covers closing by the window's close button; the state check avoids a second
        ' Close after btnCls.
        If rsFs IsNot Nothing AndAlso rsFs.State <> ADODB.ObjectStateEnum.adStateClosed Then rsFs.Close()
        If rsAmf IsNot Nothing AndAlso rsAmf.State <> ADODB.ObjectStateEnum.adStateClosed Then rsAmf.Close()
    End Sub

    ''' <summary>
    ''' Each info button only sets dispInfo to its reference text and then shows a new frmInfo as an
    ''' MDI child of frmMain; dispInfo must be assigned before the window is created.
    ''' </summary>
    Private Sub btnInfo1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInfo1.Click
        dispInfo = "Blundy J.D., Holland T.J.B. Calcic amphibole equilibria and a new amphibole-plagioclase geothermometer. // Contrib. Mineral. and Petrol., 1990. V.104, N. 2. P. 208-224."

        Dim frmInfo1 As New frmInfo
        frmInfo1.MdiParent = frmMain
        frmInfo1.Show()

    End Sub

    Private Sub btnInfo2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInfo2.Click
        dispInfo = "Holland T., Blundy J. Non-ideal interactions in calcic amphiboles and their bearing on amphibole-plagioclase thermometry // Contrib. Mineral. Petrol., 1994. V.116. P. 433-447."

        Dim frmInfo2 As New frmInfo
        frmInfo2.MdiParent = frmMain
        frmInfo2.Show()
    End Sub

    Private Sub btnInfo3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInfo3.Click
        dispInfo = "Jaques A.L., Blake D.H., Donchak P.J.T. Regional metamorphism in the Selwyn Range area, north-west Queensland. // BMR Journal of Australian Geology and Geophysics, 1982. V. 7, N.3. P. 181-196."

        Dim frmInfo3 As New frmInfo
        frmInfo3.MdiParent = frmMain
        frmInfo3.Show()
    End Sub

    Private Sub btnInfo4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInfo4.Click
        dispInfo = "Spear F.S. Amphibole-plagioclase equilibria: a empirical model for the relation albite + tremolite = edenite + quatz. // Contrib. Miner. and Petrol., 1981. V. 77, N.4. P. 355-364."

        Dim frmInfo4 As New frmInfo
        frmInfo4.MdiParent = frmMain
        frmInfo4.Show()
    End Sub
End Class
