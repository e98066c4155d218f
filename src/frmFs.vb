' A data-entry form that steps through rows of an ADO recordset, shows each row's twelve input
' values and its derived values in text boxes, recomputes the derived values, writes everything
' back, and prints or previews a one-page card of the current row. Load opens the recordset and
' calls CurrentRecord, which keeps the cursor on a real row, looks up the linked row in Samples
' and fills the boxes; UpdateCurrentRecord is its mirror and saves every box back. The Ok button
' must run before Calc: it parses the twelve inputs into the form's Single fields and enables Calc
' only for a positive total, while every navigation step disables Calc again. Keyboard and mouse
' handlers move focus among the input boxes by their position in GroupBox1, tracked in the shared
' index field.
Imports ADODB
Imports System.Drawing.Printing

Public Class frmFs

    ''' <summary>
    ''' Open from Load until btnClose or FormClosed; every navigation, save and delete works on its
    ''' current row.
    ''' </summary>
    Dim rsFs As Recordset
    ''' <summary>
    ''' index is the GroupBox1 position of the input box with focus, kept between Nmin and Nmax by
    ''' the key handlers; sNo holds the current row's SampNo used to query Samples; n is the row
    ''' count shown in the position label.
    ''' </summary>
    Dim sNo, index, n, Nmax, Nmin As Integer
    ''' <summary>
    ''' Set by txtInp_KeyDown for each key and read by txtInp_KeyPress, which Windows Forms raises
    ''' after KeyDown for the same key, so the two handlers depend on that order.
    ''' </summary>
    Dim nonNumberEntered As Boolean
    ''' <summary>
    ''' Serves both as the For Each variable in Load and as the box that receives focus when Enter,
    ''' Tab or an arrow key moves the input position.
    ''' </summary>
    Dim txtInp As Control
    Dim SampNo, sqlSamp As String
    Dim loc As String
    Dim PrintCard As PrintDocument
    Dim PrintSetup As PageSettings
    ''' <summary>
    ''' Parsed input values written by btnOk_Click and read by btnCalc_Click; they are not reset on
    ''' navigation, so they hold whatever Ok last parsed.
    ''' </summary>
    Dim sic, tic, alc, feic, fec, mnc, mgc, cac, bac, src, nac, kc As Single
    ''' <summary>
    ''' totalc is the sum of the twelve parsed inputs; it is shown in txtSum and decides whether
    ''' Calc is enabled.
    ''' </summary>
    Dim totalc, summinc As Single
    ''' <summary>
    ''' Normalized values set by btnCalc_Click; the twelve add up to 5, apart from rounding,
    ''' whenever their divisor sum is non-zero.
    ''' </summary>
    Public si, ti, al, fei, fe, mn, mg, ca, ba, sr, na, k As Single
    ''' <summary>
    ''' Fractions of ca, na and k within the sum of those three values.
    ''' </summary>
    Public xca, xna, xk As Single
    ''' <summary>
    ''' The same three fractions multiplied by 100.
    ''' </summary>
    Public ab, an, kfs As Single
    Public sum As Single

    Private Sub frmFs_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' basOper decides whether the add and delete buttons are offered; only these two buttons
        ' are toggled here.
        If DbGuide.basOper = True Then
            btnAdNew.Visible = True
            btnDel.Visible = True
            frmMain.tslblInfo.Text = "Анализы полевых шпатов. Режим выборки"
        Else
            btnAdNew.Visible = False
            btnDel.Visible = False
            frmMain.tslblInfo.Text = "Анализы полевых шпатов. Режим просмотра"
        End If

        ' A static cursor gives usable RecordCount and AbsolutePosition values for the position
        ' label; the recordset must be open before CurrentRecord runs.
        rsFs = New Recordset
        rsFs.CursorType = CursorTypeEnum.adOpenStatic
        rsFs.LockType = LockTypeEnum.adLockOptimistic
        rsFs.Open(DbGuide.sqlFs, DbGuide.strConnect)

        ' If the query returns no rows, CurrentRecord first inserts one, so there is a row to
        ' show.
        Call CurrentRecord()

        'трансфер номеров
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

        ' The bounds match positions 0..11 given to txtInput1..txtInput12 just above, so
        ' Controls.Item(index) returns box index+1; adding an input box needs both another
        ' SetChildIndex call and a higher Nmax.
        Nmax = 11
        Nmin = 0
        index = Nmin
        lblInp.Text = "Поле ввода: " & CStr(index)
        'конец раздела трансфер номеров
        '==============================

        'для всех элементов на форме с типом TexBox
        'обрабатывать события KeyDown, MouseDown и KeyPress,
        'которые запускают функции txtInp_KeyDown, txtInp_MouseDownEvent и txtInp_KeyPress
        '----------------------------------------------------------
        For Each txtInp In GroupBox1.Controls
            ' Every TextBox in GroupBox1 gets the handlers, not only the twelve inputs, so
            ' clicking any of them also sets index to its position.
            If TypeOf txtInp Is TextBox Then
                AddHandler txtInp.KeyDown, AddressOf txtInp_KeyDown
                AddHandler txtInp.MouseDown, AddressOf txtInp_MouseDownEvent
                AddHandler txtInp.KeyPress, AddressOf txtInp_KeyPress
            End If
        Next

    End Sub
    Private Sub txtInp_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' M starts at the current position and is checked against the bounds before moving.
        Dim M As Integer = index 'current index
        nonNumberEntered = False
        ' Keys outside both digit ranges are flagged unless they are Backspace, the comma key or
        ' the keypad decimal key; navigation keys are flagged too, but the flag only matters for
        ' keys that also raise KeyPress.
        If (e.KeyCode < Keys.D0 OrElse e.KeyCode > Keys.D9) AndAlso (e.KeyCode < Keys.NumPad0 OrElse e.KeyCode > Keys.NumPad9) Then
            If e.KeyCode <> Keys.Back _
            And e.KeyCode <> Keys.Oemcomma _
            And e.KeyCode <> Keys.Decimal Then
                nonNumberEntered = True
            End If
        End If

        ' Example: at index 3, Enter, Down or Tab focuses Controls.Item(4), which is txtInput5,
        ' and the label shows 4; at index 11 nothing moves.
        If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.Tab Then ' 13-Enter 40-Down 9-Tab
            If M < Nmax Then
                M = index + 1
                ' Errors in the following steps are skipped, so index and the label are updated
                ' even if the focus change fails.
                On Error Resume Next
                txtInp = GroupBox1.Controls.Item(M)
                txtInp.Focus()
                index = M
                lblInp.Text = "Поле ввода: " & CStr(index)
            End If
        ElseIf e.KeyCode = Keys.Up Then ' 38-Up
            ' Up moves back one position; at index 0 nothing moves.
            If M > Nmin Then
                M = index - 1
                On Error Resume Next
                txtInp = GroupBox1.Controls.Item(M)
                txtInp.Focus()
                index = M
                lblInp.Text = "Поле ввода: " & CStr(index)
            End If
        End If
    End Sub


    Private Sub txtInp_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        ' The cast holds because Load attaches this handler only to TextBox controls.
        Dim currentTextBox As TextBox = DirectCast(sender, TextBox)

        ' Обработка нечисловых значений
        If (nonNumberEntered = True) Then

            ' Подавляем нажатия кнопок
            e.Handled = True

        End If

        ' The period is always swallowed, and a comma is put in at the caret, in place of any
        ' selected text. This test comes after the nonNumberEntered check, so it works
        ' even though the period key was marked as non-numeric.
        If (e.KeyChar = ".") Then
            e.Handled = True
            currentTextBox.SelectedText = ","
        End If
    End Sub


    Private Sub txtInp_MouseDownEvent(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Dim curTextBox As TextBox

        curTextBox = DirectCast(sender, TextBox)
        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' IndexOf gives the clicked box's position in GroupBox1, so a later Enter or Up
            ' continues from that box; for txtInput1..txtInput12 this is 0..11.
            index = GroupBox1.Controls.IndexOf(curTextBox)
            lblInp.Text = "Поле ввода: " & CStr(index)
            On Error Resume Next
        End If
    End Sub

    Private Sub CurrentRecord()
        ' BOF follows MovePrevious from the first row and EOF follows MoveNext from the last; both
        ' are pulled back to the nearest end, so Prev and Next stop at the first and last rows.
        If rsFs.BOF Then
            If rsFs.RecordCount > 0 Then
                rsFs.MoveFirst()
            Else
                ' With no rows, a row tied to DbGuide.curSamp is created and saved using the same
                ' defaults as btnAdNew_Click.
                rsFs.AddNew()
                rsFs.Fields("SampNo").Value = DbGuide.curSamp
                rsFs.Fields("Descr1").Value = DbGuide.curSamp
                rsFs.Fields("AnlNo").Value = " "
                rsFs.Fields("Descr2").Value = " "
                rsFs.Fields("SampType").Value = 4
                rsFs.Update()
            End If
        End If
        If rsFs.EOF Then rsFs.MoveLast()

        n = rsFs.RecordCount
        ' AbsolutePosition counts from 1, so the second of five rows shows 2 of 5.
        txtRecPos.Text = "Запись:" & CStr(rsFs.AbsolutePosition) & "  из " & n

        'выборка analysis
        sNo = rsFs.Fields("SampNo").Value

        'user control
        Dim rsSamp As New Recordset
        rsSamp.CursorType = CursorTypeEnum.adOpenStatic
        rsSamp.LockType = LockTypeEnum.adLockOptimistic
        ' The analysis row's SampNo value is matched against the Cod column of Samples, with the
        ' integer concatenated into the SQL text.
        sqlSamp = "Select * from Samples where Cod="
        sqlSamp = sqlSamp & CStr(sNo)
        rsSamp.Open(sqlSamp, DbGuide.strConnect)
        ' Finally closes the Samples recordset even if reading a field throws; the error still
        ' reaches the caller.
        Try
        txtSampNo.Text = rsSamp.Fields("SampNo").Value
        txtDescr1.Text = rsSamp.Fields("Descr1").Value
        Finally
            rsSamp.Close()
        End Try

        txtAnlNo.Text = rsFs.Fields("AnlNo").Value
        txtDescr2.Text = rsFs.Fields("Descr2").Value
        ' The Slct field value is converted to Boolean for the check box.
        cbxSelect.Checked = rsFs.Fields("Slct").Value
        '--------------------------------------------

        'fill Input field
        txtInput1.Text = rsFs.Fields("InpValue1").Value
        txtInput2.Text = rsFs.Fields("InpValue2").Value
        txtInput3.Text = rsFs.Fields("InpValue3").Value
        txtInput4.Text = rsFs.Fields("InpValue4").Value
        txtInput5.Text = rsFs.Fields("InpValue5").Value
        txtInput6.Text = rsFs.Fields("InpValue6").Value
        txtInput7.Text = rsFs.Fields("InpValue7").Value
        txtInput8.Text = rsFs.Fields("InpValue8").Value
        txtInput9.Text = rsFs.Fields("InpValue9").Value
        txtInput10.Text = rsFs.Fields("InpValue10").Value
        txtInput11.Text = rsFs.Fields("InpValue11").Value
        txtInput12.Text = rsFs.Fields("InpValue12").Value
        ' InpValue13 holds the total that btnOk_Click writes into txtSum.
        txtSum.Text = rsFs.Fields("InpValue13").Value
        '-------------------------
        'fill Calc fields
        txtSi.Text = rsFs.Fields("CValue1").Value
        txtTi.Text = rsFs.Fields("CValue2").Value
        txtAl.Text = rsFs.Fields("CValue3").Value
        txtFei.Text = rsFs.Fields("CValue4").Value
        txtFe.Text = rsFs.Fields("CValue5").Value
        txtMn.Text = rsFs.Fields("CValue6").Value
        txtMg.Text = rsFs.Fields("CValue7").Value
        txtCa.Text = rsFs.Fields("CValue8").Value
        txtBa.Text = rsFs.Fields("CValue9").Value
        txtSr.Text = rsFs.Fields("CValue10").Value
        txtNa.Text = rsFs.Fields("CValue11").Value
        txtK.Text = rsFs.Fields("CValue12").Value
        ' Minal1..Minal3 hold the percentages and ModValue1..ModValue3 the fractions computed by
        ' btnCalc_Click.
        txtAb.Text = rsFs.Fields("Minal1").Value
        txtAn.Text = rsFs.Fields("Minal2").Value
        txtKfs.Text = rsFs.Fields("Minal3").Value
        txtXca.Text = rsFs.Fields("ModValue1").Value
        txtXna.Text = rsFs.Fields("ModValue2").Value
        txtXk.Text = rsFs.Fields("ModValue3").Value
        '---------------------------------------------


    End Sub

    Private Sub UpdateCurrentRecord()
        'update Group fields
        rsFs.Fields("SampNo").Value = DbGuide.curSamp
        rsFs.Fields("Descr1").Value = DbGuide.curSamp
        rsFs.Fields("AnlNo").Value = txtAnlNo.Text
        rsFs.Fields("Descr2").Value = txtDescr2.Text
        rsFs.Fields("Slct").Value = cbxSelect.Checked
        '-------------------------

        'update Input fields
        rsFs.Fields("InpValue1").Value = txtInput1.Text
        rsFs.Fields("InpValue2").Value = txtInput2.Text
        rsFs.Fields("InpValue3").Value = txtInput3.Text
        rsFs.Fields("InpValue4").Value = txtInput4.Text
        rsFs.Fields("InpValue5").Value = txtInput5.Text
        rsFs.Fields("InpValue6").Value = txtInput6.Text
        rsFs.Fields("InpValue7").Value = txtInput7.Text
        rsFs.Fields("InpValue8").Value = txtInput8.Text
        rsFs.Fields("InpValue9").Value = txtInput9.Text
        rsFs.Fields("InpValue10").Value = txtInput10.Text
        rsFs.Fields("InpValue11").Value = txtInput11.Text
        rsFs.Fields("InpValue12").Value = txtInput12.Text
        rsFs.Fields("InpValue13").Value = txtSum.Text
        '-------------------------

        'update Calc fields
        rsFs.Fields("CValue1").Value = txtSi.Text
        rsFs.Fields("CValue2").Value = txtTi.Text
        rsFs.Fields("CValue3").Value = txtAl.Text
        rsFs.Fields("CValue4").Value = txtFei.Text
        rsFs.Fields("CValue5").Value = txtFe.Text
        rsFs.Fields("CValue6").Value = txtMn.Text
        rsFs.Fields("CValue7").Value = txtMg.Text
        rsFs.Fields("CValue8").Value = txtCa.Text
        rsFs.Fields("CValue9").Value = txtBa.Text
        rsFs.Fields("CValue10").Value = txtSr.Text
        rsFs.Fields("CValue11").Value = txtNa.Text
        rsFs.Fields("CValue12").Value = txtK.Text
        rsFs.Fields("Minal1").Value = txtAb.Text
        rsFs.Fields("Minal2").Value = txtAn.Text
        rsFs.Fields("Minal3").Value = txtKfs.Text
        rsFs.Fields("ModValue1").Value = txtXca.Text
        rsFs.Fields("ModValue2").Value = txtXna.Text
        rsFs.Fields("ModValue3").Value = txtXk.Text
        '-------------------------

        rsFs.Update()

    End Sub

    Private Sub btnPrev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrev.Click
        ' Moving before the first row leaves BOF set, and CurrentRecord returns to the first row.
        rsFs.MovePrevious()
        Call CurrentRecord()
        ' Calc stays off until Ok parses this row, because the parsed fields still hold the inputs
        ' of an earlier row.
        btnCalc.Enabled = False
    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        rsFs.MoveNext()
        Call CurrentRecord()
        btnCalc.Enabled = False
    End Sub

    Private Sub btnAdNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdNew.Click
        ' Uses the same defaults as the empty-recordset case in CurrentRecord; after Update the
        ' new row stays current, so CurrentRecord shows it.
        rsFs.AddNew()
        rsFs.Fields("SampNo").Value = DbGuide.curSamp
        rsFs.Fields("Descr1").Value = DbGuide.curSamp
        rsFs.Fields("AnlNo").Value = " "
        rsFs.Fields("Descr2").Value = " "
        rsFs.Fields("SampType").Value = 4
        rsFs.Update()
        Call CurrentRecord()
        btnCalc.Enabled = False
        frmMain.tslblInfo.Text = "Добавление нового анализа"
    End Sub

    Private Sub btnDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDel.Click
        If MsgBox("Удалить этот анализ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, _
                  "Удаление анализа") = MsgBoxResult.Yes Then
            frmMain.tslblInfo.Text = "Удаление текущего анализа"
            With rsFs
                ' With one row left, the row is deleted and the form is closed instead of showing
                ' an empty recordset.
                If rsFs.RecordCount = 1 Then
                    rsFs.Delete(AffectEnum.adAffectCurrent)    'delete current record
                    Me.Close()
                Else
                    rsFs.Delete(AffectEnum.adAffectCurrent)    'delete current record
                    ' The cursor stays on the deleted row after Delete, so MoveNext reaches a live
                    ' one; if the deleted row was last this gives EOF, which CurrentRecord turns
                    ' into a move to the new last row.
                    rsFs.MoveNext()
                    n = rsFs.RecordCount
                    txtRecPos.Text = "Запись:" & CStr(rsFs.AbsolutePosition) & "  из " & n
                    Call CurrentRecord()
                    btnCalc.Enabled = False
                    ' Repeats the move to the last row if EOF is still set after CurrentRecord.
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
        frmMain.tslblInfo.Text = "Выход из расчетного модуля полевых шпатов выполнен"
        ' Closing here leaves the state adStateClosed, so FormClosed does not close the recordset
        ' again.
        rsFs.Close()
        Me.Close()
    End Sub

    Private Sub frmFs_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Covers closing through the window frame or btnDel_Click; the state check skips a
        ' recordset that btnClose already closed.
        If rsFs IsNot Nothing AndAlso rsFs.State <> ObjectStateEnum.adStateClosed Then rsFs.Close()
    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        ' Each text is converted to Single implicitly under the current culture. An empty box or
        ' non-numeric text shows a warning here, before anything is saved. Whether a
        ' comma is read as the decimal separator depends on that culture.
        Try
        sic = txtInput1.Text : tic = txtInput2.Text : alc = txtInput3.Text
        feic = txtInput4.Text : fec = txtInput5.Text : mnc = txtInput6.Text
        mgc = txtInput7.Text : cac = txtInput8.Text : bac = txtInput9.Text
        src = txtInput10.Text : nac = txtInput11.Text : kc = txtInput12.Text
        Catch ex As InvalidCastException
            strMsg = "Некорректные данные в полях ввода!"
            MessageBox.Show(strMsg, "PetroExplorer", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End Try
        ' Example: inputs 50, 0, 30, 0, 0, 0, 0, 10, 0, 0, 5, 5 give totalc 100 and txtSum
        ' "100.00", with the decimal separator set by the culture.
        totalc = sic + tic + alc + feic + fec + mnc + mgc + cac + bac + src + nac + kc
        txtSum.Text = Format(totalc, "0.00")

        ' A zero or negative total, for example all boxes at 0, keeps Calc off; the row is saved
        ' either way.
        If totalc > 0 Then
            btnCalc.Enabled = True
        Else
            btnCalc.Enabled = False
        End If
        Call UpdateCurrentRecord()
        frmMain.tslblInfo.Text = "Подтверждение ввода данных"
    End Sub

    Private Sub btnCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalc.Click
        Dim molSi, molTi, molAl, molFei, molFe, molMn, molMg, molCa, molBa, molSr, molNa, molK, factor As Single

        ' Each parsed input is divided by its own fixed divisor; the twelve quotients are then
        ' scaled by one common factor so they add up to 5.
        molSi = sic / 60.06
        molTi = tic / 79.9
        molAl = alc / 50.97
        molFei = feic / 79.85
        molFe = fec / 71.94
        molMn = mnc / 70.93
        molMg = mgc / 40.32
        molCa = cac / 56.08
        molBa = bac / 153.36
        molSr = src / 103.63
        molNa = nac / 31
        molK = kc / 47.1
        ' Example: with only sic non-zero at 60.06, molSi is 1, factor is 5 and si is 5 while the
        ' rest are 0. If every input is 0 the division gives infinity and then NaN instead of
        ' raising an error.
        factor = 5 / (molSi + molTi + molAl + molFei + molFe + molMn + molMg + molCa + molBa + molSr + molNa + molK)
        si = molSi * factor : ti = molTi * factor : al = molAl * factor : fei = molFei * factor : fe = molFe * factor
        mn = molMn * factor : mg = molMg * factor : ca = molCa * factor : ba = molBa * factor : sr = molSr * factor
        na = molNa * factor : k = molK * factor

        'calculation minals
        xca = ca / (ca + na + k)
        ' xca, xna and xk divide ca, na and k by their common total, so the three add up to 1.
        xna = na / (ca + na + k)
        xk = k / (ca + na + k)
        ' Example: ca 1, na 3 and k 0 give xca 0.25, xna 0.75 and xk 0, so an is 25, ab is 75 and
        ' kfs is 0; if ca, na and k are all 0, each is NaN.
        ab = xna * 100
        an = xca * 100
        kfs = xk * 100
        '==============================

        txtSi.Text = Format(si, "0.000")
        txtTi.Text = Format(ti, "0.000")
        txtAl.Text = Format(al, "0.000")
        txtFei.Text = Format(fei, "0.000")
        txtFe.Text = Format(fe, "0.000")
        txtMn.Text = Format(mn, "0.000")
        txtMg.Text = Format(mg, "0.000")
        txtCa.Text = Format(ca, "0.000")
        txtSr.Text = Format(sr, "0.000")
        txtBa.Text = Format(ba, "0.000")
        txtNa.Text = Format(na, "0.000")
        txtK.Text = Format(k, "0.000")
        txtAb.Text = Format(ab, "0.000")
        txtAn.Text = Format(an, "0.000")
        txtKfs.Text = Format(kfs, "0.000")
        txtXca.Text = Format(xca, "0.000")
        txtXna.Text = Format(xna, "0.000")
        txtXk.Text = Format(xk, "0.000")

        ' The saved values are the three-decimal strings shown above, so the stored results are
        ' rounded.
        Call UpdateCurrentRecord()

        frmMain.tslblInfo.Text = "Расчет анализа выполнен"
    End Sub

    'Print document
    Public Sub PrintingCard()
        ' Prints to the default printer with a new document's default page settings; the
        ' PrintSetup from btnSetPrint_Click_1 is applied only in the preview path.
        PrintCard = New PrintDocument()
        AddHandler PrintCard.PrintPage, AddressOf PrintCardPage
        PrintCard.Print()
    End Sub

    ''' <summary>
    ''' Draws the whole card on one page: header fields down the left, a rule, the inputs in a left
    ''' column with the twelve computed values at one third of the right margin and the percentages
    ''' and fractions at two thirds, all starting at the same height row2, and a dated footer.
    ''' </summary>
    Public Sub PrintCardPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        Dim bottomMargin, leftMargin, rightMargin, topMargin As Integer
        Dim CurrentX, CurrentY As Integer
        Dim row1, row2 As Integer
        Dim h_size As Font
        Dim h_pat As Font
        Dim h_scr As Font
        Dim h_ser As Font
        Dim Datestr, txt1, txt2, txt5 As String
        Dim dtSize, frmlen, pos, iwrap, wlen As Integer
        Dim LeftText, RightText As String
        Dim posit, row10 As Integer

        Dim dtTime As Date = Today
        leftMargin = e.MarginBounds.Left
        rightMargin = e.MarginBounds.Right
        topMargin = e.MarginBounds.Top
        bottomMargin = e.MarginBounds.Bottom
        h_pat = New Font("Arial", 12, FontStyle.Bold)
        h_scr = New Font("Times", 8, FontStyle.Italic)
        h_size = New Font("Arial", 10, FontStyle.Regular)
        h_ser = New Font("Sans Serif", 10, FontStyle.Bold)


        CurrentX = leftMargin
        CurrentY = topMargin

        txt1 = "Анализы полевых шпатов"
        e.Graphics.DrawString(txt1, h_pat, Brushes.Black, CurrentX, CurrentY)

        CurrentX = leftMargin
        CurrentY = CurrentY + 50
        txt1 = lblSampNo.Text
        txt2 = txtSampNo.Text
        e.Graphics.DrawString(txt1, h_ser, Brushes.Black, CurrentX, CurrentY)
        dtSize = h_ser.SizeInPoints
        frmlen = txt1.Length * dtSize
        ' The value sits 100 units right of the label start whatever the label's length.
        CurrentX = CurrentX + 100
        e.Graphics.DrawString(txt2, h_size, Brushes.Black, CurrentX, CurrentY)

        CurrentX = leftMargin
        ' Row height is the font's line height on this Graphics plus 3 units of spacing.
        row1 = h_size.GetHeight(e.Graphics) + 3
        CurrentY = CurrentY + row1
        txt1 = lblDescr1.Text
        txt2 = txtDescr1.Text
        e.Graphics.DrawString(txt1, h_ser, Brushes.Black, CurrentX, CurrentY)
        dtSize = h_ser.SizeInPoints
        frmlen = txt1.Length * dtSize
        CurrentX = CurrentX + 100
        dtSize = h_size.SizeInPoints
        ' The drawn width is estimated as character count times font size in points, measured from
        ' the value's start.
        wlen = txt2.Length * dtSize + CurrentX

        ' Example: with CurrentX 200, right margin 750 and size 10, an 80-character text gives
        ' wlen 1000, so iwrap is 55, the text is cut at the first space at or after index 55, the
        ' left part is drawn and the loop repeats on the rest.
        While wlen > rightMargin
            iwrap = (rightMargin - CurrentX) / dtSize
            pos = txt2.IndexOf(" ", iwrap)
            ' When no space is found at or after iwrap, or iwrap is 0, wrapping stops and the rest
            ' is drawn on one line even if it passes the margin.
            If pos <= 0 Then Exit While
            RightText = txt2.Substring(pos)
            LeftText = txt2.Remove(pos)
            e.Graphics.DrawString(LeftText, h_size, Brushes.Black, CurrentX, CurrentY)
            row1 = h_size.GetHeight(e.Graphics)
            CurrentY = CurrentY + row1
            txt2 = RightText
            wlen = txt2.Length * dtSize + CurrentX
        End While
        e.Graphics.DrawString(txt2, h_size, Brushes.Black, CurrentX, CurrentY)

        CurrentX = leftMargin
        row1 = h_size.GetHeight(e.Graphics) + 3
        CurrentY = CurrentY + row1
        txt1 = lblAnlNo.Text
        txt2 = txtAnlNo.Text
        e.Graphics.DrawString(txt1, h_ser, Brushes.Black, CurrentX, CurrentY)
        dtSize = h_ser.SizeInPoints
        frmlen = txt1.Length * dtSize
        CurrentX = CurrentX + 100

        e.Graphics.DrawString(txt2, h_size, Brushes.Black, CurrentX, CurrentY)

        CurrentX = leftMargin
        row1 = h_size.GetHeight(e.Graphics) + 3
        CurrentY = CurrentY + row1
        txt1 = lblDescr2.Text
        txt2 = txtDescr2.Text
        e.Graphics.DrawString(txt1, h_ser, Brushes.Black, CurrentX, CurrentY)
        dtSize = h_ser.SizeInPoints
        frmlen = txt1.Length * dtSize
        CurrentX = CurrentX + 100
        dtSize = h_size.SizeInPoints
        wlen = txt2.Length * dtSize + CurrentX

        ' Same wrapping loop as for the first description, applied to Descr2.
        While wlen > rightMargin
            iwrap = (rightMargin - CurrentX) / dtSize
            pos = txt2.IndexOf(" ", iwrap)
            If pos <= 0 Then Exit While
            RightText = txt2.Substring(pos)
            LeftText = txt2.Remove(pos)
            e.Graphics.DrawString(LeftText, h_size, Brushes.Black, CurrentX, CurrentY)
            row1 = h_size.GetHeight(e.Graphics)
            CurrentY = CurrentY + row1
            txt2 = RightText
            wlen = txt2.Length * dtSize + CurrentX
        End While
        e.Graphics.DrawString(txt2, h_size, Brushes.Black, CurrentX, CurrentY)

        'DrawLine
        CurrentX = leftMargin
        row1 = h_size.GetHeight(e.Graphics) + 3
        CurrentY = CurrentY + row1
        ' A horizontal rule across the full width between the margins.
        e.Graphics.DrawLine(Pens.Black, CurrentX, CurrentY, rightMargin, CurrentY)

        'input fields
        'исходные данные
        CurrentX = leftMargin
        row1 = h_size.GetHeight(e.Graphics) + 3
        CurrentY = CurrentY + row1
        ' row2 keeps the height of the first input row so both right-hand columns start level with
        ' it.
        row2 = CurrentY
        txt1 = lblInp1.Text
        txt2 = txtInput1.Text
        e.Graphics.DrawString(txt1, h_ser, Brushes.Black, CurrentX, CurrentY)
        ' Input values sit 60 units right of their labels.
        CurrentX = CurrentX + 60
        e.Graphics.DrawString(txt2, h_size, Brushes.Black, CurrentX, CurrentY)


        CurrentX = leftMargin
        row1 = h_size.GetHeight(e.Graphics) + 3
        CurrentY = CurrentY + row1
        txt1 = lblInp2.Text
        txt2 = txtInput2.Text
        e.Graphics.DrawString(txt1, h_ser, Brushes.Black, CurrentX, CurrentY)
        CurrentX = CurrentX + 60
        e.Graphics.DrawString(txt2, h_size, Brushes.Black, CurrentX, CurrentY)

        CurrentX = leftMargin
        row1 = h_size.GetHeight(e.Graphics) + 3
        CurrentY = CurrentY + row1
        txt1 = lblInp3.Text
        txt2 = txtInput3.Text
        e.Graphics.DrawString(txt1, h_ser, Brushes.Black, CurrentX, CurrentY)
        CurrentX = CurrentX + 60
        e.Graphics.DrawString(txt2, h_size, Brushes.Black, CurrentX, CurrentY)


        CurrentX = leftMargin
        row1 = h_size.GetHeight(e.Graphics) + 3
        CurrentY = CurrentY + row1
        txt1 = lblInp4.Text
        txt2 = txtInput4.Text
        e.Graphics.DrawString(txt1, h_ser, Brushes.Black, CurrentX, CurrentY)
        CurrentX = CurrentX + 60
        e.Graphics.DrawString(txt2, h_size, Brushes.Black, CurrentX, CurrentY)

        CurrentX = leftMargin
        row1 = h_size.GetHeight(e.Graphics) + 3
        CurrentY = CurrentY + row1
        txt1 = lblInp5.Text
        txt2 = txtInput5.Text
        e.Graphics.DrawString(txt1, h_ser, Brushes.Black, CurrentX, CurrentY)
        CurrentX = CurrentX + 60
        e.Graphics.DrawString(txt2, h_size, Brushes.Black, CurrentX, CurrentY)


        CurrentX = leftMargin
        row1 = h_size.GetHeight(e.Graphics) + 3
        CurrentY = CurrentY + row1
        txt1 = lblInp6.Text
        txt2 = txtInput6.Text
        e.Graphics.DrawString(txt1, h_ser, Brushes.Black, CurrentX, CurrentY)
        CurrentX = CurrentX + 60
        e.Graphics.DrawString(txt2, h_size, Brushes.Black, CurrentX, CurrentY)

        CurrentX = leftMargin
        row1 = h_size.GetHeight(e.Graphics) + 3
        CurrentY = CurrentY + row1
        txt1 = lblInp7.Text
        txt2 = txtInput7.Text
        e.Graphics.DrawString(txt1, h_ser, Brushes.Black, CurrentX, CurrentY)
        CurrentX = CurrentX + 60
        e.Graphics.DrawString(txt2, h_size, Brushes.Black, CurrentX, CurrentY)

        CurrentX = leftMargin
        row1 = h_size.GetHeight(e.Graphics) + 3
        CurrentY = CurrentY + row1
        txt1 = lblInp8.Text
        txt2 = txtInput8.Text
        e.Graphics.DrawString(txt1, h_ser, Brushes.Black, CurrentX, CurrentY)
        CurrentX = CurrentX + 60
        e.Graphics.DrawString(txt2, h_size, Brushes.Black, CurrentX, CurrentY)

        CurrentX = leftMargin
        row1 = h_size.GetHeight(e.Graphics) + 3
        CurrentY = CurrentY + row1
        txt1 = lblInp9.Text
        txt2 = txtInput9.Text
        e.Graphics.DrawString(txt1, h_ser, Brushes.Black, CurrentX, CurrentY)
        CurrentX = CurrentX + 60
        e.Graphics.DrawString(txt2, h_size, Brushes.Black, CurrentX, CurrentY)

        CurrentX = leftMargin
        row1 = h_size.GetHeight(e.Graphics) + 3
        CurrentY = CurrentY + row1
        txt1 = lblInp10.Text
        txt2 = txtInput10.Text
        e.Graphics.DrawString(txt1, h_ser, Brushes.Black, CurrentX, CurrentY)
        CurrentX = CurrentX + 60
        e.Graphics.DrawString(txt2, h_size, Brushes.Black, CurrentX, CurrentY)

        CurrentX = leftMargin
        row1 = h_size.GetHeight(e.Graphics) + 3
        CurrentY = CurrentY + row1
        txt1 = lblInp11.Text
        txt2 = txtInput11.Text
        e.Graphics.DrawString(txt1, h_ser, Brushes.Black, CurrentX, CurrentY)
        CurrentX = CurrentX + 60
        e.Graphics.DrawString(txt2, h_size, Brushes.Black, CurrentX, CurrentY)

        CurrentX = leftMargin
        row1 = h_size.GetHeight(e.Graphics) + 3
        CurrentY = CurrentY + row1
        txt1 = lblInp12.Text
        txt2 = txtInput12.Text
        e.Graphics.DrawString(txt1, h_ser, Brushes.Black, CurrentX, CurrentY)
        CurrentX = CurrentX + 60
        e.Graphics.DrawString(txt2, h_size, Brushes.Black, CurrentX, CurrentY)

        CurrentX = leftMargin
        row1 = h_size.GetHeight(e.Graphics) + 3
        CurrentY = CurrentY + row1
        txt1 = lblSumm.Text
        txt2 = txtSum.Text
        e.Graphics.DrawString(txt1, h_ser, Brushes.Black, CurrentX, CurrentY)
        CurrentX = CurrentX + 60
        e.Graphics.DrawString(txt2, h_size, Brushes.Black, CurrentX, CurrentY)

        'DrawLine
        CurrentX = leftMargin
        row1 = h_size.GetHeight(e.Graphics) + 3
        CurrentY = CurrentY + row1
        e.Graphics.DrawLine(Pens.Black, CurrentX, CurrentY, rightMargin, CurrentY)

        ' row10 is one row below the second rule; the footer is drawn at that height.
        CurrentY = CurrentY + row1
        row10 = CurrentY

        ' The column position is a third of the right margin, not of the space between margins;
        ' with rightMargin 750 this column starts at 250 and the next at 500.
        CurrentX = rightMargin / 3         'первая колонка
        posit = CurrentX
        CurrentY = row2
        txt1 = lblSi.Text
        txt2 = txtSi.Text
        e.Graphics.DrawString(txt1, h_ser, Brushes.Black, CurrentX, CurrentY)
        CurrentX = CurrentX + 60
        e.Graphics.DrawString(txt2, h_size, Brushes.Black, CurrentX, CurrentY)

        CurrentX = posit
        row1 = h_size.GetHeight(e.Graphics) + 3
        CurrentY = CurrentY + row1
        txt1 = lblTi.Text
        txt2 = txtTi.Text
        e.Graphics.DrawString(txt1, h_ser, Brushes.Black, CurrentX, CurrentY)
        CurrentX = CurrentX + 60
        e.Graphics.DrawString(txt2, h_size, Brushes.Black, CurrentX, CurrentY)

        CurrentX = posit
        row1 = h_size.GetHeight(e.Graphics) + 3
        CurrentY = CurrentY + row1
        txt1 = lblAl.Text
        txt2 = txtAl.Text
        e.Graphics.DrawString(txt1, h_ser, Brushes.Black, CurrentX, CurrentY)
        CurrentX = CurrentX + 60
        e.Graphics.DrawString(txt2, h_size, Brushes.Black, CurrentX, CurrentY)

        CurrentX = posit
        row1 = h_size.GetHeight(e.Graphics) + 3
        CurrentY = CurrentY + row1
        txt1 = lblFei.Text
        txt2 = txtFei.Text
        e.Graphics.DrawString(txt1, h_ser, Brushes.Black, CurrentX, CurrentY)
        CurrentX = CurrentX + 60
        e.Graphics.DrawString(txt2, h_size, Brushes.Black, CurrentX, CurrentY)

        CurrentX = posit
        row1 = h_size.GetHeight(e.Graphics) + 3
        CurrentY = CurrentY + row1
        txt1 = lblFe.Text
        txt2 = txtFe.Text
        e.Graphics.DrawString(txt1, h_ser, Brushes.Black, CurrentX, CurrentY)
        CurrentX = CurrentX + 60
        e.Graphics.DrawString(txt2, h_size, Brushes.Black, CurrentX, CurrentY)

        CurrentX = posit
        row1 = h_size.GetHeight(e.Graphics) + 3
        CurrentY = CurrentY + row1
        txt1 = lblMn.Text
        txt2 = txtMn.Text
        e.Graphics.DrawString(txt1, h_ser, Brushes.Black, CurrentX, CurrentY)
        CurrentX = CurrentX + 60
        e.Graphics.DrawString(txt2, h_size, Brushes.Black, CurrentX, CurrentY)

        CurrentX = posit
        row1 = h_size.GetHeight(e.Graphics) + 3
        CurrentY = CurrentY + row1
        txt1 = lblMg.Text
        txt2 = txtMg.Text
        e.Graphics.DrawString(txt1, h_ser, Brushes.Black, CurrentX, CurrentY)
        CurrentX = CurrentX + 60
        e.Graphics.DrawString(txt2, h_size, Brushes.Black, CurrentX, CurrentY)

        CurrentX = posit
        row1 = h_size.GetHeight(e.Graphics) + 3
        CurrentY = CurrentY + row1
        txt1 = lblCa.Text
        txt2 = txtCa.Text
        e.Graphics.DrawString(txt1, h_ser, Brushes.Black, CurrentX, CurrentY)
        CurrentX = CurrentX + 60
        e.Graphics.DrawString(txt2, h_size, Brushes.Black, CurrentX, CurrentY)

        CurrentX = posit
        row1 = h_size.GetHeight(e.Graphics) + 3
        CurrentY = CurrentY + row1
        txt1 = lblBa.Text
        txt2 = txtBa.Text
        e.Graphics.DrawString(txt1, h_ser, Brushes.Black, CurrentX, CurrentY)
        CurrentX = CurrentX + 60
        e.Graphics.DrawString(txt2, h_size, Brushes.Black, CurrentX, CurrentY)

        CurrentX = posit
        row1 = h_size.GetHeight(e.Graphics) + 3
        CurrentY = CurrentY + row1
        txt1 = lblSr.Text
        txt2 = txtSr.Text
        e.Graphics.DrawString(txt1, h_ser, Brushes.Black, CurrentX, CurrentY)
        CurrentX = CurrentX + 60
        e.Graphics.DrawString(txt2, h_size, Brushes.Black, CurrentX, CurrentY)

        CurrentX = posit
        row1 = h_size.GetHeight(e.Graphics) + 3
        CurrentY = CurrentY + row1
        txt1 = lblNa.Text
        txt2 = txtNa.Text
        e.Graphics.DrawString(txt1, h_ser, Brushes.Black, CurrentX, CurrentY)
        CurrentX = CurrentX + 60
        e.Graphics.DrawString(txt2, h_size, Brushes.Black, CurrentX, CurrentY)

        CurrentX = posit
        row1 = h_size.GetHeight(e.Graphics) + 3
        CurrentY = CurrentY + row1
        txt1 = lblK.Text
        txt2 = txtK.Text
        e.Graphics.DrawString(txt1, h_ser, Brushes.Black, CurrentX, CurrentY)
        CurrentX = CurrentX + 60
        e.Graphics.DrawString(txt2, h_size, Brushes.Black, CurrentX, CurrentY)

        CurrentX = posit
        row1 = h_size.GetHeight(e.Graphics) + 3
        CurrentY = CurrentY + row1

        ' Doubles the first column's position to place the third column.
        CurrentX = CurrentX + posit
        posit = CurrentX
        CurrentY = row2
        txt1 = lblAb.Text
        txt2 = txtAb.Text
        e.Graphics.DrawString(txt1, h_ser, Brushes.Black, CurrentX, CurrentY)
        ' Values in this column sit 100 units right of their labels.
        CurrentX = CurrentX + 100
        e.Graphics.DrawString(txt2, h_size, Brushes.Black, CurrentX, CurrentY)

        CurrentX = posit
        row1 = h_size.GetHeight(e.Graphics) + 3
        CurrentY = CurrentY + row1
        txt1 = lblAn.Text
        txt2 = txtAn.Text
        e.Graphics.DrawString(txt1, h_ser, Brushes.Black, CurrentX, CurrentY)
        CurrentX = CurrentX + 100
        e.Graphics.DrawString(txt2, h_size, Brushes.Black, CurrentX, CurrentY)

        CurrentX = posit
        row1 = h_size.GetHeight(e.Graphics) + 3
        CurrentY = CurrentY + row1
        txt1 = lblKfs.Text
        txt2 = txtKfs.Text
        e.Graphics.DrawString(txt1, h_ser, Brushes.Black, CurrentX, CurrentY)
        CurrentX = CurrentX + 100
        e.Graphics.DrawString(txt2, h_size, Brushes.Black, CurrentX, CurrentY)

        CurrentX = posit
        row1 = h_size.GetHeight(e.Graphics) + 3
        CurrentY = CurrentY + row1
        ' The extra row leaves a blank line between the percentages and the fractions.
        CurrentY = CurrentY + row1
        txt1 = lblXca.Text
        txt2 = txtXca.Text
        e.Graphics.DrawString(txt1, h_ser, Brushes.Black, CurrentX, CurrentY)
        CurrentX = CurrentX + 100
        e.Graphics.DrawString(txt2, h_size, Brushes.Black, CurrentX, CurrentY)

        CurrentX = posit
        row1 = h_size.GetHeight(e.Graphics) + 3
        CurrentY = CurrentY + row1
        txt1 = lblXna.Text
        txt2 = txtXna.Text
        e.Graphics.DrawString(txt1, h_ser, Brushes.Black, CurrentX, CurrentY)
        CurrentX = CurrentX + 100
        e.Graphics.DrawString(txt2, h_size, Brushes.Black, CurrentX, CurrentY)

        CurrentX = posit
        row1 = h_size.GetHeight(e.Graphics) + 3
        CurrentY = CurrentY + row1
        txt1 = lblXk.Text
        txt2 = txtXk.Text
        e.Graphics.DrawString(txt1, h_ser, Brushes.Black, CurrentX, CurrentY)
        CurrentX = CurrentX + 100
        e.Graphics.DrawString(txt2, h_size, Brushes.Black, CurrentX, CurrentY)

        CurrentX = posit
        row1 = h_size.GetHeight(e.Graphics) + 3
        CurrentY = CurrentY + row1

        txt5 = "Created by PetroExplorer  "
        ' Month names and the "/" separator follow the current culture.
        Datestr = Format(dtTime, "dd/MMM/yyyy")
        txt5 = txt5 & Datestr
        dtSize = h_scr.SizeInPoints
        frmlen = txt5.Length * dtSize
        ' Example: a 40-character footer in an 8-point font gives frmlen 320; with rightMargin 750
        ' it starts at 750 - 320 + 100 = 530.
        CurrentX = rightMargin - frmlen + 100
        CurrentY = row10
        e.Graphics.DrawString(txt5, h_scr, Brushes.Black, CurrentX, CurrentY)
        ' The card always fits on one page, so no further PrintPage events are requested.
        e.HasMorePages = False

        ' The fonts are created anew for each page and released here.
        h_pat.Dispose()
        h_scr.Dispose()
        h_size.Dispose()
        h_ser.Dispose()
    End Sub

    Private Sub btnPrint_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        frmMain.tslblInfo.Text = "Печать карточки анализа"
        Call PrintingCard()
    End Sub

    Private Sub btnPrevPrint_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrevPrint.Click
        PrintCard = New PrintDocument()
        ' The preview uses PrintSetup once it exists, so orientation and margins chosen there
        ' appear in the preview.
        If PrintSetup IsNot Nothing Then PrintCard.DefaultPageSettings = PrintSetup
        Dim PPrtDlg As New PrintPreviewDialog()
        AddHandler PrintCard.PrintPage, AddressOf PrintCardPage
        PPrtDlg.Document = PrintCard
        PPrtDlg.ShowDialog()
        PPrtDlg.Dispose()
    End Sub

    Private Sub btnSetPrint_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSetPrint.Click
        ' Each click starts from new page settings, landscape with margins of 100 hundredths of an
        ' inch on each side, which the dialog then lets the user adjust.
        PrintSetup = New PageSettings

        PrintSetup.Landscape = True
        PrintSetup.Margins = New Margins(100, 100, 100, 100)

        Dim PageSettingDlg As New PageSetupDialog()
        PageSettingDlg.PageSettings = PrintSetup
        PageSettingDlg.ShowDialog()

    End Sub

End Class
