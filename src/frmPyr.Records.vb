' Shows and edits pyroxene analyses held in the ADO recordset rsPyr, one record at a time. Load
' opens rsPyr from sqlPyr, then CurrentRecord copies the current row into the form, taking the
' sample fields from the Samples table. UpdateCurrentRecord writes the controls back to the row.
' The navigation, add and delete buttons move the cursor and rely on CurrentRecord to keep it
' inside the recordset. The eleven input boxes share the index counter, which keyboard and mouse
' handlers keep in step. btnOk sums and saves the inputs and enables btnCalc, and every record
' change disables btnCalc again.
Imports ADODB

Partial Public Class frmPyr
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' basOper decides whether add and delete are offered and which mode the status bar reports. It
    ''' then opens rsPyr, shows the first record and orders the input boxes for keyboard navigation.
    ''' </summary>
    Private Sub frmPyr_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ''''''''''' Присваиваем права доступа '''''''''''''
        If basOper Then
            btnAdNew.Visible = True        ' виден
            btnDel.Visible = True
            frmMain.tslblInfo.Text = "Анализы пироксенов. Режим выборки"
        Else
            btnAdNew.Visible = False       ' невиден
            btnDel.Visible = False
            frmMain.tslblInfo.Text = "Анализы пироксенов. Режим просмотра"
        End If

        '''''''' Присваиваем объекты доступа к базе данных '''''

        rsPyr = New ADODB.Recordset
        With rsPyr
            ' 3 is adOpenStatic and, below, adLockOptimistic in ADO. A static cursor gives a
            ' usable RecordCount and AbsolutePosition, which CurrentRecord and btnDel_Click read.
            .CursorType = 3
            .LockType = 3
            .Open(sqlPyr, strConnect)
        End With

        '''''''''' Расставляем текстбоксы в нужном порядке '''''''''

        CurrentRecord()

        ' Putting txtInput1..txtInput11 at child positions 0..10 makes a position in
        ' GroupBox1.Controls equal to the index used by the KeyDown and MouseDown handlers. For
        ' example, index 4 is txtInput5. These calls must stay in step with Nmax and Nmin below.
        GroupBox1.Controls.SetChildIndex(txtInput1, 0)
        GroupBox1.Controls.SetChildIndex(txtInput2, 1)
        GroupBox1.Controls.SetChildIndex(txtInput3, 2)
        GroupBox1.Controls.SetChildIndex(txtInput4, 3)
        GroupBox1.Controls.SetChildIndex(txtInput5, 4)
        GroupBox1.Controls.SetChildIndex(txtInput6, 5)
        GroupBox1.Controls.SetChildIndex(txtInput7, 6)
        GroupBox1.Controls.SetChildIndex(txtInput8, 7)
        GroupBox1.Controls.SetChildIndex(txtInput9, 8)
        GroupBox1.Controls.SetChildIndex(txtInput10, 9)
        GroupBox1.Controls.SetChildIndex(txtInput11, 10)

        ' The navigation range matches the eleven boxes placed at positions 0 to 10. Focus starts
        ' on the first box.
        Nmax = 10
        Nmin = 0
        index = Nmin
        lblInp.Text = "Поле ввода: " & index

        ' Each TextBox in the group box gets the shared keyboard and mouse handlers. Any other
        ' control in GroupBox1 is skipped.
        For Each txtInp In GroupBox1.Controls
            If TypeOf txtInp Is TextBox Then
                AddHandler txtInp.KeyDown, AddressOf txtInp_KeyDown
                AddHandler txtInp.MouseDown, AddressOf txtInp_MouseDownEvent
                AddHandler txtInp.KeyPress, AddressOf txtInp_KeyPress
            End If

        Next

    End Sub

    ''' <summary>
    ''' Brings the cursor back inside the recordset and then fills every control from the current
    ''' record. The sample number and description come from the Samples row whose Cod equals this
    ''' record's SampNo.
    ''' </summary>
    Private Sub CurrentRecord()

        '''''''''' Если используется пустая база, то создаем '''''''''
        '''''''''' пустую запись с образцом из global            '''''''''

        If rsPyr.BOF Then
            If rsPyr.RecordCount > 0 Then
                rsPyr.MoveFirst()
            Else
                ' An empty table gets one placeholder record. It is tied to curSamp and has
                ' SampType 3, the same defaults btnAdNew_Click uses, so the controls always have a
                ' row to read.
                rsPyr.AddNew()
                rsPyr("SampNo").Value = curSamp
                rsPyr("Descr1").Value = curSamp
                rsPyr("AnlNo").Value = " "
                rsPyr("Descr2").Value = " "
                rsPyr("GroupName").Value = " "
                rsPyr("SortName").Value = " "
                rsPyr("SampType").Value = 3
                rsPyr.Update()
            End If
        End If

        '''''''''' Задаем крайнюю точку движения по базе '''''''''''''

        If rsPyr.EOF Then
            ' This does for MoveNext past the last row what the BOF branch does at the start: the
            ' cursor stays on the last record.
            rsPyr.MoveLast()
        End If

        n = rsPyr.RecordCount
        txtRecPos.Text = "Запись:" & rsPyr.AbsolutePosition & "  из " & n

        ' sNo is placed straight into the Samples query text. It must be something Cod can be
        ' compared with directly.
        sNo = rsPyr("SampNo").Value

        ''''''''' Выполняем запрос к базе данных Samples '''''''''

        Dim rsSamp As Recordset
        rsSamp = New ADODB.Recordset

        With rsSamp
            .CursorType = 3
            .LockType = 3
            sqlSamp = "Select * from Samples where Cod="
            sqlSamp = sqlSamp & sNo
            .Open(sqlSamp, strConnect)
            ' The Finally block closes the Samples recordset even if reading its fields fails. The
            ' error still propagates, because there is no Catch.
            Try
            txtSampNo.Text = .Fields("SampNo").Value
            txtDescr1.Text = .Fields("Descr1").Value
            Finally
                .Close()
            End Try
        End With

        '''''''''' Обновляем интерфейс по текущей записи '''''''''

        txtAnlNo.Text = rsPyr("AnlNo").Value
        txtDescr2.Text = rsPyr("Descr2").Value
        cbxSelect.Checked = rsPyr("Slct").Value
        txtInput1.Text = rsPyr("InpValue1").Value
        txtInput2.Text = rsPyr("InpValue2").Value
        txtInput3.Text = rsPyr("InpValue3").Value
        txtInput4.Text = rsPyr("InpValue4").Value
        txtInput5.Text = rsPyr("InpValue5").Value
        txtInput6.Text = rsPyr("InpValue6").Value
        txtInput7.Text = rsPyr("InpValue7").Value
        txtInput8.Text = rsPyr("InpValue8").Value
        txtInput9.Text = rsPyr("InpValue9").Value
        txtInput10.Text = rsPyr("InpValue10").Value
        txtInput11.Text = rsPyr("InpValue11").Value
        txtSum.Text = rsPyr("InpValue12").Value
        txtSi.Text = rsPyr("CValue1").Value
        txtTi.Text = rsPyr("CValue2").Value
        txtAl.Text = rsPyr("CValue3").Value
        txtCr.Text = rsPyr("CValue4").Value
        txtFei.Text = rsPyr("CValue5").Value
        txtFe.Text = rsPyr("CValue6").Value
        txtMn.Text = rsPyr("CValue7").Value
        txtMg.Text = rsPyr("CValue8").Value
        txtCa.Text = rsPyr("CValue9").Value
        txtNa.Text = rsPyr("CValue10").Value
        txtK.Text = rsPyr("CValue11").Value
        txtDif.Text = rsPyr("CValue12").Value
        txtAliv.Text = rsPyr("CValue13").Value
        txtAlvi.Text = rsPyr("CValue14").Value
        txtFe1.Text = rsPyr("CValue15").Value
        txtFe2.Text = rsPyr("CValue16").Value
        txtMin1.Text = rsPyr("Minal1").Value
        txtMin2.Text = rsPyr("Minal2").Value
        txtMin3.Text = rsPyr("Minal3").Value
        txtMin4.Text = rsPyr("Minal4").Value
        txtMin5.Text = rsPyr("Minal5").Value
        txtMin6.Text = rsPyr("Minal6").Value
        txtMin7.Text = rsPyr("Minal7").Value
        txtMin8.Text = rsPyr("Minal8").Value
        txtMin9.Text = rsPyr("Minal9").Value
        txtSummin.Text = rsPyr("Minal10").Value
        txtEnst.Text = rsPyr("Minal11").Value
        txtFslt.Text = rsPyr("Minal12").Value
        txtWoll.Text = rsPyr("Minal13").Value
        txtJad.Text = rsPyr("Minal14").Value
        txtEgir.Text = rsPyr("Minal15").Value
        txtCmf.Text = rsPyr("Minal16").Value
        txtJ.Text = rsPyr("Minal17").Value
        txtQ.Text = rsPyr("Minal18").Value
        txtXfe.Text = rsPyr("ModValue1").Value
        txtXmg.Text = rsPyr("ModValue2").Value
        txtXmn.Text = rsPyr("ModValue3").Value
        txtXca.Text = rsPyr("ModValue4").Value
        txtTd.Text = rsPyr("IntValue1").Value
        txtGroup.Text = rsPyr("GroupName").Value
        txtSort.Text = rsPyr("SortName").Value

    End Sub

    ''' <summary>
    ''' Copies every control back into the current record and commits it with Update. SampNo and
    ''' Descr1 are set from curSamp, not from the text boxes, so saving ties the record to the
    ''' current sample.
    ''' </summary>
    Private Sub UpdateCurrentRecord()

        '''''''''''' Обновляем текущую запись '''''''''''''''

        rsPyr.Fields("SampNo").Value = curSamp
        rsPyr.Fields("Descr1").Value = curSamp
        rsPyr.Fields("AnlNo").Value = txtAnlNo.Text
        rsPyr.Fields("Descr2").Value = txtDescr2.Text
        rsPyr.Fields("Slct").Value = cbxSelect.Checked
        rsPyr.Fields("InpValue1").Value = txtInput1.Text
        rsPyr.Fields("InpValue2").Value = txtInput2.Text
        rsPyr.Fields("InpValue3").Value = txtInput3.Text
        rsPyr.Fields("InpValue4").Value = txtInput4.Text
        rsPyr.Fields("InpValue5").Value = txtInput5.Text
        rsPyr.Fields("InpValue6").Value = txtInput6.Text
        rsPyr.Fields("InpValue7").Value = txtInput7.Text
        rsPyr.Fields("InpValue8").Value = txtInput8.Text
        rsPyr.Fields("InpValue9").Value = txtInput9.Text
        rsPyr.Fields("InpValue10").Value = txtInput10.Text
        rsPyr.Fields("InpValue11").Value = txtInput11.Text
        rsPyr.Fields("InpValue12").Value = txtSum.Text
        rsPyr.Fields("CValue1").Value = txtSi.Text
        rsPyr.Fields("CValue2").Value = txtTi.Text
        rsPyr.Fields("CValue3").Value = txtAl.Text
        rsPyr.Fields("CValue4").Value = txtCr.Text
        rsPyr.Fields("CValue5").Value = txtFei.Text
        rsPyr.Fields("CValue6").Value = txtFe.Text
        rsPyr.Fields("CValue7").Value = txtMn.Text
        rsPyr.Fields("CValue8").Value = txtMg.Text
        rsPyr.Fields("CValue9").Value = txtCa.Text
        rsPyr.Fields("CValue10").Value = txtNa.Text
        rsPyr.Fields("CValue11").Value = txtK.Text
        rsPyr.Fields("CValue12").Value = txtDif.Text
        rsPyr.Fields("CValue13").Value = txtAliv.Text
        rsPyr.Fields("CValue14").Value = txtAlvi.Text
        rsPyr.Fields("CValue15").Value = txtFe1.Text
        rsPyr.Fields("CValue16").Value = txtFe2.Text
        rsPyr.Fields("Minal1").Value = txtMin1.Text
        rsPyr.Fields("Minal2").Value = txtMin2.Text
        rsPyr.Fields("Minal3").Value = txtMin3.Text
        rsPyr.Fields("Minal4").Value = txtMin4.Text
        rsPyr.Fields("Minal5").Value = txtMin5.Text
        rsPyr.Fields("Minal6").Value = txtMin6.Text
        rsPyr.Fields("Minal7").Value = txtMin7.Text
        rsPyr.Fields("Minal8").Value = txtMin8.Text
        rsPyr.Fields("Minal9").Value = txtMin9.Text
        rsPyr.Fields("Minal10").Value = txtSummin.Text
        rsPyr.Fields("Minal11").Value = txtEnst.Text
        rsPyr.Fields("Minal12").Value = txtFslt.Text
        rsPyr.Fields("Minal13").Value = txtWoll.Text
        rsPyr.Fields("Minal14").Value = txtJad.Text
        rsPyr.Fields("Minal15").Value = txtEgir.Text
        rsPyr.Fields("Minal16").Value = txtCmf.Text
        rsPyr.Fields("Minal17").Value = txtJ.Text
        rsPyr.Fields("Minal18").Value = txtQ.Text
        rsPyr.Fields("ModValue1").Value = txtXfe.Text
        rsPyr.Fields("ModValue2").Value = txtXmg.Text
        rsPyr.Fields("ModValue3").Value = txtXmn.Text
        rsPyr.Fields("ModValue4").Value = txtXca.Text
        rsPyr.Fields("IntValue1").Value = txtTd.Text
        rsPyr.Fields("GroupName").Value = txtGroup.Text
        rsPyr.Fields("SortName").Value = txtSort.Text
        ' Update commits the changes. The cursor stays on the same record.
        rsPyr.Update()

    End Sub

    ''' <summary>
    ''' Marks any key other than a digit, Backspace or comma key as non-numeric, so that KeyPress
    ''' can drop it. Enter, Down and Tab move focus to the next input box and Up to the previous
    ''' one. The handler is also wired to the form's own KeyDown.
    ''' </summary>
    Private Sub txtInp_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Dim newIndex As Integer
        newIndex = index
        nonNumberEntered = False
        ' The nested tests leave the flag False only for top-row digits, keypad digits, Backspace,
        ' OemComma and the keypad Decimal key. Everything else, including Enter and the arrows,
        ' sets it to True.
        If e.KeyCode < Keys.D0 OrElse e.KeyCode > Keys.D9 Then
            If e.KeyCode < Keys.NumPad0 OrElse e.KeyCode > Keys.NumPad9 Then
                If e.KeyCode <> Keys.Back Then
                    If e.KeyCode <> Keys.OemComma Then
                        If e.KeyCode <> Keys.Decimal Then
                            nonNumberEntered = True
                        End If
                    End If
                End If

            End If

        End If

        If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Tab Then
            ' Movement stops at the ends. At index 10, Enter leaves focus where it is. At index 3,
            ' Down moves to position 4, which is txtInput5.
            If newIndex < Nmax Then
                newIndex = index + 1
                ' If looking up or focusing the control fails, the error is skipped and index is
                ' still advanced.
                On Error Resume Next
                txtInp = GroupBox1.Controls(newIndex)
                txtInp.Focus()
                index = newIndex
                lblInp.Text = "Поле ввода: " & index
            End If
        ElseIf e.KeyCode = Keys.Up Then
            If newIndex > Nmin Then
                newIndex = index - 1
                On Error Resume Next
                txtInp = GroupBox1.Controls(newIndex)
                txtInp.Focus()
                index = newIndex
                lblInp.Text = "Поле ввода: " & index
            End If
        End If

    End Sub

    ''' <summary>
    ''' Runs after KeyDown for the same keystroke, so nonNumberEntered already describes this key.
    ''' </summary>
    Private Sub txtInp_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        Dim txt As TextBox = CType(sender, TextBox)
        If nonNumberEntered = True Then
            e.Handled = True
        End If
        ' A typed "." becomes ",". It runs whatever the flag says and puts the comma in at the
        ' caret.
        If e.KeyChar = "." Then
            e.Handled = True
            txt.SelectedText = ","
        End If

    End Sub

    ' Process MouseDown events.

    Private Sub txtInp_MouseDownEvent(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ' A left click makes the clicked box the current one. Later arrow-key moves then start
        ' from where the user clicked, not from the last keyboard position.
        Dim txt As TextBox = CType(sender, TextBox)
        If e.Button = Windows.Forms.MouseButtons.Left Then
            index = GroupBox1.Controls.IndexOf(txt)
            lblInp.Text = "Поле ввода: " & index
            On Error Resume Next

        End If
    End Sub

    Private Sub btnPrev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrev.Click
        ' Stepping before the first record leaves rsPyr at BOF, and CurrentRecord moves it back to
        ' the first record. btnCalc stays off until btnOk is pressed for the record now shown.
        rsPyr.MovePrevious()
        Call CurrentRecord()
        btnCalc.Enabled = False
    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        ' Stepping past the last record leaves rsPyr at EOF, and CurrentRecord moves it back to
        ' the last record.
        rsPyr.MoveNext()
        Call CurrentRecord()
        btnCalc.Enabled = False
    End Sub

    Private Sub btnAdNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdNew.Click
        ' Adds and commits a blank analysis for curSamp with the same defaults as the empty-table
        ' case in CurrentRecord. The new record stays current, so it is shown at once.
        rsPyr.AddNew()
        rsPyr("SampNo").Value = curSamp
        rsPyr("Descr1").Value = curSamp
        rsPyr("AnlNo").Value = " "
        rsPyr("Descr2").Value = " "
        rsPyr("GroupName").Value = " "
        rsPyr("SortName").Value = " "
        rsPyr("SampType").Value = 3
        rsPyr.Update()
        Call CurrentRecord()
        btnCalc.Enabled = False
        frmMain.tslblInfo.Text = "Добавление нового анализа"
    End Sub

    Private Sub btnDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDel.Click
        If MsgBox("Удалить этот анализ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Удаление анализа") = MsgBoxResult.Yes Then
            frmMain.tslblInfo.Text = "Удаление текущего анализа"
            With rsPyr
                ' Deleting the only record closes the form rather than showing an empty recordset.
                ' The next Load, meeting an empty table, creates the placeholder record.
                If .RecordCount = 1 Then
                    .Delete()
                    Close()
                Else
                    .Delete()
                    ' After Delete the cursor still points at the removed row, so it moves on to
                    ' the following record. If the deleted row was the last one, this reaches EOF,
                    ' and CurrentRecord moves back to the last record.
                    .MoveNext()
                    n = rsPyr.RecordCount
                    txtRecPos.Text = "Запись:" & rsPyr.AbsolutePosition & "  из " & n
                    Call CurrentRecord()
                    btnCalc.Enabled = False
                    If .EOF Then
                        .MoveLast()
                        Call CurrentRecord()
                        btnCalc.Enabled = False
                    End If
                End If
            End With
        End If
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        frmMain.tslblInfo.Text = "Выход из расчетного модуля пироксенов выполнен"
        ' Closing here and in FormClosed is fine because FormClosed checks State first. The X
        ' button and other ways of closing the form are covered by FormClosed alone.
        rsPyr.Close()
        Close()
    End Sub

    Private Sub frmPyr_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' The State check avoids closing rsPyr twice after btnClose_Click has already closed it.
        If rsPyr IsNot Nothing AndAlso rsPyr.State <> ObjectStateEnum.adStateClosed Then rsPyr.Close()
    End Sub
    ''' <summary>
    ''' Reads the eleven inputs, sums them into txtSum and saves the whole record.
    ''' </summary>
    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        ' Text that cannot be converted to the types of these variables raises
        ' InvalidCastException. Nothing is summed or saved in that case, and btnCalc keeps its
        ' current state.
        Try
        sic = txtInput1.Text
        tic = txtInput2.Text
        alc = txtInput3.Text
        crc = txtInput4.Text
        feic = txtInput5.Text
        fec = txtInput6.Text
        mnc = txtInput7.Text
        mgc = txtInput8.Text
        cac = txtInput9.Text
        nac = txtInput10.Text
        kc = txtInput11.Text
        Catch ex As InvalidCastException
            strMsg = "Некорректные данные в полях ввода!"
            MessageBox.Show(strMsg, "PetroExplorer", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End Try
        ' For example, inputs 50, 2.5 and nine zeros give a total of 52.5, which txtSum shows as
        ' "52.50".
        totalc = sic + tic + alc + crc + feic + fec + mnc + mgc + cac + nac + kc
        txtSum.Text = Format(totalc, "0.00")
        ' btnCalc is enabled only here and only for a positive total. An all-empty or zero
        ' analysis disables it.
        If totalc > 0 Then
            btnCalc.Enabled = True
        Else
            btnCalc.Enabled = False
        End If
        ' Saving comes after txtSum is filled, so InpValue12 stores the new total together with
        ' the inputs.
        UpdateCurrentRecord()
        frmMain.tslblInfo.Text = "Подтверждение ввода данных"
    End Sub
End Class
