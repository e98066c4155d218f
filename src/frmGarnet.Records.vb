' Shows the rows of the rsGarn recordset one at a time in a form, lets the user step through, add,
' delete and edit them, and writes the edited boxes back to the database. Load opens the
' recordset, and CurrentRecord then copies the current row into the text boxes. The navigation,
' add and delete buttons each move the cursor and call CurrentRecord again. KeyDown and KeyPress
' share the nonNumberEntered flag and the index counter to filter typing and to move focus through
' eleven input boxes. btnOk parses and totals those inputs, enables btnCalc when the total is over
' 50, and saves every box through UpdateCurrentRecord.
Imports ADODB

Partial Public Class frmGarnet
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' basOper decides whether the add and delete buttons are shown. The recordset must be open
    ''' before CurrentRecord runs, because that method reads rsGarn straight away.
    ''' </summary>
    Private Sub frmGarnet_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If basOper = True Then
            btnAdNew.Visible = True
            btnDel.Visible = True
            frmMain.tslblInfo.Text = "Анализы гранатов. Режим выборки"
        Else
            btnAdNew.Visible = False
            btnDel.Visible = False
            frmMain.tslblInfo.Text = "Анализы гранатов. Режим просмотра"
        End If
        With Me
            rsGarn = New Recordset
            ' A static cursor gives usable RecordCount and AbsolutePosition values for the
            ' position text. The optimistic lock lets AddNew, Update and Delete change rows.
            rsGarn.CursorType = CursorTypeEnum.adOpenStatic
            rsGarn.LockType = LockTypeEnum.adLockOptimistic
            rsGarn.Open(sqlGarn, strConnect)

            ' If the query returns no rows, CurrentRecord inserts a default row, so the form
            ' always has a record to show.
            Call CurrentRecord()
            ' Child indexes 0 to 10 make the Controls order match the input order. KeyDown finds
            ' the next box with Controls(index), and MouseDown reads a box's place with IndexOf.
            .GroupBox1.Controls.SetChildIndex(txtInput1, 0)
            .GroupBox1.Controls.SetChildIndex(txtInput2, 1)
            .GroupBox1.Controls.SetChildIndex(txtInput3, 2)
            .GroupBox1.Controls.SetChildIndex(txtInput4, 3)
            .GroupBox1.Controls.SetChildIndex(txtInput5, 4)
            .GroupBox1.Controls.SetChildIndex(txtInput6, 5)
            .GroupBox1.Controls.SetChildIndex(txtInput7, 6)
            .GroupBox1.Controls.SetChildIndex(txtInput8, 7)
            .GroupBox1.Controls.SetChildIndex(txtInput9, 8)
            .GroupBox1.Controls.SetChildIndex(txtInput10, 9)
            .GroupBox1.Controls.SetChildIndex(txtInput11, 10)

            ' Nmin and Nmax cover the same 0 to 10 range. On txtInput11, at index 10, pressing
            ' Enter or Down leaves focus where it is.
            Nmax = 10 : Nmin = 0
            index = Nmin
            Me.lblInp.Text = "Поле ввода: " & index

            ' Only TextBox children get the handlers. They run for the eleven input boxes in any
            ' order of placement, because lookup goes by child index.
            For Each txtInp In .GroupBox1.Controls
                If TypeOf txtInp Is TextBox Then
                    AddHandler txtInp.KeyDown, AddressOf txtInp_KeyDown
                    AddHandler txtInp.MouseDown, AddressOf txtInp_MouseDownEvent
                    AddHandler txtInp.KeyPress, AddressOf txtInp_KeyPress
                End If
            Next
        End With
    End Sub

    ''' <summary>
    ''' The BOF and EOF checks clamp the cursor to the ends. If Previous is pressed on the first
    ''' row, MoveFirst brings it back. If Next is pressed on the last row, MoveLast does. When the
    ''' recordset is empty, a row keyed to curSamp with SampType 1 is added and saved first.
    ''' </summary>
    Private Sub CurrentRecord()
        With Me
            If rsGarn.BOF Then
                If rsGarn.RecordCount > 0 Then
                    rsGarn.MoveFirst()
                Else
                    rsGarn.AddNew()
                    rsGarn.Fields("SampNo").Value = curSamp
                    rsGarn.Fields("Descr1").Value = curSamp
                    rsGarn.Fields("AnlNo").Value = ""
                    rsGarn.Fields("Descr2").Value = ""
                    rsGarn.Fields("SampType").Value = 1
                    rsGarn.Update()
                End If
            End If
            If rsGarn.EOF Then rsGarn.MoveLast()
            ' If the cursor is on the third of five rows, AbsolutePosition is 3 and n is 5.
            n = rsGarn.RecordCount
            .txtRecPos.Text = "Запись:" & rsGarn.AbsolutePosition & "  из " & n

            ' This row's SampNo is used as the Cod key into Samples. The sample number and
            ' description on screen come from that table, not from this row's own SampNo and
            ' Descr1 fields.
            sNo = rsGarn.Fields("SampNo").Value
            Dim rsSamp As New Recordset
            rsSamp.CursorType = CursorTypeEnum.adOpenStatic
            rsSamp.LockType = LockTypeEnum.adLockOptimistic

            sqlSamp = "Select SampNo,Descr1 from Samples where Cod="
            sqlSamp = sqlSamp & sNo
            rsSamp.Open(sqlSamp, strConnect)
            ' Finally closes rsSamp even when reading a field throws. The exception still goes on
            ' to the caller.
            Try

            .txtSampNo.Text = rsSamp.Fields("SampNo").Value
            .txtDescr1.Text = rsSamp.Fields("Descr1").Value
            Finally
                rsSamp.Close()
            End Try

            ' The field-to-box mapping must mirror UpdateCurrentRecord exactly. It runs InpValue1
            ' to 11 for the inputs, InpValue12 for the sum, CValue1 to 11, Minal1 to 7, ParValue1
            ' to 2 and ModValue1 to 5. A field added here must also be added there.
            .txtAnlNo.Text = rsGarn.Fields("AnlNo").Value
            .txtDescr2.Text = rsGarn.Fields("Descr2").Value
            .cbxSelect.Checked = rsGarn.Fields("Slct").Value
            .txtInput1.Text = rsGarn.Fields("InpValue1").Value
            .txtInput2.Text = rsGarn.Fields("InpValue2").Value
            .txtInput3.Text = rsGarn.Fields("InpValue3").Value
            .txtInput4.Text = rsGarn.Fields("InpValue4").Value
            .txtInput5.Text = rsGarn.Fields("InpValue5").Value
            .txtInput6.Text = rsGarn.Fields("InpValue6").Value
            .txtInput7.Text = rsGarn.Fields("InpValue7").Value
            .txtInput8.Text = rsGarn.Fields("InpValue8").Value
            .txtInput9.Text = rsGarn.Fields("InpValue9").Value
            .txtInput10.Text = rsGarn.Fields("InpValue10").Value
            .txtInput11.Text = rsGarn.Fields("InpValue11").Value
            .txtSum.Text = rsGarn.Fields("InpValue12").Value

            .txtSi.Text = rsGarn.Fields("CValue1").Value
            .txtTi.Text = rsGarn.Fields("CValue2").Value
            .txtAl.Text = rsGarn.Fields("CValue3").Value
            .txtCr.Text = rsGarn.Fields("CValue4").Value
            .txtFei.Text = rsGarn.Fields("CValue5").Value
            .txtFe.Text = rsGarn.Fields("CValue6").Value
            .txtMn.Text = rsGarn.Fields("CValue7").Value
            .txtMg.Text = rsGarn.Fields("CValue8").Value
            .txtCa.Text = rsGarn.Fields("CValue9").Value
            .txtNa.Text = rsGarn.Fields("CValue10").Value
            .txtK.Text = rsGarn.Fields("CValue11").Value

            .txtPyrop.Text = rsGarn.Fields("Minal1").Value
            .txtAlm.Text = rsGarn.Fields("Minal2").Value
            .txtSpess.Text = rsGarn.Fields("Minal3").Value
            .txtAndr.Text = rsGarn.Fields("Minal4").Value
            .txtGross.Text = rsGarn.Fields("Minal5").Value
            .txtUvar.Text = rsGarn.Fields("Minal6").Value
            .txtSummin.Text = rsGarn.Fields("Minal7").Value

            .txtNg.Text = rsGarn.Fields("ParValue1").Value
            .txtA0.Text = rsGarn.Fields("ParValue2").Value
            .txtXfe.Text = rsGarn.Fields("ModValue1").Value
            .txtXmg.Text = rsGarn.Fields("ModValue2").Value
            .txtModmg.Text = rsGarn.Fields("ModValue3").Value
            .txtXmn.Text = rsGarn.Fields("ModValue4").Value
            .txtXca.Text = rsGarn.Fields("ModValue5").Value

        End With
    End Sub

    ''' <summary>
    ''' Every box is written back into the current row. SampNo and Descr1 take curSamp rather than
    ''' txtSampNo or txtDescr1, so the row stays tied to the current sample. Box text is assigned as
    ''' strings, and any conversion to column types is left to the provider.
    ''' </summary>
    Private Sub UpdateCurrentRecord()
        With Me
            rsGarn.Fields("SampNo").Value = curSamp
            rsGarn.Fields("Descr1").Value = curSamp
            rsGarn.Fields("AnlNo").Value = .txtAnlNo.Text
            rsGarn.Fields("Descr2").Value = .txtDescr2.Text
            rsGarn.Fields("Slct").Value = .cbxSelect.Checked
            rsGarn.Fields("InpValue1").Value = .txtInput1.Text
            rsGarn.Fields("InpValue2").Value = .txtInput2.Text
            rsGarn.Fields("InpValue3").Value = .txtInput3.Text
            rsGarn.Fields("InpValue4").Value = .txtInput4.Text
            rsGarn.Fields("InpValue5").Value = .txtInput5.Text
            rsGarn.Fields("InpValue6").Value = .txtInput6.Text
            rsGarn.Fields("InpValue7").Value = .txtInput7.Text
            rsGarn.Fields("InpValue8").Value = .txtInput8.Text
            rsGarn.Fields("InpValue9").Value = .txtInput9.Text
            rsGarn.Fields("InpValue10").Value = .txtInput10.Text
            rsGarn.Fields("InpValue11").Value = .txtInput11.Text
            rsGarn.Fields("InpValue12").Value = .txtSum.Text

            rsGarn.Fields("CValue1").Value = .txtSi.Text
            rsGarn.Fields("CValue2").Value = .txtTi.Text
            rsGarn.Fields("CValue3").Value = .txtAl.Text
            rsGarn.Fields("CValue4").Value = .txtCr.Text
            rsGarn.Fields("CValue5").Value = .txtFei.Text
            rsGarn.Fields("CValue6").Value = .txtFe.Text
            rsGarn.Fields("CValue7").Value = .txtMn.Text
            rsGarn.Fields("CValue8").Value = .txtMg.Text
            rsGarn.Fields("CValue9").Value = .txtCa.Text
            rsGarn.Fields("CValue10").Value = .txtNa.Text
            rsGarn.Fields("CValue11").Value = .txtK.Text

            rsGarn.Fields("Minal1").Value = .txtPyrop.Text
            rsGarn.Fields("Minal2").Value = .txtAlm.Text
            rsGarn.Fields("Minal3").Value = .txtSpess.Text
            rsGarn.Fields("Minal4").Value = .txtAndr.Text
            rsGarn.Fields("Minal5").Value = .txtGross.Text
            rsGarn.Fields("Minal6").Value = .txtUvar.Text
            rsGarn.Fields("Minal7").Value = .txtSummin.Text

            rsGarn.Fields("ParValue1").Value = .txtNg.Text
            rsGarn.Fields("ParValue2").Value = .txtA0.Text
            rsGarn.Fields("ModValue1").Value = .txtXfe.Text
            rsGarn.Fields("ModValue2").Value = .txtXmg.Text
            rsGarn.Fields("ModValue3").Value = .txtModmg.Text
            rsGarn.Fields("ModValue4").Value = .txtXmn.Text
            rsGarn.Fields("ModValue5").Value = .txtXca.Text
        End With
        ' A single Update commits all the assignments above at once.
        rsGarn.Update()
    End Sub

    ''' <summary>
    ''' Two jobs are done here. The first marks any key other than a digit, a keypad digit,
    ''' Backspace, comma or period as non-numeric, and KeyPress uses that mark to drop the
    ''' character. The second moves focus between input boxes by child index, within Nmin and Nmax.
    ''' </summary>
    Private Sub txtInp_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Dim Nd As Integer
        Nd = index
        nonNumberEntered = False

        ' Enter, Tab and the arrow keys also set nonNumberEntered, so any character they produce
        ' is dropped in KeyPress. A minus sign cannot be typed either.
        If e.KeyCode < Keys.D0 Or e.KeyCode > Keys.D9 Then
            If e.KeyCode < Keys.NumPad0 Or e.KeyCode > Keys.NumPad9 Then
                If e.KeyCode <> Keys.Back Then
                    If e.KeyCode <> Keys.Oemcomma Then
                        If e.KeyCode <> Keys.OemPeriod Then
                            nonNumberEntered = True
                        End If
                    End If
                End If
            End If
        End If

        If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Tab Then
            ' For example, with index 4, pressing Down focuses Controls(5) and sets index to 5.
            ' Pressing Up at index 0 does nothing.
            If Nd < Nmax Then
                Nd = index + 1
                On Error Resume Next
                txtInp = Me.GroupBox1.Controls(Nd)
                txtInp.Focus()

                index = Nd

                Me.lblInp.Text = "Поле ввода: " & index
            End If
        ElseIf e.KeyCode = Keys.Up Then
            If Nd > Nmin Then
                Nd = index - 1
                On Error Resume Next
                txtInp = Me.GroupBox1.Controls(Nd)
                txtInp.Focus()

                index = Nd

                Me.lblInp.Text = "Поле ввода: " & index
            End If
        End If
    End Sub

    ''' <summary>
    ''' This handler depends on KeyDown having run first for the same keystroke, since that is where
    ''' nonNumberEntered is set.
    ''' </summary>
    Private Sub txtInp_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        Dim txtInp As TextBox = CType(sender, TextBox)
        If nonNumberEntered = True Then e.Handled = True
        ' A typed period is replaced by a comma put in at the caret.
        ' Entered decimals therefore always carry a comma.
        If e.KeyChar = "." Then
            e.Handled = True
            txtInp.SelectedText = ","
        End If
    End Sub

    ''' <summary>
    ''' A left click moves index to the clicked box, so later Enter, Tab or arrow keys continue from
    ''' there instead of from the last box reached by keyboard.
    ''' </summary>
    Private Sub txtInp_MouseDownEvent(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Dim txtInp As TextBox = CType(sender, TextBox)
        If e.Button = Windows.Forms.MouseButtons.Left Then
            index = Me.GroupBox1.Controls.IndexOf(txtInp)
            Me.lblInp.Text = "Поле ввода: " & index
            On Error Resume Next
        End If
    End Sub

    ''' <summary>
    ''' btnCalc is disabled after every move, so calculation needs a fresh OK on the record now
    ''' shown.
    ''' </summary>
    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        rsGarn.MoveNext()
        Call CurrentRecord()
        Me.btnCalc.Enabled = False
    End Sub

    Private Sub btnPrev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrev.Click
        rsGarn.MovePrevious()
        Call CurrentRecord()
        Me.btnCalc.Enabled = False
    End Sub

    ''' <summary>
    ''' The new row gets single spaces for AnlNo and Descr2. The empty-recordset path in
    ''' CurrentRecord uses empty strings instead. After Update the cursor stays on the new row, and
    ''' CurrentRecord shows it.
    ''' </summary>
    Private Sub btnAdNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdNew.Click
        rsGarn.AddNew()
        rsGarn.Fields("SampNo").Value = curSamp
        rsGarn.Fields("Descr1").Value = curSamp
        rsGarn.Fields("AnlNo").Value = " "
        rsGarn.Fields("Descr2").Value = " "
        rsGarn.Fields("SampType").Value = 1
        rsGarn.Update()
        Call CurrentRecord()
        Me.btnCalc.Enabled = False
        frmMain.tslblInfo.Text = "Добавление нового анализа"
    End Sub

    Private Sub btnDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDel.Click
        Dim strMsg As String
        strMsg = "Удалить этот анализ?"
        ' Deleting needs a Yes answer in the confirmation box. Any other answer leaves the record
        ' untouched.
        If MsgBox(strMsg, MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Удаление анализа") = MsgBoxResult.Yes Then
            frmMain.tslblInfo.Text = "Удаление текущего анализа"
            With rsGarn
                ' When the last remaining row is deleted, the form closes instead of showing an
                ' empty recordset.
                If .RecordCount = 1 Then
                    .Delete(AffectEnum.adAffectCurrent)
                    Me.Close()
                Else
                    .Delete(AffectEnum.adAffectCurrent)
                    ' After a delete the cursor moves to the following row. When the deleted row
                    ' was the last one, the cursor ends on EOF and is moved back to the last row.
                    .MoveNext()
                    n = rsGarn.RecordCount
                    Me.txtRecPos.Text = "Запись:" & rsGarn.AbsolutePosition & "  из " & n
                    Call CurrentRecord()
                    Me.btnCalc.Enabled = False
                    If .EOF Then
                        .MoveLast()
                        Call CurrentRecord()
                        Me.btnCalc.Enabled = False
                    End If
                End If
            End With
        End If
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        frmMain.tslblInfo.Text = "Выход из расчетного модуля гранатов выполнен"
        ' The recordset is closed before the form. FormClosed then finds it already closed and
        ' skips a second Close.
        rsGarn.Close()
        Me.Close()
    End Sub

    Private Sub frmGarnet_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Closing the form by any route ends up here. The State check keeps Close from being
        ' called on a recordset that is already closed.
        If rsGarn IsNot Nothing AndAlso rsGarn.State <> ObjectStateEnum.adStateClosed Then rsGarn.Close()
    End Sub

    ''' <summary>
    ''' CSng is applied to every input box, so an empty or non-numeric box shows a warning and
    ''' stops the handler before anything is summed or saved.
    ''' </summary>
    Private Sub btnOk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOk.Click
        With Me
            Try
            ' The parsed values go into shared variables. A failed cast leaves the ones parsed
            ' before it changed, but nothing is summed or saved.
            sic = CSng(.txtInput1.Text)
            tic = CSng(.txtInput2.Text)
            alc = CSng(.txtInput3.Text)
            crc = CSng(.txtInput4.Text)
            feic = CSng(.txtInput5.Text)
            fec = CSng(.txtInput6.Text)
            mnc = CSng(.txtInput7.Text)
            mgc = CSng(.txtInput8.Text)
            cac = CSng(.txtInput9.Text)
            nac = CSng(.txtInput10.Text)
            kc = CSng(.txtInput11.Text)
            Catch ex As InvalidCastException
                strMsg = "Некорректные данные в полях ввода!"
                MessageBox.Show(strMsg, "PetroExplorer", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End Try
            ' For example, inputs summing to 52.5 display as 52.50 and enable btnCalc. A total of
            ' exactly 50 stays disabled, because the test is strictly greater.
            totalc = sic + tic + alc + crc + feic + fec + mnc + mgc + cac + nac + kc
            .txtSum.Text = Format(totalc, "0.00")
            If totalc > 50 Then
                .btnCalc.Enabled = True
            Else
                .btnCalc.Enabled = False
                strMsg = "Недостаточно данных для расчета!"
                MessageBox.Show(strMsg, "PetroExplorer", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
        End With
        ' The save runs in both branches, so the record, including txtSum, is stored even after
        ' the insufficient-data warning. Only a parse failure skips the save.
        Call UpdateCurrentRecord()
        frmMain.tslblInfo.Text = "Подтверждение ввода данных"
    End Sub
End Class
