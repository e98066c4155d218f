' Shows garnet and clinopyroxene analyses from two database recordsets side by side, and estimates
' a temperature for the chosen pair with four exchange formulas. Load opens both recordsets.
' CurrentRecordGrt and CurrentRecordPyr then copy the current row into the text boxes and look up
' that row's sample number in the Samples table. The Prev/Next buttons move a cursor and call the
' matching refresh. btnCalc reads its numbers back from those text boxes, not from the recordsets,
' together with the pressure typed into txtP; a KeyDown/KeyPress pair filters txtP's keys through
' the shared nonNumberEntered flag. Both recordsets stay open for the form's lifetime and are
' closed by btnCls or on FormClosed.
Imports ADODB

Public Class frmGrtPxnTerm

   ''' <summary>
   ''' rsGarn and rsPyr hold the garnet and clinopyroxene tables for as long as the form is open,
   ''' and the navigation buttons move their cursors.
   ''' </summary>
   Private rsGarn, rsPyr, rsSampGrt, rsSampPyr As Recordset
   Private sqlSampGrt, sqlSampPyr As String
   ''' <summary>
   ''' Row counts shown in the position labels, refreshed on every CurrentRecord call.
   ''' </summary>
   Private nGrt, nPyr As Integer
   ''' <summary>
   ''' Samples.Cod values of the current rows, used to build the Samples lookup query.
   ''' </summary>
   Private sNoGrt, sNoPyr As Integer
   ''' <summary>
   ''' Set by txtP_KeyDown and read by txtP_KeyPress, which Windows Forms raises after KeyDown for
   ''' the same keystroke.
   ''' </summary>
   Private nonNumberEntered As Boolean


   Private Sub frmGrtPxnTerm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
      'Загружаем таблицы Gt и Cpx    

      Me.rsGarn = New Recordset
      ' A static cursor gives a usable RecordCount and AbsolutePosition and allows MovePrevious.
      Me.rsGarn.CursorType = CursorTypeEnum.adOpenStatic
      Me.rsGarn.LockType = LockTypeEnum.adLockOptimistic
      Me.rsGarn.Open(DbGuide.sqlGarn, DbGuide.strConnect)

      Me.rsPyr = New Recordset
      Me.rsPyr.CursorType = CursorTypeEnum.adOpenStatic
      Me.rsPyr.LockType = LockTypeEnum.adLockOptimistic
      Me.rsPyr.Open(DbGuide.sqlPyr, DbGuide.strConnect)

      lblMist1.Text = ""
      lblMist2.Text = ""

      AddHandler txtP.KeyDown, AddressOf txtP_KeyDown
      AddHandler txtP.KeyPress, AddressOf txtP_KeyPress

      ' Filling both panels here gives btnCalc values to read before any navigation.
      Call CurrentRecordGrt()
      Call CurrentRecordPyr()
      frmMain.tslblInfo.Text = "Grt-Cpx геотермометр загружен"

   End Sub

   'Отладка записей таблиц
   'Текущие записи в таблице Grt
   Private Sub CurrentRecordGrt()

      Dim rsSampGrt As Recordset

      ' An empty table leaves the text boxes unchanged; btnCalc checks the same condition.
      If rsGarn.BOF And rsGarn.EOF Then
         Exit Sub
      End If

      ' After btnPrevGrt steps off the first row the cursor sits at BOF, and moving back clamps
      ' navigation, so pressing Prev on record 1 shows record 1 again; the EOF case does the same
      ' at the end.
      If rsGarn.BOF Then
         rsGarn.MoveFirst()
      End If

      If rsGarn.EOF Then
         rsGarn.MoveLast()
      End If

      nGrt = rsGarn.RecordCount
      ' For example, the third of ten rows shows "Запись:3  из 10".
      txtRecPosGrt.Text = "Запись:" & CInt(rsGarn.AbsolutePosition) & "  из " & nGrt

      'запись в rsSampGrt таблицы Samples
      sNoGrt = rsGarn.Fields("SampNo").Value
      rsSampGrt = New Recordset
      rsSampGrt.CursorType = CursorTypeEnum.adOpenStatic
      rsSampGrt.LockType = LockTypeEnum.adLockOptimistic
      sqlSampGrt = "Select * from Samples where Cod="
      sqlSampGrt = sqlSampGrt & sNoGrt
      ' The code is numeric, so it is concatenated without quotes.
      rsSampGrt.Open(sqlSampGrt, DbGuide.strConnect)
      ' Finally closes the lookup even when no Samples row matches and reading the field throws.
      Try

      txtSampNoGrt.Text = rsSampGrt.Fields("SampNo").Value

      Finally
         rsSampGrt.Close()
      End Try

      txtAnlNoGrt.Text = rsGarn.Fields("AnlNo").Value
      txtFeGrt.Text = rsGarn.Fields("CValue6").Value
      txtMnGrt.Text = rsGarn.Fields("CValue7").Value
      txtMgGrt.Text = rsGarn.Fields("CValue8").Value
      txtCaGrt.Text = rsGarn.Fields("CValue9").Value

   End Sub

   'Текущие записи в таблице Pyr
   Private Sub CurrentRecordPyr()

      Dim rsSampPyr As Recordset

      ' Same clamping, counting and Samples lookup as CurrentRecordGrt, for the clinopyroxene
      ' table.
      If rsPyr.BOF And rsPyr.EOF Then
         Exit Sub
      End If

      If rsPyr.BOF Then
         rsPyr.MoveFirst()
      End If

      If rsPyr.EOF Then
         rsPyr.MoveLast()
      End If

      nPyr = rsPyr.RecordCount
      txtRecPosCpx.Text = "Запись:" & CInt(rsPyr.AbsolutePosition) & "  из " & nPyr

      'запись в rsSampPyr таблицы Samples
      sNoPyr = rsPyr.Fields("SampNo").Value
      rsSampPyr = New Recordset
      rsSampPyr.CursorType = CursorTypeEnum.adOpenStatic
      rsSampPyr.LockType = LockTypeEnum.adLockOptimistic
      sqlSampPyr = "Select * from Samples where Cod="
      sqlSampPyr = sqlSampPyr & sNoPyr
      rsSampPyr.Open(sqlSampPyr, DbGuide.strConnect)
      Try

      txtSampNoCpx.Text = rsSampPyr.Fields("SampNo").Value

      Finally
         rsSampPyr.Close()
      End Try

      txtAnlNoCpx.Text = rsPyr.Fields("AnlNo").Value
      ' For Cpx (as frmPyr stores it), CValue5 is Fe3, CValue6 is Fe and CValue8 is Mg.
      txtFeiCpx.Text = rsPyr.Fields("CValue5").Value
      txtFeCpx.Text = rsPyr.Fields("CValue6").Value
      txtMgCpx.Text = rsPyr.Fields("CValue8").Value

   End Sub

   ''' <summary>
   ''' Accepts top-row and keypad digits, Backspace, comma and the keypad decimal key, and flags
   ''' every other key, for example the letter A or the main-keyboard period.
   ''' </summary>
   Private Sub txtP_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
      'Проверка на не задание значений

      nonNumberEntered = False

      ' Determine whether the keystroke is a number from the top of the keyboard.
      If e.KeyCode < Keys.D0 OrElse e.KeyCode > Keys.D9 Then
         ' Determine whether the keystroke is a number from the keypad.
         If e.KeyCode < Keys.NumPad0 OrElse e.KeyCode > Keys.NumPad9 Then
            ' Determine whether the keystroke is a backspace.
            If e.KeyCode <> Keys.Back Then
               ' Определение разделителя дроби
               If e.KeyCode <> Keys.Oemcomma Then
                  If e.KeyCode <> Keys.Decimal Then
                     ' A key other than 0-9 or Backspace was pressed.
                     nonNumberEntered = True
                  End If
               End If
            End If
         End If
      End If
   End Sub
   Private Sub txtP_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
      ' The cast holds because Load attaches this handler to txtP only.
      Dim txt As TextBox = CType(sender, TextBox)

      ' If nonNumberEntered = True, don't display the input.
      If nonNumberEntered = True Then
         e.Handled = True
      End If

      If e.KeyChar = "." Then
         e.Handled = True
         ' A typed period is swallowed and a comma is put in at the caret. This
         ' happens even for the main-keyboard period, which KeyDown already rejected.
         txt.SelectedText = ","
      End If
   End Sub

   Private Sub btnPrevGrt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrevGrt.Click
      ' The guard avoids MovePrevious at BOF, and CurrentRecordGrt then moves from BOF back to the
      ' first row.
      If Not rsGarn.BOF Then rsGarn.MovePrevious()
      CurrentRecordGrt()
   End Sub

   Private Sub btnNextGrt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNextGrt.Click

      If Not rsGarn.EOF Then rsGarn.MoveNext()
      CurrentRecordGrt()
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
      '-----------------------------------
      ' Fe3+- Fe3+* kp, Fe2+ - все железо, как двухвалентное
      Dim XMn_G, XFe_G, XMg_G, Xca_G, XMg_C, XFe2_C, XFe3_C As Single
      Dim Kt, KtCorr As Single
      Dim P As Single
      Dim T1, T2, T3, T4, Tmid As Single
      Dim NumT1 As Single
      Dim Alph1, Alph2, Alph3 As Single
      Dim K1, K2, K3, K4, K5 As Single
      Dim misvalT1, misvalT2 As Boolean
      '-------------------------------------
      If rsGarn.BOF And rsGarn.EOF Or rsPyr.BOF And rsPyr.EOF Then
         frmMain.tslblInfo.Text = "Недостаточно данных для расчета!"
         Exit Sub
      End If
      XFe_G = CType(txtFeGrt.Text, Single)
      XMn_G = CType(txtMnGrt.Text, Single)
      XMg_G = CType(txtMgGrt.Text, Single)
      Xca_G = CType(txtCaGrt.Text, Single)
      XFe3_C = CType(txtFeiCpx.Text, Single)
      XFe2_C = CType(txtFeCpx.Text, Single)
      XMg_C = CType(txtMgCpx.Text, Single)
      ' CType parses by the current culture, and empty or non-numeric text raises
      ' InvalidCastException. The pressure is read with TryParse, which returns False instead.
      If Not Single.TryParse(txtP.Text, P) Then
         frmMain.tslblInfo.Text = "Не задано давление"
         Exit Sub
      End If
      '-------------------------------------
      ' Нормировка
      Alph1 = Xca_G / (XFe_G + XMn_G + XMg_G + Xca_G)
      Alph2 = Xca_G / (XFe_G + XMg_G + Xca_G)
      Alph3 = XMn_G / (XFe_G + XMn_G + XMg_G + Xca_G)
      ' A zero denominator yields Infinity or NaN under Single division instead of an exception,
      ' and a NaN temperature fails the range test below.
      K1 = XMg_G / (XFe_G + XMg_G)
      K2 = XFe_G / XMg_G
      K5 = XMg_C / (XFe2_C + XMg_C)
      K4 = XFe2_C / XMg_C
      K3 = (XFe2_C + XFe3_C) / XMg_C
      '---------------------------------------------------------
      KtCorr = (XFe_G / XMg_G) / (XFe2_C / XMg_C)
      '-------------------------------
      ' 1.
      NumT1 = CType(1939.9 + 3270 * Alph1 - 1396 * Alph1 ^ 2 + 3319 * Alph3 - 3535 * Alph3 ^ 2 + 1105 * K1 - 3561 * K1 ^ 2 + 2324 * K1 ^ 3 + 169.4 * P / 10, Single)
      '-------------------------------
      ' 2.
      Kt = K5 * (1 - K1) / (1 - K5) / K1
      T1 = CType(NumT1 / (Math.Log(KtCorr) + 1.223) - 273, Single)
      T2 = CType((6731 * Alph2 - 6173 * Alph2 ^ 2 + 1879 + 10 * P) / (Math.Log(Kt) + 1.393) - 273.0#, Single)

      '-------------------------------
      ' 3.
      T3 = CType((2790 + 10 * P + 3140 * Alph1) / (1.735 + Math.Log(K2 / K3)) - 273.15, Single)
      '-------------------------------
      ' 4.Ai Y.  A revision of garnet-clinopyroxene Fe(2+)-Mg exchange geothermometer. // Contrib. Mineral and Petrol., 1994. V.115, N. 4. P. 467-473.
      T4 = CType((-1629 * Alph1 ^ 2 + 3648.55 * Alph1 - 659.0# * K1 + 1987.98 + 17.66 * P) / (Math.Log(K2 / K4) + 1.076) - 273, Single)
      '--------------------------------------------------------------------------
      ' Контроль диапазонов оценок
      If Not (T1 > 400 And T1 < 1500) Then
         misvalT1 = True
         lblMist1.Text = "Недостоверно! Рабочий диапазон: 400<T<1500"
      Else
         misvalT1 = False
         lblMist1.Text = "Ok!"
      End If
      '
      If Not (T2 > 400 And T2 < 1500) Then
         misvalT2 = True
         lblMist2.Text = "Недостоверно! Рабочий диапазон: 400<T<1500"
      Else
         misvalT2 = False
         lblMist2.Text = "Ok!"
      End If
      'Расчет среднего по непротиворечивым значениям
      If misvalT1 = True Then
         If misvalT2 = True Then Tmid = (T3 + T4) / 2 Else Tmid = (T2 + T3 + T4) / 3
      Else
         If misvalT2 = True Then Tmid = (T1 + T3 + T4) / 3 Else Tmid = (T1 + T2 + T3 + T4) / 4
      End If

      ' Format rounds to two decimals and uses the current culture's decimal separator.
      txtT1.Text = Format(T1, "0.00")
      txtT2.Text = Format(T2, "0.00")
      txtT3.Text = Format(T3, "0.00")
      txtT4.Text = Format(T4, "0.00")
      txtTmid.Text = Format(Tmid, "0.00")
      frmMain.tslblInfo.Text = "Расчет температуры выполнен"


   End Sub

   Private Sub btnCls_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCls.Click
      frmMain.tslblInfo.Text = "Выход из расчетного модуля Grt-Cpx геотермометра выполнен"

      ' Closed here first; Me.Close then raises FormClosed, whose State check keeps them from
      ' being closed twice.
      rsGarn.Close()
      rsPyr.Close()
      Me.Close()

   End Sub

   Private Sub frmGrtPxnTerm_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
      ' Covers closing through the window's own close box, where btnCls did not run; the Nothing
      ' check covers a Load that failed before the recordset was created.
      If rsGarn IsNot Nothing AndAlso rsGarn.State <> ObjectStateEnum.adStateClosed Then rsGarn.Close()
      If rsPyr IsNot Nothing AndAlso rsPyr.State <> ObjectStateEnum.adStateClosed Then rsPyr.Close()
   End Sub

    Private Sub btnInfo1_Click(sender As System.Object, e As System.EventArgs) Handles btnInfo1.Click

        ' Stores this formula's reference text in the shared SensorInfo.dispInfo, then opens a new
        ' frmInfo as an MDI child of frmMain; each click opens another window.
        SensorInfo.dispInfo = "Krogh E.J. The garnet-clynopyroxene Fe-Mg geothermometer - a reinterpretation of existing experimental data // Contributions to Mineralogy and Petrology, 1999. P. 44-48."
        Dim frm As frmInfo
        frm = New frmInfo
        frm.MdiParent = frmMain
        frm.Show()

    End Sub

    Private Sub btnInfo2_Click(sender As System.Object, e As System.EventArgs) Handles btnInfo2.Click

        ' Same pattern as btnInfo1, with the second formula's reference.
        SensorInfo.dispInfo = "Ravna E.K. The garnet-clynopyroxene Fe-Mg geothermometer: an updated calibration //Journal of metamorphic Geology, 2000. V 18, №2, March. P. 211-219."
        Dim frm As frmInfo
        frm = New frmInfo
        frm.MdiParent = frmMain
        frm.Show()

    End Sub

    Private Sub btnInfo3_Click(sender As System.Object, e As System.EventArgs) Handles btnInfo3.Click

        ' Same pattern, with the third formula's reference.
        SensorInfo.dispInfo = "Powell R. Regression diagnostics and robust regression in geothermometer/geobarometer calibration: the garnet-clinopyroxene geothermometer revised. // J. Metamorphic Geol., 1985. V.3, N.3. P. 231-243."
        Dim frm As frmInfo
        frm = New frmInfo
        frm.MdiParent = frmMain
        frm.Show()

    End Sub

    Private Sub btnInfo4_Click(sender As System.Object, e As System.EventArgs) Handles btnInfo4.Click

        ' Same pattern, with the reference already cited above the T4 formula.
        SensorInfo.dispInfo = "Ai Y.  A revision of garnet-clinopyroxene Fe(2+)-Mg exchange geothermometer.// Contrib. Mineral and Petrol., 1994. V.115, N. 4. P. 467-473."
        Dim frm As frmInfo
        frm = New frmInfo
        frm.MdiParent = frmMain
        frm.Show()

    End Sub

End Class
