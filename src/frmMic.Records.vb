' Shows one row at a time of the recordset opened from sqlMic, lets the user edit it and writes it
' back. Load opens a static, optimistic ADO recordset and calls CurrentRecord, which fixes a BOF
' or EOF cursor and fills the text boxes. Load also sets the order of the seventeen input boxes in
' GroupBox1 so that the shared index names a box by its position, and the key and mouse handlers
' keep that index in step with focus. The navigation, add and delete buttons move the cursor, call
' CurrentRecord and disable btnCalc. btnOk parses and sums the inputs, saves through
' UpdateCurrentRecord, and enables btnCalc only when the sum is positive.
Option Strict Off
Option Explicit On
Imports ADODB

Partial Public Class frmMic
    Inherits System.Windows.Forms.Form
#Region "Инициализация расчетного модуля"

    ''' <summary>
    ''' basOper decides whether the add and delete buttons are shown and which mode text goes to the
    ''' main form's status label.
    ''' </summary>
    Private Sub frmMic_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If basOper = True Then
            btnAdNew.Visible = True
            btnDel.Visible = True
            frmMain.tslblInfo.Text = "Анализы слюд. Режим выборки"
        Else
            btnAdNew.Visible = False
            btnDel.Visible = False
            frmMain.tslblInfo.Text = "Анализы слюд. Режим просмотра"
        End If
        rsMic = New Recordset
        rsMic.CursorType = CursorTypeEnum.adOpenStatic
        rsMic.LockType = LockTypeEnum.adLockOptimistic
        rsMic.Open(sqlMic, strConnect)
        CurrentRecord()
        ' The key handler finds boxes with GroupBox1.Controls(index), so txtInput1 to txtInput17
        ' must sit at child positions 0 to 16. Each SetChildIndex call shifts the others back, so
        ' doing them in ascending order leaves that sequence at the front. Nmax = 16 is the last
        ' of these positions.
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
        GroupBox1.Controls.SetChildIndex(txtInput12, 11)
        GroupBox1.Controls.SetChildIndex(txtInput13, 12)
        GroupBox1.Controls.SetChildIndex(txtInput14, 13)
        GroupBox1.Controls.SetChildIndex(txtInput15, 14)
        GroupBox1.Controls.SetChildIndex(txtInput16, 15)
        GroupBox1.Controls.SetChildIndex(txtInput17, 16)
        Nmax = 16
        Nmin = 0
        index = Nmin
        lblInp.Text = "Поле ввода: " & CStr(index)
        ' Handlers go to each TextBox in GroupBox1. txtInp is a shared field that the key handler
        ' reuses later as its focus target.
        For Each txtInp In GroupBox1.Controls
            If TypeOf txtInp Is System.Windows.Forms.TextBox Then
                AddHandler txtInp.KeyDown, AddressOf txtInp_KeyDown
                AddHandler txtInp.MouseDown, AddressOf txtInp_MouseDownEvent
                AddHandler txtInp.KeyPress, AddressOf txtInp_KeyPress
            End If
        Next
    End Sub
    ''' <summary>
    ''' Makes the cursor point at a real row, then shows it. A MovePrevious past the first row
    ''' leaves BOF, and this moves back to the first row. If the recordset is empty, it adds and
    ''' saves a default row so that there is always something to show. EOF after a MoveNext past the
    ''' end becomes the last row. For example, pressing Next on row 3 of 3 still shows "Запись:3 из
    ''' 3".
    ''' </summary>
    Private Sub CurrentRecord()
        If rsMic.BOF Then
            If rsMic.RecordCount > 0 Then
                rsMic.MoveFirst()
            Else
                ' These default values match the ones btnAdNew_Click uses for a new row.
                rsMic.AddNew()
                rsMic.Fields("SampNo").Value = curSamp
                rsMic.Fields("Descr1").Value = curSamp
                rsMic.Fields("AnlNo").Value = " "
                rsMic.Fields("Descr2").Value = " "
                rsMic.Fields("GroupName").Value = " "
                rsMic.Fields("SortName").Value = " "
                rsMic.Fields("SampType").Value = 5
                rsMic.Update()
            End If
        End If
        If rsMic.EOF Then rsMic.MoveLast()
        n = rsMic.RecordCount
        txtRecPos.Text = "Запись:" & rsMic.AbsolutePosition & "  из " & n
        sNo = rsMic.Fields("SampNo").Value
        Dim rstSamp As New Recordset
        rstSamp.CursorType = CursorTypeEnum.adOpenStatic
        rstSamp.LockType = LockTypeEnum.adLockOptimistic
        ' The sample number and first description come from the Samples row whose Cod equals this
        ' row's SampNo, not from rsMic. The Finally block closes that lookup recordset even if
        ' reading a field throws.
        sqlSamp = "Select * from Samples where Cod="
        sqlSamp &= sNo
        rstSamp.Open(sqlSamp, strConnect)
        Try
        txtSampNo.Text = rstSamp.Fields("SampNo").Value
        txtDescr1.Text = rstSamp.Fields("Descr1").Value
        Finally
            rstSamp.Close()
        End Try
        ' The field-to-box mapping here must stay in step with UpdateCurrentRecord, which writes
        ' the same boxes back to the same fields. InpValue1 to InpValue17 go to txtInput1 to
        ' txtInput17 and InpValue18 goes to the sum box. The CValue, ModValue and Minal fields go
        ' to the remaining boxes. Option Strict Off lets the field values be assigned to Text
        ' without explicit casts.
        txtAnlNo.Text = rsMic.Fields("AnlNo").Value
        txtDescr2.Text = rsMic.Fields("Descr2").Value
        cbxSelect.Checked = rsMic.Fields("Slct").Value
        txtInput1.Text = rsMic.Fields("InpValue1").Value
        txtInput2.Text = rsMic.Fields("InpValue2").Value
        txtInput3.Text = rsMic.Fields("InpValue3").Value
        txtInput4.Text = rsMic.Fields("InpValue4").Value
        txtInput5.Text = rsMic.Fields("InpValue5").Value
        txtInput6.Text = rsMic.Fields("InpValue6").Value
        txtInput7.Text = rsMic.Fields("InpValue7").Value
        txtInput8.Text = rsMic.Fields("InpValue8").Value
        txtInput9.Text = rsMic.Fields("InpValue9").Value
        txtInput10.Text = rsMic.Fields("InpValue10").Value
        txtInput11.Text = rsMic.Fields("InpValue11").Value
        txtInput12.Text = rsMic.Fields("InpValue12").Value
        txtInput13.Text = rsMic.Fields("InpValue13").Value
        txtInput14.Text = rsMic.Fields("InpValue14").Value
        txtInput15.Text = rsMic.Fields("InpValue15").Value
        txtInput16.Text = rsMic.Fields("InpValue16").Value
        txtInput17.Text = rsMic.Fields("InpValue17").Value
        txtSum.Text = rsMic.Fields("InpValue18").Value
        txtSi.Text = rsMic.Fields("CValue1").Value
        txtTi.Text = rsMic.Fields("CValue2").Value
        txtAl.Text = rsMic.Fields("CValue3").Value
        txtCr.Text = rsMic.Fields("CValue4").Value
        txtV.Text = rsMic.Fields("CValue5").Value
        txtFei.Text = rsMic.Fields("CValue6").Value
        txtFe.Text = rsMic.Fields("CValue7").Value
        txtMn.Text = rsMic.Fields("CValue8").Value
        txtMg.Text = rsMic.Fields("CValue9").Value
        txtCa.Text = rsMic.Fields("CValue10").Value
        txtBa.Text = rsMic.Fields("CValue11").Value
        txtNa.Text = rsMic.Fields("CValue12").Value
        txtK.Text = rsMic.Fields("CValue13").Value
        txtF.Text = rsMic.Fields("CValue14").Value
        txtCl.Text = rsMic.Fields("CValue15").Value
        txtOH.Text = rsMic.Fields("CValue16").Value
        txtAliv.Text = rsMic.Fields("CValue17").Value
        txtAlvi.Text = rsMic.Fields("CValue18").Value
        txtXmg.Text = rsMic.Fields("ModValue1").Value
        txtXfe.Text = rsMic.Fields("ModValue2").Value
        txtXmn.Text = rsMic.Fields("ModValue3").Value
        txtXca.Text = rsMic.Fields("ModValue4").Value
        txtFlog.Text = rsMic.Fields("Minal1").Value
        txtAnn.Text = rsMic.Fields("Minal2").Value
    End Sub

    ''' <summary>
    ''' Does two jobs. It sets nonNumberEntered for KeyPress, which runs after KeyDown for the same
    ''' key. It also moves focus through the ordered input boxes using the shared index instead of
    ''' the sender. Allowed keys are the top-row and numpad digits, Backspace, the comma key and the
    ''' numpad Decimal key. The method is also attached to the form's own KeyDown.
    ''' </summary>
    Private Sub txtInp_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Dim inIndex As Integer
        ' Allow only numeric key presses.
        inIndex = index
        nonNumberEntered = False
        If e.KeyCode < Keys.D0 OrElse e.KeyCode > Keys.D9 Then
            If e.KeyCode < Keys.NumPad0 OrElse e.KeyCode > Keys.NumPad9 Then
                If e.KeyCode <> Keys.Back Then
                    If e.KeyCode <> Keys.Oemcomma Then
                        If e.KeyCode <> Keys.Decimal Then
                            nonNumberEntered = True
                        End If
                    End If
                End If
            End If
        End If
        ' Enter, Down and Tab go forward and Up goes back, limited to Nmin..Nmax. For example,
        ' with index 3, Down focuses Controls(4), which is txtInput5, and the label shows "Поле
        ' ввода: 4". With index 16, Enter does nothing.
        If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Tab Then
            If inIndex < Nmax Then
                inIndex = index + 1
                ' Any error from the lookup or from Focus is skipped and the lines after it still
                ' run, so index and the label are updated anyway.
                On Error Resume Next
                txtInp = GroupBox1.Controls(inIndex)
                txtInp.Focus()
                index = inIndex
                lblInp.Text = "Поле ввода: " & index
            End If
        ElseIf e.KeyCode = Keys.Up Then
            If inIndex > Nmin Then
                inIndex = index - 1
                On Error Resume Next
                txtInp = GroupBox1.Controls(inIndex)
                txtInp.Focus()
                index = inIndex
                lblInp.Text = "Поле ввода: " & CStr(index)
            End If
        End If
    End Sub
    Private Sub txtInp_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        ' The cast relies on this handler being attached only to TextBox controls in Load.
        Dim txtBox As TextBox = sender
        If nonNumberEntered = True Then
            ' Stop the character from being entered into the control.
            e.Handled = True
        End If
        ' The decimal separator is stored as a comma. A typed "." becomes ",", for example "2",
        ' ".", "5" gives "2,5". This still happens when "." was flagged as non-numeric, and the
        ' comma is put in at the caret.
        If e.KeyChar = "." Then
            e.Handled = True
            txtBox.SelectedText = ","
        End If
    End Sub

#End Region

    ''' <summary>
    ''' A left click makes the clicked box the starting point for keyboard moves. For txtInput1 to
    ''' txtInput17, its child position is the field number minus one.
    ''' </summary>
    Private Sub txtInp_MouseDownEvent(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Dim txtBox As TextBox = CType(sender, TextBox)
        If e.Button = MouseButtons.Left Then
            index = GroupBox1.Controls.IndexOf(txtBox)
            lblInp.Text = "Поле ввода: " & CStr(index)
            On Error Resume Next
        End If
    End Sub
    ''' <summary>
    ''' SampNo and Descr1 are written from curSamp, not from the displayed txtSampNo. The Update
    ''' call at the end commits every assignment at once.
    ''' </summary>
    Private Sub UpdateCurrentRecord()
        rsMic.Fields("SampNo").Value = curSamp
        rsMic.Fields("Descr1").Value = curSamp
        rsMic.Fields("AnlNo").Value = txtAnlNo.Text
        rsMic.Fields("Descr2").Value = txtDescr2.Text
        rsMic.Fields("Slct").Value = cbxSelect.Checked
        rsMic.Fields("InpValue1").Value = txtInput1.Text
        rsMic.Fields("InpValue2").Value = txtInput2.Text
        rsMic.Fields("InpValue3").Value = txtInput3.Text
        rsMic.Fields("InpValue4").Value = txtInput4.Text
        rsMic.Fields("InpValue5").Value = txtInput5.Text
        rsMic.Fields("InpValue6").Value = txtInput6.Text
        rsMic.Fields("InpValue7").Value = txtInput7.Text
        rsMic.Fields("InpValue8").Value = txtInput8.Text
        rsMic.Fields("InpValue9").Value = txtInput9.Text
        rsMic.Fields("InpValue10").Value = txtInput10.Text
        rsMic.Fields("InpValue11").Value = txtInput11.Text
        rsMic.Fields("InpValue12").Value = txtInput12.Text
        rsMic.Fields("InpValue13").Value = txtInput13.Text
        rsMic.Fields("InpValue14").Value = txtInput14.Text
        rsMic.Fields("InpValue15").Value = txtInput15.Text
        rsMic.Fields("InpValue16").Value = txtInput16.Text
        rsMic.Fields("InpValue17").Value = txtInput17.Text
        rsMic.Fields("InpValue18").Value = txtSum.Text
        rsMic.Fields("CValue1").Value = txtSi.Text
        rsMic.Fields("CValue2").Value = txtTi.Text
        rsMic.Fields("CValue3").Value = txtAl.Text
        rsMic.Fields("CValue4").Value = txtCr.Text
        rsMic.Fields("CValue5").Value = txtV.Text
        rsMic.Fields("CValue6").Value = txtFei.Text
        rsMic.Fields("CValue7").Value = txtFe.Text
        rsMic.Fields("CValue8").Value = txtMn.Text
        rsMic.Fields("CValue9").Value = txtMg.Text
        rsMic.Fields("CValue10").Value = txtCa.Text
        rsMic.Fields("CValue11").Value = txtBa.Text
        rsMic.Fields("CValue12").Value = txtNa.Text
        rsMic.Fields("CValue13").Value = txtK.Text
        rsMic.Fields("CValue14").Value = txtF.Text
        rsMic.Fields("CValue15").Value = txtCl.Text
        rsMic.Fields("CValue16").Value = txtOH.Text
        rsMic.Fields("CValue17").Value = txtAliv.Text
        rsMic.Fields("CValue18").Value = txtAlvi.Text
        rsMic.Fields("ModValue1").Value = txtXmg.Text
        rsMic.Fields("ModValue2").Value = txtXfe.Text
        rsMic.Fields("ModValue3").Value = txtXmn.Text
        rsMic.Fields("ModValue4").Value = txtXca.Text
        rsMic.Fields("Minal1").Value = txtFlog.Text
        rsMic.Fields("Minal2").Value = txtAnn.Text
        rsMic.Update()
    End Sub

    ''' <summary>
    ''' MovePrevious from the first row sets BOF, and CurrentRecord then returns to the first row.
    ''' btnCalc is disabled because the newly shown row has not been confirmed with Ok.
    ''' </summary>
    Private Sub btnPrev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrev.Click
        rsMic.MovePrevious()
        CurrentRecord()
        btnCalc.Enabled = False
    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        rsMic.MoveNext()
        CurrentRecord()
        btnCalc.Enabled = False
    End Sub

    ''' <summary>
    ''' The new row is saved straight away with placeholder values, and CurrentRecord then shows the
    ''' row the cursor is on.
    ''' </summary>
    Private Sub btnAdNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdNew.Click
        rsMic.AddNew()
        rsMic.Fields("SampNo").Value = curSamp
        rsMic.Fields("Descr1").Value = curSamp
        rsMic.Fields("AnlNo").Value = " "
        rsMic.Fields("Descr2").Value = " "
        rsMic.Fields("GroupName").Value = " "
        rsMic.Fields("SortName").Value = " "
        rsMic.Fields("SampType").Value = 5
        rsMic.Update()
        CurrentRecord()
        btnCalc.Enabled = False
        frmMain.tslblInfo.Text = "Добавление нового анализа"
    End Sub

    Private Sub btnDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDel.Click
        Dim varQuest As Object
        varQuest = MsgBox("Удалить этот анализ?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "Удаление анализа")
        If varQuest = MsgBoxResult.Yes Then
            frmMain.tslblInfo.Text = "Удаление текущего анализа"
            With rsMic
                ' When only one row is left, it is deleted and the form closes. FormClosed then
                ' closes the recordset.
                If .RecordCount = 1 Then
                    .Delete(AffectEnum.adAffectCurrent)
                    Me.Close()
                    Exit Sub
                Else
                    ' After the delete, MoveNext goes to the following row. If the deleted row was
                    ' the last one, this gives EOF, and CurrentRecord moves to the new last row.
                    ' For example, deleting row 3 of 3 leaves "Запись:2 из 2".
                    .Delete(AffectEnum.adAffectCurrent)
                    .MoveNext()
                    n = rsMic.RecordCount
                    txtRecPos.Text = "Запись:" & rsMic.AbsolutePosition & "  из " & n
                    CurrentRecord()
                    btnCalc.Enabled = False
                    If .EOF = True Then
                        .MoveLast()
                        CurrentRecord()
                        btnCalc.Enabled = False
                    End If
                End If
            End With
        End If
    End Sub

    ''' <summary>
    ''' rsMic is closed here before the form closes, and FormClosed checks State so it does not
    ''' close it a second time.
    ''' </summary>
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        frmMain.tslblInfo.Text = "Выход из расчетного модуля слюд выполнен"
        rsMic.Close()
        Me.Close()
    End Sub

    ''' <summary>
    ''' This covers every way of closing the form, including the window frame and the one-row
    ''' delete, not only btnClose.
    ''' </summary>
    Private Sub frmMic_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        If rsMic IsNot Nothing AndAlso rsMic.State <> ObjectStateEnum.adStateClosed Then rsMic.Close()
    End Sub

    ''' <summary>
    ''' The assignments convert each box's text to the type of the shared variable. A value that
    ''' cannot be converted raises InvalidCastException, which shows a warning and leaves without
    ''' summing or saving. Parsing follows the current culture's number format, which is why
    ''' KeyPress turns "." into ",".
    ''' </summary>
    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        Try
        sic = txtInput1.Text
        tic = txtInput2.Text
        alc = txtInput3.Text
        crc = txtInput4.Text
        vc = txtInput5.Text
        feic = txtInput6.Text
        fec = txtInput7.Text
        mnc = txtInput8.Text
        mgc = txtInput9.Text
        cac = txtInput10.Text
        bac = txtInput11.Text
        nac = txtInput12.Text
        kc = txtInput13.Text
        fc = txtInput14.Text
        clc = txtInput15.Text
        ohc = txtInput16.Text
        hoc = txtInput17.Text
        Catch ex As InvalidCastException
            strMsg = "Некорректные данные в полях ввода!"
            MessageBox.Show(strMsg, "PetroExplorer", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End Try
        ' The total covers all seventeen inputs. Format shows it with two decimals: for example,
        ' 60.125 + 39.33 = 99.455 is shown as 99.46, with the culture's decimal separator.
        totalc = sic + tic + alc + crc + vc + fec + feic + mnc + mgc + cac + nac + kc + bac + fc + clc + ohc + hoc
        txtSum.Text = Format(totalc, "0.00")
        ' btnCalc is enabled only when the confirmed total is above zero.
        If totalc > 0 Then
            btnCalc.Enabled = True
        Else
            btnCalc.Enabled = False
        End If
        ' The row is saved even when the total is zero or negative. The formatted sum goes into
        ' InpValue18 through txtSum.
        UpdateCurrentRecord()
        frmMain.tslblInfo.Text = "Подтверждение ввода данных"
    End Sub

End Class
