' Implements the record browsing and editing side of the rock analysis form over an ADODB
' recordset. Load opens the recordset, shows the current row through CurrentRecord, and orders the
' 24 input boxes so their position in GroupBox1.Controls matches their number. The shared index
' field holds the active input box and is changed by the key and mouse handlers. KeyDown decides
' whether a key is numeric and KeyPress, raised next for the same key, acts on that decision. The
' navigation, add and delete buttons move the cursor and then call CurrentRecord to repaint the
' fields.
Imports ADODB
Imports System.Windows.Forms.ComboBox
Imports System.Math
Partial Public Class frmRock
    Inherits System.Windows.Forms.Form

    '==============================================================================
    '==============================================================================
    '=============================================================================
    Private Sub frmRock_Load(ByVal sender As Object, _
                         ByVal e As System.EventArgs) Handles MyBase.Load

        ' basOper chooses between the two modes: only in the first one can the user add or delete
        ' analyses.
        If basOper = True Then
            btnAdNew.Visible = True
            btnDel.Visible = True
            frmMain.tslblInfo.Text = "Анализы пород. Режим выборки"
        Else
            btnAdNew.Visible = False
            btnDel.Visible = False
            frmMain.tslblInfo.Text = "Анализы пород. Режим просмотра"
        End If

        ' настройки для редактирования
        rsRock = New Recordset
        ' A dynamic cursor with optimistic locking lets AddNew, Update and Delete below write
        ' straight to the source named by sqlRock.
        rsRock.CursorType = CursorTypeEnum.adOpenDynamic
        rsRock.LockType = LockTypeEnum.adLockOptimistic
        rsRock.Open(sqlRock, strConnect)
        '----------------------------------------------------
        CurrentRecord() ' вызов процедуры вывода тек. записи
        '=================================================================
        GroupBox1.Controls.SetChildIndex(Me.txtInput1, 0)
        ' Putting txtInput1 to txtInput24 at child positions 0 to 23 means GroupBox1.Controls(i)
        ' is input box i+1. The arrow key navigation and the mouse handler's IndexOf both rely on
        ' this order.
        GroupBox1.Controls.SetChildIndex(Me.txtInput2, 1)
        GroupBox1.Controls.SetChildIndex(Me.txtInput3, 2)
        GroupBox1.Controls.SetChildIndex(Me.txtInput4, 3)
        GroupBox1.Controls.SetChildIndex(Me.txtInput5, 4)
        GroupBox1.Controls.SetChildIndex(Me.txtInput6, 5)
        GroupBox1.Controls.SetChildIndex(Me.txtInput7, 6)
        GroupBox1.Controls.SetChildIndex(Me.txtInput8, 7)
        GroupBox1.Controls.SetChildIndex(Me.txtInput9, 8)
        GroupBox1.Controls.SetChildIndex(Me.txtInput10, 9)
        GroupBox1.Controls.SetChildIndex(Me.txtInput11, 10)
        GroupBox1.Controls.SetChildIndex(Me.txtInput12, 11)
        GroupBox1.Controls.SetChildIndex(Me.txtInput13, 12)
        GroupBox1.Controls.SetChildIndex(Me.txtInput14, 13)
        GroupBox1.Controls.SetChildIndex(Me.txtInput15, 14)
        GroupBox1.Controls.SetChildIndex(Me.txtInput16, 15)
        GroupBox1.Controls.SetChildIndex(Me.txtInput17, 16)
        GroupBox1.Controls.SetChildIndex(Me.txtInput18, 17)
        GroupBox1.Controls.SetChildIndex(Me.txtInput19, 18)
        GroupBox1.Controls.SetChildIndex(Me.txtInput20, 19)
        GroupBox1.Controls.SetChildIndex(Me.txtInput21, 20)
        GroupBox1.Controls.SetChildIndex(Me.txtInput22, 21)
        GroupBox1.Controls.SetChildIndex(Me.txtInput23, 22)
        GroupBox1.Controls.SetChildIndex(Me.txtInput24, 23)
        '---------------------------------------------------------------
        Nmax = 23
        ' Nmin and Nmax bound index to the 24 positions set above.
        Nmin = 0
        index = Nmin
        lblInp.Text = "Поле ввода: " & index
        '------
        For Each txtInp In GroupBox1.Controls
            ' Only TextBox children get the handlers, so labels or other controls in the group box
            ' are skipped.
            If TypeOf txtInp Is TextBox Then
                AddHandler txtInp.KeyDown, AddressOf txtInp_KeyDown
                AddHandler txtInp.MouseDown, AddressOf txtInp_MouseDownEvent
                AddHandler txtInp.KeyPress, AddressOf txtInp_KeyPress
            End If
        Next
    End Sub
    '===================================================================
    'Выбор текстового поля для ввода данных текущего анализа
    'Используется <Enter> или <Down Arrow> для перевода
    ' курсора вниз к следующему полю ввода
    Private Sub txtInp_KeyDown(ByVal sender As Object, _
                 ByVal e As KeyEventArgs) Handles Me.KeyDown
        ' indexInp is a working copy, so index changes only when the move actually happens.
        Dim indexInp As Integer = index
        '------
        nonNumberEntered = False
        ' Any key other than a main-row digit, a numpad digit, Backspace, the period key or the
        ' numpad decimal point is flagged. This includes Enter, the minus key and the comma key,
        ' so KeyPress drops their characters.
        If (e.KeyCode < Keys.D0 OrElse e.KeyCode > Keys.D9) Then
            If (e.KeyCode < Keys.NumPad0 OrElse e.KeyCode > Keys.NumPad9) Then
                If e.KeyCode <> Keys.Back Then
                    If e.KeyCode <> Keys.OemPeriod Then
                        If e.KeyCode <> Keys.Decimal Then
                            nonNumberEntered = True
                        End If
                    End If
                End If
            End If
        End If
        '------
        If (e.KeyCode = Keys.Enter Or _
            e.KeyCode = Keys.Down Or _
            e.KeyCode = Keys.Tab) Then
            ' A step down happens only below the last box. Example: with index 5, Down focuses
            ' Controls(6), which is txtInput7, and the label shows 6. At index 23 nothing moves.
            If indexInp < Nmax Then
                indexInp = index + 1
                On Error Resume Next
                txtInp = GroupBox1.Controls(indexInp)
                txtInp.Focus()
                index = indexInp
                lblInp.Text = "Поле ввода: " & index
            End If
        ElseIf e.KeyCode = Keys.Up Then
            ' The upward move mirrors the downward one and stops at position 0.
            If indexInp > Nmin Then
                indexInp = index - 1
                On Error Resume Next
                txtInp = GroupBox1.Controls(indexInp)
                txtInp.Focus()
                index = indexInp
                lblInp.Text = "Поле ввода: " & index
            End If
        End If
        '------------------------------------------------------------------------
    End Sub
    '-------------------------------------------------------------------------------
    Private Sub txtInp_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs)
        ' Handle keystrokes on the TextBox control.
        Dim txtBox As TextBox = sender

        ' The flag was set by the KeyDown for this same keystroke, since WinForms raises KeyDown
        ' before KeyPress.
        If nonNumberEntered = True Then
            ' Stop the character from being entered into the control.
            e.Handled = True
        End If
        ' The point is swapped for a comma, so the comma is the only decimal separator that
        ' reaches the field. It is put at the caret, replacing any selected text.
        If e.KeyChar = "." Then
            e.Handled = True
            txtBox.SelectedText = ","
        End If
    End Sub
    '-------------------------------------------------------------------------------
    ' Устанавливаем видимое поле ввода ввода по мышке (для скроллинга)
    Private Sub txtInp_MouseDownEvent(ByVal sender As Object, ByVal e As MouseEventArgs)
        ' The left click makes the clicked box the active one, so the arrow keys continue from
        ' there. Example: clicking txtInput10 sets index to 9.
        Dim indexMouse As Integer
        Dim textbox As TextBox = CType(sender, TextBox)

        If e.Button = MouseButtons.Left Then
            indexMouse = GroupBox1.Controls.IndexOf(textbox)
            index = indexMouse
            lblInp.Text = "Поле ввода: " & index
            On Error Resume Next
        End If
    End Sub

    '*************************************************************
    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        ' CurrentRecord is called right after every cursor move so the fields always show the row
        ' the cursor is on. The calculate button is disabled each time a different record appears.
        rsRock.MoveNext()  ' переходим на следующую запись
        CurrentRecord()   ' вызов процедуры вывода табл. на экран
        btnCalc.Enabled = False
    End Sub
    Private Sub btnPrev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrev.Click
        rsRock.MovePrevious() ' переходим на предыдущую запись
        CurrentRecord()   ' вызов процедуры вывода табл. на экран
        btnCalc.Enabled = False
    End Sub
    ' Добавление нового анализа
    Private Sub btnAdNew_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAdNew.Click
        ' The new row is filled and saved before anything is shown, so it is already in the
        ' database when the user starts typing values.
        rsRock.AddNew()
        '-------------------- заполняем поля классификации -----------------------------------
        rsRock("SampNo").Value = curSamp
        ' SampNo and Descr1 both take the current sample from curSamp, which ties the new analysis
        ' to that sample.
        rsRock("Descr1").Value = curSamp
        '-------------------- предварительно заполняем обязательные поля -------------------
        rsRock("AnlNo").Value = " "
        rsRock("Descr2").Value = " "
        rsRock("GroupName").Value = " "
        rsRock("SortName").Value = " "
        rsRock("SampType").Value = 6           '  указываем тип образца
        '--------------------------------------------------------------------
        rsRock.Update()    'записываем в базу
        CurrentRecord()    'вызов процедуры вывода табл. на экран
        btnCalc.Enabled = False
        frmMain.tslblInfo.Text = "Добавление нового анализа"
    End Sub


    ' Удаление текущего анализа
    '*******************************************************************
    Private Sub btnDel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDel.Click
        If MsgBox("Удалить этот анализ?", _
            MsgBoxStyle.Question Or MsgBoxStyle.YesNo, _
            "Удаление анализа") = MsgBoxResult.Yes Then
            frmMain.tslblInfo.Text = "Удаление текущего анализа"
            ' работаем с текущей записью
            With rsRock
                ' если запись в таблице единственная, удаляем ее и закрываем форму
                If .RecordCount = 1 Then
                    .Delete()
                    Me.Close()
                    Exit Sub
                End If
                ' иначе удаляем анализ и переходим к следующей записи
                .Delete()
                ' Delete leaves the cursor on the removed row, so it is moved forward to a live
                ' one. The status text is rebuilt from the new count and position.
                .MoveNext()
                n = rsRock.RecordCount                     ' вычисляем кол-во записей
                txtRecPos.Text = "Запись:" & CInt(rsRock.AbsolutePosition) & "  из " & n
                CurrentRecord()    'вызов процедуры вывода табл. на экран
                btnCalc.Enabled = False
                ' If the deleted row was the last one, MoveNext ends at EOF and the cursor goes
                ' back to the new last row. Example: deleting row 5 of 5 leaves row 4 of 4 on
                ' screen.
                If .EOF Then                              ' если удалена последняя запись
                    .MoveLast()
                    CurrentRecord()
                    btnCalc.Enabled = False
                End If
            End With
        End If
    End Sub

    '*******************************************************
    '--------- выход в основное меню ------------------------
    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.Click
        frmMain.tslblInfo.Text = "Выход из расчетного модуля пород выполнен"
        ' The recordset is closed here, and FormClosed checks its State first, so it is not closed
        ' twice.
        rsRock.Close()
        Me.Close()
    End Sub

    Private Sub frmRock_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' This covers closing the window other than by btnClose. It also covers the delete branch
        ' that closes the form.
        If rsRock IsNot Nothing AndAlso rsRock.State <> ObjectStateEnum.adStateClosed Then rsRock.Close()
    End Sub


End Class
