' Shows amphibole analysis rows one at a time through the shared ADO recordset rsAmf, which Load
' opens and the close handlers shut. Every navigation, add or delete step moves or changes rsAmf
' and then calls CurrentRecord, which fixes the cursor position and copies the row into the boxes.
' CurrentRecord also opens a short-lived second recordset on Samples, keyed by the row's SampNo,
' for the sample fields. UpdateCurrentRecord goes the other way: it writes the boxes back and
' commits with Update. The key and mouse handlers share index, Nmin and Nmax to move focus among
' the 17 input boxes by their child position in GroupBox1, and KeyDown sets nonNumberEntered for
' KeyPress to read.
Imports ADODB

Partial Public Class frmAmf
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' basOper picks the mode: the Add and Delete buttons are shown only when it is True, and the
    ''' status text changes with it. After that the recordset is opened and the input-box order is
    ''' fixed before any key handler can use index.
    ''' </summary>
    Private Sub frmAmf_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If basOper = True Then
            btnAdNew.Visible = True
            btnDel.Visible = True
            frmMain.tslblInfo.Text = "Анализы амфиболов. Режим выборки"
        Else
            btnAdNew.Visible = False
            btnDel.Visible = False
            frmMain.tslblInfo.Text = "Анализы амфиболов. Режим просмотра"
        End If

        rsAmf = New Recordset
        rsAmf.CursorType = CursorTypeEnum.adOpenStatic
        rsAmf.LockType = LockTypeEnum.adLockOptimistic
        ' Passing -1 for the cursor and lock arguments (the ADO "unspecified" values) keeps the
        ' static cursor and optimistic locking set on the properties above. CurrentRecord must
        ' come after Open because it reads rsAmf straight away.
        rsAmf.Open(sqlAmf, strConnect, -1, -1)

        CurrentRecord()

        'z-order TextBoxes
        GroupBox1.Controls.SetChildIndex(txtInput1, 0)
        ' Each call moves one box to a fixed slot, so txtInput1..txtInput17 end up at child
        ' positions 0..16. The key handlers find boxes by position, so index 4 means txtInput5.
        ' Any other controls in the group come after position 16.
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
        GroupBox1.Controls.SetChildIndex(txtInput12, 11)
        GroupBox1.Controls.SetChildIndex(txtInput13, 12)
        GroupBox1.Controls.SetChildIndex(txtInput14, 13)
        GroupBox1.Controls.SetChildIndex(txtInput15, 14)
        GroupBox1.Controls.SetChildIndex(txtInput16, 15)
        GroupBox1.Controls.SetChildIndex(txtInput17, 16)

        ' Keyboard moves are kept within Nmin..Nmax, which covers exactly the 17 boxes placed
        ' above.
        Nmax = 16 'index of the last input box
        Nmin = 0
        index = Nmin
        lblInp.Text = "Поле ввода: " & index


        ' Wires the shared handlers to every TextBox in the group, not only the 17 input boxes.
        ' The KeyDown handler is also attached to the form's own KeyDown through its Handles
        ' clause.
        For Each txtInp In GroupBox1.Controls
            If TypeOf txtInp Is TextBox Then
                AddHandler txtInp.KeyDown, AddressOf txtInp_KeyDown
                AddHandler txtInp.MouseDown, AddressOf txtInp_MouseDownEvent
                AddHandler txtInp.KeyPress, AddressOf txtInp_KeyPress
            End If
        Next
    End Sub
#Region "Navigating"
    ''' <summary>
    ''' Moving past the last row sets EOF, and CurrentRecord then calls MoveLast, so Next on the
    ''' last row stays there. btnCalc is turned off after every move.
    ''' </summary>
    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        rsAmf.MoveNext()

        CurrentRecord()
        btnCalc.Enabled = False
    End Sub

    ''' <summary>
    ''' Moving before the first row sets BOF, and CurrentRecord then returns to the first row
    ''' whenever there are rows.
    ''' </summary>
    Private Sub btnPrev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrev.Click
        rsAmf.MovePrevious()

        CurrentRecord()
        btnCalc.Enabled = False
    End Sub

    ''' <summary>
    ''' The new row is saved at once with empty strings and SampType 2, then shown as the current
    ''' row. The analysis number is left for the user to fill in.
    ''' </summary>
    Private Sub btnAdNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdNew.Click

        'добавляем запись новой вставки минерала
        rsAmf.AddNew()
        rsAmf("SampNo").Value = curSamp
        rsAmf("Descr1").Value = curSamp 'новую пробу добавляем в текущую породу
        rsAmf("AnlNo").Value = "" 'Номер анализа вводит потом пользователь
        rsAmf("Descr2").Value = ""
        rsAmf("GroupName").Value = ""
        rsAmf("SortName").Value = ""
        rsAmf("SampType").Value = 2
        rsAmf.Update()
        CurrentRecord()
        btnCalc.Enabled = False
        frmMain.tslblInfo.Text = "Добавление нового анализа"
    End Sub

    ''' <summary>
    ''' Runs only after the user answers Yes. If this is the only row, it is deleted and the form
    ''' closes; FormClosed then shuts rsAmf. Otherwise the cursor steps to the next row. When the
    ''' deleted row was the last one (row 3 of 3), MoveNext hits EOF and the cursor goes back to the
    ''' new last row.
    ''' </summary>
    Private Sub btnDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDel.Click
        If MsgBox("Удалить этот анализ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Удаление анализа") = MsgBoxResult.Yes Then
            frmMain.tslblInfo.Text = "Удаление текущего анализа"
            With rsAmf
                If .RecordCount = 1 Then
                    .Delete(AffectEnum.adAffectCurrent) 'пробу анализировали всего один раз
                    Me.Close()
                Else
                    .Delete(AffectEnum.adAffectCurrent)
                    .MoveNext()
                    n = rsAmf.RecordCount
                    ' CurrentRecord overwrites this position text right afterwards with the value
                    ' after its own EOF handling.
                    txtRecPos.Text = "Запись:" & (rsAmf.AbsolutePosition) & "  из " & n
                    CurrentRecord()
                    btnCalc.Enabled = False
                    If .EOF Then
                        .MoveLast()
                        CurrentRecord()
                        btnCalc.Enabled = False
                    End If

                End If
            End With
        End If

    End Sub

#End Region

    ''' <summary>
    ''' The recordset is closed before Me.Close, so the State check in FormClosed finds it already
    ''' closed and skips it.
    ''' </summary>
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        frmMain.tslblInfo.Text = "Выход из расчетного модуля амфиболов выполнен"
        ' The recordset is closed here; any other way of closing the form closes it in FormClosed.
        rsAmf.Close()
        Me.Close()
    End Sub

    Private Sub frmAmf_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        ' Checks for Nothing and for a closed state, so Close never runs twice after btnClose.
        If rsAmf IsNot Nothing AndAlso rsAmf.State <> ObjectStateEnum.adStateClosed Then rsAmf.Close()
    End Sub


    ''' <summary>
    ''' Sets nonNumberEntered for any key other than a top-row digit, a keypad digit, Backspace,
    ''' OemComma or Decimal; KeyPress reads the flag to block the character. Enter, Down and Tab
    ''' then move focus forward and Up moves it back, clamped to Nmin..Nmax. Example: at index 3,
    ''' Down focuses child 4 (txtInput5) and the label shows 4. At index 16, Enter does nothing.
    ''' </summary>
    Private Sub txtInp_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        Dim iTmp As Integer
        iTmp = index
        ' Идентификация только чисел в боксах вввода
        nonNumberEntered = False

        If ((e.KeyCode >= Keys.D0) AndAlso (e.KeyCode <= Keys.D9)) Then
        Else
            ' Определить была ли нажата клавиша Numeric 
            If ((e.KeyCode >= Keys.NumPad0) AndAlso (e.KeyCode <= Keys.NumPad9)) Then
            Else
                ' Определить была ли нажата клавиша Backspace
                ', запятая (OemComma) или точка (Decimal) 
                If (e.KeyCode <> Keys.Back) Then
                    If (e.KeyCode <> Keys.OemComma) Then
                        If (e.KeyCode <> Keys.Decimal) Then
                            nonNumberEntered = True
                        End If
                    End If
                End If
            End If
        End If

        If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Tab Then
            If iTmp < Nmax Then
                iTmp = index + 1
                ' If the lookup or Focus fails, On Error Resume Next lets the handler carry on, so
                ' index and the label are still updated.
                On Error Resume Next
                txtInp = GroupBox1.Controls.Item(iTmp)
                txtInp.Focus()
                index = iTmp
                lblInp.Text = "Поле ввода: " & index
            End If
        ElseIf e.KeyCode = Keys.Up Then
            If iTmp > Nmin Then
                iTmp = index - 1
                On Error Resume Next
                txtInp = GroupBox1.Controls.Item(iTmp)
                txtInp.Focus()
                index = iTmp
                lblInp.Text = "Поле ввода: " & index
            End If
        End If
    End Sub

    ''' <summary>
    ''' KeyDown has already run for this key, so the flag here describes the same keystroke.
    ''' </summary>
    Private Sub txtInp_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs)

        Dim txt As TextBox

        txt = sender

        If (nonNumberEntered = True) Then
            ' заблокировать ввод не-чисел
            e.Handled = True
        End If

        ' A "." is always replaced by a comma, even when the flag already blocked the key.
        ' The comma goes in at the caret, in place of any selected text.
        Select Case e.KeyChar
            ' The main-keyboard period is not on the KeyDown list, so the flag blocks it. It still
            ' reaches this branch, which puts a comma in its place.
            Case "."
                e.Handled = True
                txt.SelectedText = ","
        End Select

    End Sub
    ' Определение, в каком сочетании клавиш была нажата кнопка мыши-----------------------------------
    Private Sub txtInp_MouseDownEvent(ByVal sender As Object, ByVal e As MouseEventArgs)
        ' A left click sets index to the clicked box's position, so later Enter or Up moves start
        ' from that box. A TextBox past position 16 gives an index above Nmax, and from there only
        ' Up moves focus.
        Dim txt As TextBox
        txt = sender
        If e.Button = Windows.Forms.MouseButtons.Left Then
            index = GroupBox1.Controls.IndexOf(txt)
            lblInp.Text = "Поле ввода: " & index
            On Error Resume Next

        End If
    End Sub
    ''' <summary>
    ''' Fixes the cursor before reading. At BOF with rows, it moves to the first row. At BOF with no
    ''' rows (an empty set is both BOF and EOF), it adds and saves a placeholder row whose text
    ''' fields hold one space, which becomes current. At EOF, it moves to the last row.
    ''' </summary>
    Private Sub CurrentRecord()

        If rsAmf.BOF Then
            If rsAmf.RecordCount > 0 Then
                rsAmf.MoveFirst()
            Else
                rsAmf.AddNew()
                rsAmf("SampNo").Value = curSamp
                rsAmf("Descr1").Value = curSamp
                rsAmf("AnlNo").Value = " "
                rsAmf("Descr2").Value = " "
                rsAmf("GroupName").Value = " "
                rsAmf("SortName").Value = " "
                rsAmf("SampType").Value = 2
                rsAmf.Update()
            End If
        End If

        If rsAmf.EOF Then rsAmf.MoveLast()

        ' Example: the second of five rows shows "Запись:2  из 5".
        n = rsAmf.RecordCount 'shows the actual number of records selected
        txtRecPos.Text = "Запись:" & rsAmf.AbsolutePosition & "  из " & n

        'Определяем данные пробы из таблицы проб

        'This code part is needed for backward compatibility because at the former version
        'the field SampNo in the table MiVnF was a string. Now it is a integer as foreign key
        'to  unambigous definition of the parent sample i.e polished section we
        'define the table Samples
        sNo = rsAmf("SampNo").Value
        ' The row's SampNo is matched against Samples.Cod. It is appended to the SQL text as it
        ' stands, so it has to form a numeric literal for the WHERE clause. The sample number and
        ' Descr1 shown come from Samples, not from rsAmf.
        Dim rsTemp As New Recordset
        rsTemp.CursorType = CursorTypeEnum.adOpenStatic
        rsTemp.LockType = LockTypeEnum.adLockOptimistic
        sqlSamp = "Select * from Samples where Cod="
        sqlSamp &= sNo
        rsTemp.Open(sqlSamp, strConnect, -1, -1)
        ' Finally closes the temporary recordset even if reading one of its fields throws.
        Try
        txtSampNo.Text = rsTemp("SampNo").Value
        txtDescr1.Text = rsTemp("Descr1").Value
        Finally
            rsTemp.Close()
        End Try
        ' From here on, every box is filled from the current analysis row. InpValue18 to
        ' InpValue24 are not read; txtSum uses InpValue25.
        txtAnlNo.Text = rsAmf("AnlNo").Value
        txtDescr2.Text = rsAmf("Descr2").Value
        ' Slct is put straight into the checkbox state; UpdateCurrentRecord writes Checked back to
        ' the same field.
        cbxSelect.Checked = rsAmf("Slct").Value
        txtInput1.Text = rsAmf("InpValue1").Value
        txtInput2.Text = rsAmf("InpValue2").Value
        txtInput3.Text = rsAmf("InpValue3").Value
        txtInput4.Text = rsAmf("InpValue4").Value
        txtInput5.Text = rsAmf("InpValue5").Value
        txtInput6.Text = rsAmf("InpValue6").Value
        txtInput7.Text = rsAmf("InpValue7").Value
        txtInput8.Text = rsAmf("InpValue8").Value
        txtInput9.Text = rsAmf("InpValue9").Value
        txtInput10.Text = rsAmf("InpValue10").Value
        txtInput11.Text = rsAmf("InpValue11").Value
        txtInput12.Text = rsAmf("InpValue12").Value
        txtInput13.Text = rsAmf("InpValue13").Value
        txtInput14.Text = rsAmf("InpValue14").Value
        txtInput15.Text = rsAmf("InpValue15").Value
        txtInput16.Text = rsAmf("InpValue16").Value
        txtInput17.Text = rsAmf("InpValue17").Value
        txtSum.Text = rsAmf("InpValue25").Value
        'у нормализованного состава окислы все отображаются в Si,фиксировано 16 

        txtSi.Text = rsAmf("CValue1").Value
        txtTi.Text = rsAmf("CValue2").Value
        txtAl.Text = rsAmf("CValue3").Value
        txtCr.Text = rsAmf("CValue4").Value
        txtV.Text = rsAmf("CValue5").Value
        txtFei.Text = rsAmf("CValue6").Value
        txtFe.Text = rsAmf("CValue7").Value
        txtMn.Text = rsAmf("CValue8").Value
        txtMg.Text = rsAmf("CValue9").Value
        txtCa.Text = rsAmf("CValue10").Value
        txtBa.Text = rsAmf("CValue11").Value
        txtNa.Text = rsAmf("CValue12").Value
        txtK.Text = rsAmf("CValue13").Value
        txtF.Text = rsAmf("CValue14").Value
        txtCl.Text = rsAmf("CValue15").Value
        txtOH.Text = rsAmf("CValue16").Value
        txtAliv.Text = rsAmf("CValue17").Value
        txtAlvi.Text = rsAmf("CValue18").Value

        ' CValue19..CValue26 fill pairs of boxes for Fe, Mn, Mg and Na, in the same column order
        ' that UpdateCurrentRecord writes back.
        txtFe1.Text = rsAmf("CValue19").Value
        txtFe2.Text = rsAmf("CValue20").Value
        txtMn1.Text = rsAmf("CValue21").Value
        txtMn2.Text = rsAmf("CValue22").Value
        txtMg1.Text = rsAmf("CValue23").Value
        txtMg2.Text = rsAmf("CValue24").Value
        txtNa1.Text = rsAmf("CValue25").Value
        txtNa2.Text = rsAmf("CValue26").Value


        ' CValue27..CValue32 hold the sum boxes and the total.
        txtSumt.Text = rsAmf("CValue27").Value
        txtSumc.Text = rsAmf("CValue28").Value
        txtSumb.Text = rsAmf("CValue29").Value
        txtSumA.Text = rsAmf("CValue30").Value
        txtSumz.Text = rsAmf("CValue31").Value
        txtTot.Text = rsAmf("CValue32").Value
        'mod
        txtXmg.Text = rsAmf("ModValue1").Value
        txtXfe.Text = rsAmf("ModValue2").Value
        txtXmn.Text = rsAmf("ModValue3").Value
        txtXca.Text = rsAmf("ModValue4").Value
        txtModMg.Text = rsAmf("ModValue5").Value

        txtGroup.Text = rsAmf("GroupName").Value
        txtSort.Text = rsAmf("SortName").Value

    End Sub

    ''' <summary>
    ''' Mirrors CurrentRecord's field mapping column by column, so a box added to one method needs
    ''' the matching line in the other. SampNo and Descr1 are set from curSamp, not from the boxes
    ''' that show the Samples data.
    ''' </summary>
    Private Sub UpdateCurrentRecord()

        rsAmf("SampNo").Value = curSamp
        rsAmf("AnlNo").Value = txtAnlNo.Text
        rsAmf("Descr1").Value = curSamp

        rsAmf("Descr2").Value = txtDescr2.Text
        rsAmf("Slct").Value = cbxSelect.Checked
        rsAmf("Descr2").Value = txtDescr2.Text

        rsAmf("InpValue1").Value = txtInput1.Text
        rsAmf("InpValue2").Value = txtInput2.Text
        rsAmf("InpValue3").Value = txtInput3.Text
        rsAmf("InpValue4").Value = txtInput4.Text
        rsAmf("InpValue5").Value = txtInput5.Text
        rsAmf("InpValue6").Value = txtInput6.Text
        rsAmf("InpValue7").Value = txtInput7.Text
        rsAmf("InpValue8").Value = txtInput8.Text
        rsAmf("InpValue9").Value = txtInput9.Text
        rsAmf("InpValue10").Value = txtInput10.Text
        rsAmf("InpValue11").Value = txtInput11.Text
        rsAmf("InpValue12").Value = txtInput12.Text
        rsAmf("InpValue13").Value = txtInput13.Text
        rsAmf("InpValue14").Value = txtInput14.Text
        rsAmf("InpValue15").Value = txtInput15.Text
        rsAmf("InpValue16").Value = txtInput16.Text
        rsAmf("InpValue17").Value = txtInput17.Text
        rsAmf("InpValue25").Value = txtSum.Text

        rsAmf("CValue1").Value = txtSi.Text
        rsAmf("CValue2").Value = txtTi.Text
        rsAmf("CValue3").Value = txtAl.Text
        rsAmf("CValue4").Value = txtCr.Text
        rsAmf("CValue5").Value = txtV.Text
        rsAmf("CValue6").Value = txtFei.Text
        rsAmf("CValue7").Value = txtFe.Text
        rsAmf("CValue8").Value = txtMn.Text
        rsAmf("CValue9").Value = txtMg.Text
        rsAmf("CValue10").Value = txtCa.Text
        rsAmf("CValue11").Value = txtBa.Text
        rsAmf("CValue12").Value = txtNa.Text
        rsAmf("CValue13").Value = txtK.Text
        rsAmf("CValue14").Value = txtF.Text
        rsAmf("CValue15").Value = txtCl.Text
        rsAmf("CValue16").Value = txtOH.Text
        rsAmf("CValue17").Value = txtAliv.Text
        rsAmf("CValue18").Value = txtAlvi.Text

        rsAmf("CValue19").Value = txtFe1.Text
        rsAmf("CValue20").Value = txtFe2.Text
        rsAmf("CValue21").Value = txtMn1.Text
        rsAmf("CValue22").Value = txtMn2.Text
        rsAmf("CValue23").Value = txtMg1.Text
        rsAmf("CValue24").Value = txtMg2.Text
        rsAmf("CValue25").Value = txtNa1.Text
        rsAmf("CValue26").Value = txtNa2.Text


        rsAmf("CValue27").Value = txtSumt.Text
        rsAmf("CValue28").Value = txtSumc.Text
        rsAmf("CValue29").Value = txtSumb.Text
        rsAmf("CValue30").Value = txtSumA.Text
        rsAmf("CValue31").Value = txtSumz.Text
        rsAmf("CValue32").Value = txtTot.Text

        'mod
        rsAmf("ModValue1").Value = txtXmg.Text
        rsAmf("ModValue2").Value = txtXfe.Text
        rsAmf("ModValue3").Value = txtXmn.Text
        rsAmf("ModValue4").Value = txtXca.Text
        rsAmf("ModValue5").Value = txtModMg.Text

        rsAmf("GroupName").Value = txtGroup.Text
        rsAmf("SortName").Value = txtSort.Text


        ' With optimistic locking, the row is checked against the database only here, so a
        ' conflict shows up at this call.
        rsAmf.Update()

    End Sub

End Class
