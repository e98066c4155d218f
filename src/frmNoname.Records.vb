' Pages through the rows of an ADODB recordset opened from sqlNoname, lets the user type twelve
' oxide values per row, sums them, and recalculates cation amounts and four ratios, saving every
' result back to the current row. Load opens rsNon, shows the first row through CurrentRecord, and
' puts the twelve input boxes in a fixed order inside GroupBox1 so a zero-based index can pick a
' box. Navigation and delete buttons move the cursor and then call CurrentRecord to refresh the
' controls. btnOk_Click parses the inputs into shared fields (sic…ohc, nmbo) and saves them;
' btnCalc_Click reads those same fields, and in this code only btnOk_Click switches Calc on, so Ok
' must run before Calc for the shown row.
Imports ADODB

Partial Public Class frmNoname
    Inherits System.Windows.Forms.Form

    Private Sub frmNoname_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' basOper picks the mode: with it set, the add and delete buttons are shown; without it
        ' they are hidden and the form only views rows.
        If basOper = True Then
            btnAdNew.Visible = True
            btnDel.Visible = True
            frmMain.tslblInfo.Text = "Произвольный расчет минерала. Режим выборки"
        Else
            btnAdNew.Visible = False
            btnDel.Visible = False
            frmMain.tslblInfo.Text = "Произвольный расчет минерала. Режим просмотра"
        End If

        ' A static cursor with optimistic locking supplies the RecordCount and AbsolutePosition
        ' shown in txtRecPos and permits the AddNew, Update and Delete calls used below.
        rsNon = New Recordset
        rsNon.CursorType = CursorTypeEnum.adOpenStatic
        rsNon.LockType = LockTypeEnum.adLockOptimistic
        rsNon.Open(sqlNoname, strConnect)

        ' CurrentRecord also inserts a default row when the query returns none, so the controls
        ' always have a row to show.
        Call CurrentRecord()

        ' Puts the twelve input boxes at child positions 0–11, so GroupBox1.Controls(i) is
        ' txtInput(i+1); the key and mouse handlers depend on this mapping, with Nmin and Nmax as
        ' its ends. Example: index 3 refers to txtInput4.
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

        Nmax = 11
        Nmin = 0

        index = Nmin
        lblInp.Text = "Поле ввода: " & CStr(index)

        ' Each TextBox in the box gets the same three handlers, and other controls are skipped;
        ' the handlers tell the boxes apart only through the shared index.
        For Each txtInp In GroupBox1.Controls
            If TypeOf txtInp Is TextBox Then
                AddHandler txtInp.KeyDown, AddressOf txtInp_KeyDown
                AddHandler txtInp.MouseDown, AddressOf txtInp_MouseDownEvent
                AddHandler txtInp.KeyPress, AddressOf txtInp_KeyPress
            End If
        Next txtInp

    End Sub

    ''' <summary>
    ''' KeyDown runs before KeyPress for the same key, so the flag set here decides whether
    ''' txtInp_KeyPress drops the character. Return, Down and Tab move focus to the next box and Up
    ''' to the previous one, using the shared index rather than sender.
    ''' </summary>
    Private Sub txtInp_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Dim ind As Integer
        ind = index
        nonNumberEntered = False

        ' Allowed keys are the top-row and numpad digits, Backspace, the comma key and the numpad
        ' Decimal key; anything else, arrows and Return included, sets nonNumberEntered.
        If (e.KeyCode < System.Windows.Forms.Keys.D0 OrElse e.KeyCode > Keys.D9) AndAlso (e.KeyCode < Keys.NumPad0 OrElse e.KeyCode > Keys.NumPad9) Then
            If e.KeyCode <> Keys.Back Then
                If e.KeyCode <> Keys.Oemcomma And e.KeyCode <> Keys.Decimal Then
                    nonNumberEntered = True
                End If
            End If
        End If


        If e.KeyCode = Keys.Return Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Tab Then

            ' Moves forward only below Nmax: at index 5, Down focuses Controls(6), which is
            ' txtInput7; at index 11 nothing happens.
            If ind < Nmax Then
                ind = index + 1
                ' Any error from the lookup or Focus is skipped, and the index and label are still
                ' updated.
                On Error Resume Next
                txtInp = GroupBox1.Controls(ind)
                txtInp.Focus()


                index = ind
                lblInp.Text = "Поле ввода: " & CStr(index)

            End If

        ElseIf e.KeyCode = Keys.Up Then
            ' Mirrors the forward move; at index 0, Up does nothing.
            If ind > Nmin Then
                ind = index - 1
                On Error Resume Next
                txtInp = GroupBox1.Controls(ind)
                txtInp.Focus()


                index = ind
                lblInp.Text = "Поле ввода: " & CStr(index)

            End If

        End If
    End Sub

    Private Sub txtInp_KeyPress(ByVal sender As Object,
    ByVal e As System.Windows.Forms.KeyPressEventArgs)
        Dim txtDig As TextBox
        ' The cast holds because Load attaches this handler only to TextBox controls.
        txtDig = DirectCast(sender, TextBox)

        ' Reads the flag left by the KeyDown of the same keystroke.
        If nonNumberEntered Then
            e.Handled = True
        End If

        ' The numpad decimal point is dropped and a comma is put in at the caret instead,
        ' so every value uses the comma separator that the comma key also gives.
        If CStr(e.KeyChar) = "." Then  'num
            e.Handled = True
            txtDig.SelectedText = ","
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' A left click sets index to the clicked box's child position, so later arrow keys continue
    ''' from there; clicking txtInput5 gives index 4.
    ''' </summary>
    Private Sub txtInp_MouseDownEvent(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)

        Dim txtDig As TextBox
        Dim ind As Integer


        txtDig = DirectCast(sender, TextBox)

        If e.Button = System.Windows.Forms.MouseButtons.Left Then
            ind = GroupBox1.Controls.IndexOf(CType(txtDig, Control))
            index = ind
            lblInp.Text = "Поле ввода: " & CStr(index)
            On Error Resume Next
        End If
    End Sub

    ''' <summary>
    ''' Brings the cursor back onto a row and copies it into the controls. On BOF it moves to the
    ''' first row, or, when there are no rows, inserts a default row for curSamp with SampType 7. On
    ''' EOF it moves to the last row, so Next past the end stays on the last record.
    ''' </summary>
    Private Sub CurrentRecord()
        Dim rs2 As Recordset
        If rsNon.BOF Then
            If rsNon.RecordCount > 0 Then
                rsNon.MoveFirst()
            Else
                rsNon.AddNew()
                rsNon.Fields("SampNo").Value = curSamp
                rsNon.Fields("Descr1").Value = curSamp
                rsNon.Fields("AnlNo").Value = " "
                rsNon.Fields("Descr2").Value = " "
                rsNon.Fields("SampType").Value = 7
                rsNon.Update()
            End If
        End If

        If rsNon.EOF Then rsNon.MoveLast()

        ' Shown as, for example, "Запись:3  из 10" for the third of ten rows.
        n = rsNon.RecordCount
        txtRecPos.Text = "Запись:" & CStr(rsNon.AbsolutePosition) & "  из " & CStr(n)

        ' The row's SampNo is the key used to look up the sample in Samples.
        sNo = CInt(rsNon.Fields("SampNo").Value)

        rs2 = New Recordset
        rs2.CursorType = CursorTypeEnum.adOpenStatic
        rs2.LockType = LockTypeEnum.adLockOptimistic
        ' формируем sql - запрос
        sqlSamp = "Select * from Samples where Cod="
        sqlSamp = sqlSamp & CStr(sNo)
        rs2.Open(sqlSamp, strConnect)
        ' Finally closes rs2 even when a field read throws; the exception still reaches the
        ' caller.
        Try
        'рабочий режим
        txtSampNo.Text = CStr(rs2.Fields("SampNo").Value)
        txtDescr1.Text = CStr(rs2.Fields("Descr1").Value)
        Finally
            rs2.Close()
        End Try

        ' The remaining controls come from rsNon, in the same field mapping that
        ' UpdateCurrentRecord writes back.
        txtAnlNo.Text = CStr(rsNon.Fields("AnlNo").Value)
        txtDescr2.Text = CStr(rsNon.Fields("Descr2").Value)
        cbxSelect.Checked = CBool(rsNon.Fields("Slct").Value)

        txtInput1.Text = CStr(rsNon.Fields("InpValue1").Value)
        txtInput2.Text = CStr(rsNon.Fields("InpValue2").Value)
        txtInput3.Text = CStr(rsNon.Fields("InpValue3").Value)
        txtInput4.Text = CStr(rsNon.Fields("InpValue4").Value)
        txtInput5.Text = CStr(rsNon.Fields("InpValue5").Value)
        txtInput6.Text = CStr(rsNon.Fields("InpValue6").Value)
        txtInput7.Text = CStr(rsNon.Fields("InpValue7").Value)
        txtInput8.Text = CStr(rsNon.Fields("InpValue8").Value)
        txtInput9.Text = CStr(rsNon.Fields("InpValue9").Value)
        txtInput10.Text = CStr(rsNon.Fields("InpValue10").Value)
        txtInput11.Text = CStr(rsNon.Fields("InpValue11").Value)
        txtInput12.Text = CStr(rsNon.Fields("InpValue12").Value)
        ' InpValue13 holds the oxide sum, not a thirteenth input.
        txtSum.Text = CStr(rsNon.Fields("InpValue13").Value)

        ' CValue1–12 hold the calculated values in the same order as the twelve inputs.
        txtSi.Text = CStr(rsNon.Fields("CValue1").Value)
        txtTi.Text = CStr(rsNon.Fields("CValue2").Value)
        txtAl.Text = CStr(rsNon.Fields("CValue3").Value)
        txtCr.Text = CStr(rsNon.Fields("CValue4").Value)
        txtFei.Text = CStr(rsNon.Fields("CValue5").Value)
        txtFe.Text = CStr(rsNon.Fields("CValue6").Value)
        txtMn.Text = CStr(rsNon.Fields("CValue7").Value)
        txtMg.Text = CStr(rsNon.Fields("CValue8").Value)
        txtCa.Text = CStr(rsNon.Fields("CValue9").Value)
        txtNa.Text = CStr(rsNon.Fields("CValue10").Value)
        txtK.Text = CStr(rsNon.Fields("CValue11").Value)
        txtOH.Text = CStr(rsNon.Fields("CValue12").Value)

        txtXfe.Text = CStr(rsNon.Fields("ModValue1").Value)
        txtXmg.Text = CStr(rsNon.Fields("ModValue2").Value)
        txtXmn.Text = CStr(rsNon.Fields("ModValue4").Value)
        txtXca.Text = CStr(rsNon.Fields("ModValue5").Value)

    End Sub

    ''' <summary>
    ''' Writes the controls back to the current row and commits with Update. SampNo and Descr1 are
    ''' always set to curSamp, whatever the row held before; SampType is left unchanged.
    ''' </summary>
    Private Sub UpdateCurrentRecord()

        'рабочий режим
        'рабочий режим
        ' сохраняем текущую запись

        rsNon.Fields("SampNo").Value = curSamp
        rsNon.Fields("Descr1").Value = curSamp
        rsNon.Fields("AnlNo").Value = txtAnlNo.Text
        rsNon.Fields("Descr2").Value = txtDescr2.Text
        rsNon.Fields("Slct").Value = cbxSelect.Checked

        rsNon.Fields("InpValue1").Value = txtInput1.Text
        rsNon.Fields("InpValue2").Value = txtInput2.Text
        rsNon.Fields("InpValue3").Value = txtInput3.Text
        rsNon.Fields("InpValue4").Value = txtInput4.Text
        rsNon.Fields("InpValue5").Value = txtInput5.Text
        rsNon.Fields("InpValue6").Value = txtInput6.Text
        rsNon.Fields("InpValue7").Value = txtInput7.Text
        rsNon.Fields("InpValue8").Value = txtInput8.Text
        rsNon.Fields("InpValue9").Value = txtInput9.Text
        rsNon.Fields("InpValue10").Value = txtInput10.Text
        rsNon.Fields("InpValue11").Value = txtInput11.Text
        rsNon.Fields("InpValue12").Value = txtInput12.Text
        rsNon.Fields("InpValue13").Value = txtSum.Text

        rsNon.Fields("CValue1").Value = txtSi.Text
        rsNon.Fields("CValue2").Value = txtTi.Text
        rsNon.Fields("CValue3").Value = txtAl.Text
        rsNon.Fields("CValue4").Value = txtCr.Text
        rsNon.Fields("CValue5").Value = txtFei.Text
        rsNon.Fields("CValue6").Value = txtFe.Text
        rsNon.Fields("CValue7").Value = txtMn.Text
        rsNon.Fields("CValue8").Value = txtMg.Text
        rsNon.Fields("CValue9").Value = txtCa.Text
        rsNon.Fields("CValue10").Value = txtNa.Text
        rsNon.Fields("CValue11").Value = txtK.Text
        rsNon.Fields("CValue12").Value = txtOH.Text

        rsNon.Fields("ModValue1").Value = txtXfe.Text
        rsNon.Fields("ModValue2").Value = txtXmg.Text
        rsNon.Fields("ModValue4").Value = txtXmn.Text
        rsNon.Fields("ModValue5").Value = txtXca.Text

        rsNon.Update()

    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        ' MoveNext on the last row reaches EOF, and CurrentRecord steps back to the last row.
        ' Disabling Calc makes the user press Ok again, so the shared oxide values belong to the
        ' row now shown.
        rsNon.MoveNext()
        CurrentRecord()
        btnCalc.Enabled = False
    End Sub

    Private Sub btnPrev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrev.Click
        ' MovePrevious on the first row reaches BOF, and CurrentRecord moves back to the first
        ' row.
        rsNon.MovePrevious()
        CurrentRecord()
        btnCalc.Enabled = False
    End Sub

    Private Sub btnAdNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdNew.Click

        ' Inserts the same default row that CurrentRecord creates for an empty result;
        ' CurrentRecord then shows the row under the cursor.
        rsNon.AddNew()
        rsNon.Fields("SampNo").Value = curSamp
        rsNon.Fields("Descr1").Value = curSamp
        rsNon.Fields("AnlNo").Value = " "
        rsNon.Fields("Descr2").Value = " "
        rsNon.Fields("SampType").Value = 7
        rsNon.Update()

        CurrentRecord()
        btnCalc.Enabled = False
        frmMain.tslblInfo.Text = "Добавление нового анализа"
    End Sub

    Private Sub btnDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDel.Click
        ' Only a Yes answer deletes.
        If MsgBox("Удалить этот анализ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Удаление анализа") = MsgBoxResult.Yes Then

            frmMain.tslblInfo.Text = "Удаление текущего анализа"

            With Me.rsNon
                ' Deleting the only remaining row closes the form instead of leaving it with
                ' nothing to show.
                If .RecordCount = 1 Then
                    .Delete(Affect:=AffectEnum.adAffectCurrent)
                    Me.Close()
                Else
                    .Delete(Affect:=AffectEnum.adAffectCurrent)
                    ' Moves to the row after the deleted one; past the end, the EOF branch returns
                    ' to the last row.
                    .MoveNext()

                    n = rsNon.RecordCount
                    txtRecPos.Text = "Запись:" & CStr(rsNon.AbsolutePosition) & "  из " & CStr(n)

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

    ''' <summary>
    ''' Parses the twelve inputs into the shared fields that btnCalc_Click uses, writes their sum,
    ''' sets nmbo from txtOcalc and saves the row.
    ''' </summary>
    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click

        Try
        ' CSng reads the text with the current culture's number format.
        sic = CSng(txtInput1.Text)   'содержания окислов
        tic = CSng(txtInput2.Text)
        alc = CSng(txtInput3.Text)
        crc = CSng(txtInput4.Text)
        feic = CSng(txtInput5.Text)
        fec = CSng(txtInput6.Text)
        mnc = CSng(txtInput7.Text)
        mgc = CSng(txtInput8.Text)
        cac = CSng(txtInput9.Text)
        nac = CSng(txtInput10.Text)
        kc = CSng(txtInput11.Text)
        ohc = CSng(txtInput12.Text)
        Catch ex As InvalidCastException
            strMsg = "Некорректные данные в полях ввода!"
            MessageBox.Show(strMsg, "PetroExplorer", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End Try

        ' Example: inputs 50, 0, 15 and zeros elsewhere give totalc 65 and txtSum "65.00" (with a
        ' comma in comma cultures).
        totalc = sic + tic + alc + crc + feic + fec + mnc + mgc + cac + nac + kc + ohc

        txtSum.Text = Format(CSng(totalc), "0.00")

        ' Calc is enabled only when the sum is positive, which keeps denom in btnCalc_Click above
        ' zero. Every field must parse: empty or non-numeric text shows a warning above.
        If totalc > 0 Then
            btnCalc.Enabled = True
        Else
            btnCalc.Enabled = False
        End If
        nmbo = CInt(txtOcalc.Text)
        ' Zero or negative counts become 1, so the nmbo/denom scale in btnCalc_Click stays
        ' positive.
        If nmbo <= 0 Then
            nmbo = 1
        End If

        ' Saves the inputs and the sum before any calculation.
        UpdateCurrentRecord()
        frmMain.tslblInfo.Text = "Подтверждение ввода данных"

    End Sub

    ''' <summary>
    ''' Turns the shared oxide values into amounts scaled by nmbo, and then into four ratios; it
    ''' relies on the values stored by the last btnOk_Click.
    ''' </summary>
    Private Sub btnCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalc.Click

        Dim sij As Single        'молекулярные количества окислов
        Dim tij As Single
        Dim aii As Single
        Dim crk As Single
        Dim feij As Single
        Dim fej As Single
        Dim mnj As Single
        Dim mgj As Single
        Dim caj As Single
        Dim naj As Single
        Dim kj As Single
        Dim ohj As Single

        Dim denom As Single         'знаменатель
        Dim siv As Single
        Dim tiv As Single
        Dim alv As Single
        Dim crv As Single
        Dim feiv As Single
        Dim fev As Single
        Dim mnv As Single
        Dim mgv As Single
        Dim cav As Single
        Dim nav As Single
        Dim kv As Single
        Dim ohv As Single


        ' Each oxide value is divided by its own fixed constant; the results keep the input order.
        sij = CSng(sic / 60.06)     'молекулярные количества окислов
        tij = CSng(tic / 79.9)
        aii = CSng(alc / 50.97)
        crk = CSng(crc / 76.01)
        feij = CSng(feic / 79.85)
        fej = CSng(fec / 71.85)
        mnj = CSng(mnc / 70.94)
        mgj = CSng(mgc / 40.32)
        caj = CSng(cac / 56.08)
        naj = CSng(nac / 30.991)
        kj = CSng(kc / 47.1)
        ohj = CSng(ohc / 9.008)

        'приведение валентности в соответствии с делением 
        'окислов на кремнекислородные соединения и молекулярные
        'кремнекислородные соединения
        siv = sij * 2
        tiv = tij * 2
        alv = aii * 1.5
        crv = crk * 1.5
        feiv = feij * 1.5
        fev = fej * 1
        mnv = mnj * 1
        mgv = mgj * 1
        cav = caj * 1
        nav = naj / 2
        kv = kj / 2
        ohv = ohj / 2

        denom = siv + tiv + alv + crv + feiv + fev + mnv + mgv + cav + nav + kv + ohv

        ' Scaling by nmbo/denom makes the weighted results sum to nmbo. Example: only sic = 60.06
        ' and nmbo = 4 gives sij = 1, siv = 2, denom = 2, si = 1·4/2 = 2, and 2·2 = 4.
        si = sij * nmbo / denom
        ti = tij * nmbo / denom
        al = aii * nmbo / denom
        cr = crk * nmbo / denom
        fei = feij * nmbo / denom
        fe = fej * nmbo / denom
        mn = mnj * nmbo / denom
        mg = mgj * nmbo / denom
        ca = caj * nmbo / denom
        na = naj * nmbo / denom
        k = kj * nmbo / denom
        oh = ohj * nmbo / denom

        'переводим в кристаллохимические формулы
        xmg = mg / (fe + ca + mg + mn)
        xca = ca / (fe + ca + mg + mn)
        xfe = fe / (fe + ca + mg + mn)
        xmn = mn / (fe + ca + mg + mn)


        ' Results are rounded to two decimals as text, and that text is what UpdateCurrentRecord
        ' stores.
        txtSi.Text = Format(CSng(si), "0.00")
        txtTi.Text = Format(CSng(ti), "0.00")
        txtAl.Text = Format(CSng(al), "0.00")
        txtCr.Text = Format(CSng(cr), "0.00")
        txtFei.Text = Format(CSng(fei), "0.00")
        txtFe.Text = Format(CSng(fe), "0.00")
        txtMn.Text = Format(CSng(mn), "0.00")
        txtMg.Text = Format(CSng(mg), "0.00")
        txtCa.Text = Format(CSng(ca), "0.00")
        txtNa.Text = Format(CSng(na), "0.00")
        txtK.Text = Format(CSng(k), "0.00")
        txtOH.Text = Format(CSng(oh), "0.00")

        txtXfe.Text = Format(CSng(xfe), "0.00")
        txtXmg.Text = Format(CSng(xmg), "0.00")
        txtXmn.Text = Format(CSng(xmn), "0.00")
        txtXca.Text = Format(CSng(xca), "0.00")

        UpdateCurrentRecord()
        frmMain.tslblInfo.Text = "Расчет анализа выполнен"

    End Sub

    ''' <summary>
    ''' Closes the recordset before the form; FormClosed then finds it already closed.
    ''' </summary>
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click

        frmMain.tslblInfo.Text = "Выход из модуля произвольного расчета выполнен"
        rsNon.Close()
        Me.Close()

    End Sub

    ''' <summary>
    ''' Covers other ways of closing, such as the title bar or deleting the last row; the state
    ''' check avoids closing rsNon a second time after btnClose.
    ''' </summary>
    Private Sub frmNoname_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        If rsNon IsNot Nothing AndAlso rsNon.State <> ObjectStateEnum.adStateClosed Then rsNon.Close()
    End Sub
End Class
