' Lets the user load a fixed-width text file of oxide analyses, step through its rows one at a
' time in twelve input boxes, and save the row on screen into the Composition table as one of six
' sample types. Load orders the boxes, wires their key and mouse handlers and asks for a file.
' RemmaImport then builds a table named ImportAnalyses from the file, binds it to the grid and
' shows the first row. VewRec copies row i into the boxes and CalcSum totals them, while Prev and
' Next move i between 0 and imax - 1. Each save button reads the boxes as they stand, so values
' typed over an imported row are what gets written.
Imports System.IO

Public Class frmImp
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Recordset that each save button opens for the Composition rows of one sample type and closes
    ''' again in that button's Finally.
    ''' </summary>
    Private rsImp As ADODB.Recordset
    ''' <summary>
    ''' index is the 0-based position of the focused input box, kept between Nmin and Nmax. i is the
    ''' 0-based file row shown in the boxes, imax is the number of rows read, and icur is the
    ''' 1-based row number for the record label.
    ''' </summary>
    Private sNo, index, n, i, imax, icur, Nmax, Nmin As Integer

    ''' <summary>
    ''' Set by txtInp_KeyDown for each key and read by the txtInp_KeyPress that follows it, so the
    ''' key's character is dropped unless the key was allowed.
    ''' </summary>
    Private nonNumberEntered As Boolean
    ''' <summary>
    ''' Used as the loop variable when handlers are wired in Load, and as the box that Enter, Tab
    ''' and the arrow keys move focus to.
    ''' </summary>
    Private txtInp As Control
    Private sqlImp As String
    ''' <summary>
    ''' Zero, written into every Composition column that the imported analysis does not supply.
    ''' </summary>
    Const snull As Single = 0.0

    Private Sub frmImp_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Puts txtInput1 to txtInput12 at child positions 0 to 11, so GroupBox1.Controls.Item(n)
        ' and IndexOf in the key and mouse handlers map straight to box n + 1. Changing this order
        ' changes which box each key press moves to.
        Me.GroupBox1.Controls.SetChildIndex(Me.txtInput1, 0)
        Me.GroupBox1.Controls.SetChildIndex(Me.txtInput2, 1)
        Me.GroupBox1.Controls.SetChildIndex(Me.txtInput3, 2)
        Me.GroupBox1.Controls.SetChildIndex(Me.txtInput4, 3)
        Me.GroupBox1.Controls.SetChildIndex(Me.txtInput5, 4)
        Me.GroupBox1.Controls.SetChildIndex(Me.txtInput6, 5)
        Me.GroupBox1.Controls.SetChildIndex(Me.txtInput7, 6)
        Me.GroupBox1.Controls.SetChildIndex(Me.txtInput8, 7)
        Me.GroupBox1.Controls.SetChildIndex(Me.txtInput9, 8)
        Me.GroupBox1.Controls.SetChildIndex(Me.txtInput10, 9)
        Me.GroupBox1.Controls.SetChildIndex(Me.txtInput11, 10)
        Me.GroupBox1.Controls.SetChildIndex(Me.txtInput12, 11)

        ' Bounds for index: with twelve boxes the last position is 11.
        Nmax = 11
        Nmin = 0

        index = Nmin
        Me.lblInp.Text = "Поле ввода: " & index

        ' Start on the first data row; RemmaImport shows row i and the navigation buttons move on
        ' from here.
        i = 0
        ' Only TextBox children get the handlers, and each one gets all three, so the key filter,
        ' the dot-to-comma swap and the click-set index apply to every input box alike.
        For Each txtInp In Me.GroupBox1.Controls
            If TypeOf txtInp Is TextBox Then
                AddHandler txtInp.KeyDown, AddressOf txtInp_KeyDown
                AddHandler txtInp.MouseDown, AddressOf txtInp_MouseDownEvent
                AddHandler txtInp.KeyPress, AddressOf txtInp_KeyPress
            End If
        Next

        Dim fName As String
        Dim strMsg As String

        'Устанакливаем фильтры для диалога при выборе импортируемого файла
        Me.dlgOpenFile.Filter = "Текстовые файлы (*.txt)|*.txt|All files (*.*)|*.*"
        ' The dialog's result is not checked; a cancelled dialog is recognised only through the
        ' FileName test below.
        Me.dlgOpenFile.ShowDialog()
        '---------Выбирается файл из которого будет произведен импорт данных---------
        If Me.dlgOpenFile.FileName > "" Then
            fName = Me.dlgOpenFile.FileName
            ' Any exception while reading ends in this Catch. Examples are a header shorter than
            ' 26 characters, a repeated column name, or a data line with more fields than the
            ' header. The data set is then disposed and the save buttons hidden, so nothing
            ' half-read can be stored.
            Try
                RemmaImport(fName)
            Catch ex As Exception
                DbGuide.strMsg = "Ошибка открытия импортируемого файла"
                MessageBox.Show(DbGuide.strMsg, "PetroExplorer", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.dsImp.Dispose()
                frmMain.tslblInfo.Text = "Аварийное завершение процедуры импорта"
                fName = CStr(1)
                HideImportButtons()
                Exit Sub
            End Try
        Else
            ' Without a file there is no data, so the save buttons are hidden here as well.
            strMsg = "Файл не выбран"
            MessageBox.Show(strMsg)
            HideImportButtons()
        End If
    End Sub

    ''' <summary>Hides the import buttons, so that nothing can be saved without a file read.</summary>
    Private Sub HideImportButtons()
        btnGrt.Visible = False
        btnAmf.Visible = False
        btnPyr.Visible = False
        btnFs.Visible = False
        btnMic.Visible = False
        btnNoname.Visible = False
    End Sub
    ''' <summary>
    ''' Runs before KeyPress for each key in an input box, and is also bound to the form's own
    ''' KeyDown through Handles. It classifies the key for KeyPress and moves focus between the
    ''' boxes by their child position.
    ''' </summary>
    Private Sub txtInp_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        Dim indexlocal As Integer                               'индекс текущего контрола на форме
        ' Works on a copy, and index is written back only once the move has been made.
        indexlocal = index                                      'присваиваем глобальный индекс локальному

        Me.nonNumberEntered = False                 'устанавливаем флаг ввода нечисел в False

        ' Any other key sets the flag, including Enter, Tab, the arrows and the main-row period
        ' (190). For the period, KeyPress swallows the dot but still puts in a comma.
        If e.KeyCode < 48 Or e.KeyCode > 57 Then                'если нажатая клавиша - это не цифра от 0 до 9
            If e.KeyCode < 96 Or e.KeyCode > 105 Then           'если нажатая клавиша - это не цифра на цифровой клавиатуре
                If e.KeyCode <> 8 Then                          'если нажатая клавиша - это не BackSpace для удаления
                    If e.KeyCode <> 188 Then                    'если нажатая клавиша - это не "запятая" для вставки
                        If e.KeyCode <> 110 Then                      'если нажатая клавиша - это не "точка" для вставки
                            Me.nonNumberEntered = True                'флаг в True
                        End If
                    End If
                End If
            End If
        End If


        ' Moving forward stops at Nmax, so with index at 11 these keys leave focus where it is.
        ' Example: index 3 moves to Controls.Item(4), which is txtInput5, and the label then shows
        ' 4.
        If e.KeyCode = 13 Or e.KeyCode = 40 Or e.KeyCode = 9 Then  'при нажатии Enter (13) или дальнейшей "стрелки" вниз (40) или клавиши Tab (9) переходим к следующему контролу
            If indexlocal < Nmax Then
                indexlocal = index + 1
                ' From here on, an error in fetching or focusing the box is skipped and execution
                ' goes on, so index and the label are still updated.
                On Error Resume Next
                Me.txtInp = Me.GroupBox1.Controls.Item(indexlocal)
                txtInp.Focus()
                index = indexlocal
                Me.lblInp.Text = "Поле ввода: " & index
            End If
        ElseIf e.KeyCode = 38 Then                      'при нажатии клавиши "стрелка вверх" переходим к предыдущему контролу
            ' Moving up stops at Nmin, so from index 0 focus stays on txtInput1.
            If indexlocal > Nmin Then
                indexlocal = index - 1
                On Error Resume Next
                Me.txtInp = Me.GroupBox1.Controls.Item(indexlocal)
                txtInp.Focus()
                index = indexlocal
                Me.lblInp.Text = "Поле ввода: " & index
            End If
        End If
    End Sub
    ''' <summary>
    ''' Drops the character when KeyDown flagged the key, and turns each typed dot into a comma,
    ''' matching the comma decimal form VewRec puts into the boxes.
    ''' </summary>
    Private Sub txtInp_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        Dim tb As TextBox = CType(sender, TextBox)

        If Me.nonNumberEntered = True Then
            e.Handled = True
        End If

        ' A typed "." becomes ",", put in at the caret in place of any selected text.
        If CStr(e.KeyChar) = "." Then
            e.Handled = True
            tb.SelectedText = ","
        End If
    End Sub

    ''' <summary>
    ''' A left click records which box was clicked, so later Enter, Tab and arrow moves start from
    ''' that box rather than from the last keyboard position; other buttons leave index alone.
    ''' </summary>
    Private Sub txtInp_MouseDownEvent(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Dim tb As TextBox = CType(sender, TextBox)

        If e.Button = System.Windows.Forms.MouseButtons.Left Then
            ' Gives the same 0 to 11 position that Load set; for example, clicking txtInput7 gives
            ' 6.
            index = Me.GroupBox1.Controls.IndexOf(tb)    'записываем в index индекс текущего контрола на форме
            Me.lblInp.Text = "Поле ввода: " & index
            On Error Resume Next
        Else
            Exit Sub
        End If

    End Sub
    ''' <summary>
    ''' Reads a fixed-width text file whose first line names the columns and whose later lines each
    ''' hold one analysis at the same offsets. Fields are cut at characters 0-3 and 5-25, then in
    ''' 8-character slices from position 25, and whatever is left after the last full slice is the
    ''' final field. Example: a 57-character header gives slices at 25, 33 and 41 and a final field
    ''' from 49, which makes six columns.
    ''' </summary>
    Private Sub RemmaImport(ByVal fName As String)
        Dim strLine As String
        Dim str As String

        Dim dsTable As New DataTable()
        Dim drNew As DataRow

        Dim n As Integer
        Dim pos As Integer
        Dim j As Integer
        Dim s As String
        Dim fCount As Integer

        n = 0

        dsImp.DataSetName = "TxtImport"                         'задаем имя данных Import
        dsImp.Namespace = "Import"
        ' The table starts with no columns; they come from the header below, and Tables(0) is used
        ' as this table from here on.
        dsImp.Tables.Add("ImportAnalyses")

        fCount = FreeFile()

        'открытие файла
        Using sr As StreamReader = New StreamReader(fName)
        sr.BaseStream.Seek(0, SeekOrigin.Begin)

        'чтение заголовка файла
        strLine = sr.ReadLine()

        ' Substring throws on a header shorter than 26 characters, and the exception reaches
        ' Load's Catch. The trimmed header texts become the column names that VewRec looks up,
        ' such as SiO2 or SampleName.
        s = strLine.Substring(0, 4).Trim()
        dsImp.Tables(0).Columns.Add(s)
        s = strLine.Substring(5, 21).Trim()
        dsImp.Tables(0).Columns.Add(s)
        pos = 25
        ' The loop stops once no more than 8 characters remain past pos, so the last field is 1 to
        ' 8 characters long when the loop runs at all. A header of 33 characters or fewer has no
        ' 8-character slices, and its last field starts at 25.
        Do While pos < strLine.Length - 8
            s = strLine.Substring(pos, 8).Trim()
            dsImp.Tables(0).Columns.Add(s)
            pos += 8
        Loop
        s = strLine.Substring(pos).Trim()
        dsImp.Tables(0).Columns.Add(s)

        ' imax counts the data rows added and later bounds btnNext.
        imax = 0
        'чтение строк
        dsTable = dsImp.Tables(0)
        ' Peek returns -1 at the end of the file, so every remaining line becomes a row. A blank
        ' line in the middle becomes a row with no values, because the character loop below never
        ' runs for it.
        Do While sr.Peek() > -1

            drNew = dsTable.NewRow()
            str = sr.ReadLine()

            ' The fields are cut once for each character of the line, and each pass writes the
            ' same values into the same cells of drNew, so the row ends as after a single pass. A
            ' line shorter than 26 characters throws, and so does a line with more fields than the
            ' header once drNew(j) passes the last column; fewer fields leave the remaining cells
            ' empty.
            For Each c As Char In str
                s = c
                s = str.Substring(0, 4).Trim()
                drNew(0) = s
                s = str.Substring(5, 21).Trim()
                drNew(1) = s
                pos = 25
                j = 2
                Do While pos < str.Length - 8
                    s = str.Substring(pos, 8).Trim()
                    drNew(j) = s
                    pos += 8
                    j += 1
                Loop
                ' Same end rule as the header: whatever follows the last full slice goes into the
                ' next column j.
                s = str.Substring(pos).Trim()
                drNew(j) = s
                j += 1
            Next
            j = 0
            ' The row joins the table only after all its fields are set, so an exception earlier
            ' in the line leaves it out.
            dsTable.Rows.Add(drNew)
            imax += 1
        Loop
        End Using

        ' The grid shows the whole table, while the boxes show one row at a time.
        Me.grdImp.DataSource = dsImp
        Me.grdImp.DataMember = "ImportAnalyses".ToString
        ' i is 0 after Load, so the first row is shown. For a file with only a header, VewRec
        ' reports a read error because row 0 does not exist, and the label reads record 1 of 0.
        VewRec(i)
        icur = i + 1
        txtRecInfo.Text = "Запись " & icur & " из " & imax
    End Sub
    ''' <summary>
    ''' Copies row count of the imported table into the twelve boxes by matching column names, then
    ''' totals them with CalcSum. A column missing from the file puts 0 in its box. The sample
    ''' number comes from SampleName, else from the "Проба №" column, else stays blank.
    ''' </summary>
    Private Sub VewRec(ByVal count As Integer)
        ' Any failure inside is reported as a data read error. Causes include an empty cell read
        ' as DBNull into a String, a row number past the end, or a value CSng cannot read in
        ' CalcSum. Boxes filled before the failure keep their new values, and the rest keep those
        ' of the row shown before.
        Try

            With dsImp.Tables(0)
                Dim s As String


                If .Columns.Contains("SampleName") Then
                    s = .Rows(count).Item("SampleName")
                    Me.txtSampNo.Text = s.Replace("."c, ","c)
                Else
                    If .Columns.Contains("Проба №") Then
                        s = .Rows(count).Item("Проба №")
                        Me.txtSampNo.Text = s.Replace("."c, ","c)
                    Else
                        txtSampNo.Text = ""
                    End If
                End If

                ' The box order set here, SiO2 to H2O in txtInput1 to txtInput12, is the order the
                ' save buttons rely on when they map boxes to InpValue columns.
                If .Columns.Contains("SiO2") Then
                    s = .Rows(count).Item("SiO2")
                    Me.txtInput1.Text = s.Replace("."c, ","c)            'конвертируем число с точкой в число с запятой для корректного импорта числа с экспортированной из IBM в Линукс
                Else
                    txtInput1.Text = "0"
                End If
                If .Columns.Contains("TiO2") Then
                    s = .Rows(count).Item("TiO2")
                    Me.txtInput2.Text = s.Replace("."c, ","c)            'конвертируем число с точкой в число с запятой для корректного импорта числа с экспортированной из IBM в Линукс
                Else
                    txtInput2.Text = "0"
                End If
                If .Columns.Contains("Al2O3") Then
                    s = .Rows(count).Item("Al2O3")
                    Me.txtInput3.Text = s.Replace("."c, ","c)            'конвертируем число с точкой в число с запятой для корректного импорта числа с экспортированной из IBM в Линукс
                Else
                    txtInput3.Text = "0"
                End If
                If .Columns.Contains("Cr2O3") Then
                    s = .Rows(count).Item("Cr2O3")
                    Me.txtInput4.Text = s.Replace("."c, ","c)            'конвертируем число с точкой в число с запятой для корректного импорта числа с экспортированной из IBM в Линукс
                Else
                    txtInput4.Text = "0"
                End If
                If .Columns.Contains("Fe2O3") Then
                    s = .Rows(count).Item("Fe2O3")
                    Me.txtInput5.Text = s.Replace("."c, ","c)            'конвертируем число с точкой в число с запятой для корректного импорта числа с экспортированной из IBM в Линукс
                Else
                    txtInput5.Text = "0"
                End If
                If .Columns.Contains("FeO") Then
                    s = .Rows(count).Item("FeO")
                    Me.txtInput6.Text = s.Replace("."c, ","c)            'конвертируем число с точкой в число с запятой для корректного импорта числа с экспортированной из IBM в Линукс
                Else
                    txtInput6.Text = "0"
                End If
                If .Columns.Contains("MnO") Then
                    s = .Rows(count).Item("MnO")
                    Me.txtInput7.Text = s.Replace("."c, ","c)            'конвертируем число с точкой в число с запятой для корректного импорта числа с экспортированной из IBM в Линукс
                Else
                    txtInput7.Text = "0"
                End If
                If .Columns.Contains("MgO") Then
                    s = .Rows(count).Item("MgO")
                    Me.txtInput8.Text = s.Replace("."c, ","c)            'конвертируем число с точкой в число с запятой для корректного импорта числа с экспортированной из IBM в Линукс
                Else
                    txtInput8.Text = "0"
                End If
                If .Columns.Contains("CaO") Then
                    s = .Rows(count).Item("CaO")
                    Me.txtInput9.Text = s.Replace("."c, ","c)            'конвертируем число с точкой в число с запятой для корректного импорта числа с экспортированной из IBM в Линукс
                Else
                    txtInput9.Text = "0"
                End If
                If .Columns.Contains("Na2O") Then
                    s = .Rows(count).Item("Na2O")
                    Me.txtInput10.Text = s.Replace("."c, ","c)            'конвертируем число с точкой в число с запятой для корректного импорта числа с экспортированной из IBM в Линукс
                Else
                    txtInput10.Text = "0"
                End If
                If .Columns.Contains("K2O") Then
                    s = .Rows(count).Item("K2O")
                    Me.txtInput11.Text = s.Replace("."c, ","c)            'конвертируем число с точкой в число с запятой для корректного импорта числа с экспортированной из IBM в Линукс
                Else
                    txtInput11.Text = "0"
                End If
                If .Columns.Contains("H2O") Then
                    s = .Rows(count).Item("H2O")
                    Me.txtInput12.Text = s.Replace("."c, ","c)            'конвертируем число с точкой в число с запятой для корректного импорта числа с экспортированной из IBM в Линукс
                Else
                    txtInput12.Text = "0"
                End If
                ' Totals only after all twelve boxes are filled, so the sum matches the row shown.
                CalcSum()
            End With


        Catch ex As Exception
            DbGuide.strMsg = "Ошибка чтения данных из файла"
            MessageBox.Show(DbGuide.strMsg, "PetroExplorer", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Moves one row back and does nothing on the first row; icur keeps the label 1-based.
    ''' </summary>
    Private Sub btnPrev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrev.Click
        If i > 0 Then
            i = i - 1
            icur = i + 1
            txtRecInfo.Text = "Запись " & icur & " из " & imax
            VewRec(i)
        Else
            Exit Sub
        End If
    End Sub
    ''' <summary>
    ''' Moves one row forward while a next row exists: with imax 3, i goes 0, 1, 2 and then stops.
    ''' </summary>
    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        If i < imax - 1 Then
            i = i + 1
            icur = i + 1
            txtRecInfo.Text = "Запись " & icur & " из " & imax
            VewRec(i)
        Else
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Releases the imported data before the form closes; the main form's status bar records the
    ''' close.
    ''' </summary>
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        dsImp.Dispose()
        frmMain.tslblInfo.Text = "Закрытие окна импорта"
        Me.Close()
    End Sub


    ''' <summary>
    ''' Saves the shown analysis as a new Composition row with SampType 1 for sample
    ''' DbGuide.curSamp, and the status message names it a garnet analysis. txtInput1 to txtInput11
    ''' go to InpValue1 to InpValue11 in the same order. txtInput12 is not written, and InpValue12
    ''' and every other listed column are set to zero.
    ''' </summary>
    Private Sub btnGrt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGrt.Click
        ' AddNew appends a row whatever this query returns, so each click stores another copy of
        ' the analysis.
        sqlImp = "Select * from Composition where SampType=" & 1 & " and SampNo=" & DbGuide.curSamp
        rsImp = New ADODB.Recordset
        ' A static cursor with optimistic locking is set before Open so the recordset accepts
        ' AddNew and Update.
        rsImp.CursorType = ADODB.CursorTypeEnum.adOpenStatic
        rsImp.LockType = ADODB.LockTypeEnum.adLockOptimistic
        ' Open runs before the Try, so an error in opening is not caught by the Catch below.
        rsImp.Open(sqlImp, DbGuide.strConnect)
        Try

        ' Box values are assigned as the strings the boxes hold, with a comma as the decimal mark.
        rsImp.AddNew()
        rsImp.Fields("SampType").Value = 1
        rsImp.Fields("SampNo").Value = DbGuide.curSamp
        rsImp.Fields("Descr1").Value = DbGuide.curSamp
        rsImp.Fields("AnlNo").Value = Me.txtSampNo.Text
        rsImp.Fields("Descr2").Value = Me.txtDescr2.Text
        rsImp.Fields("InpValue1").Value = Me.txtInput1.Text
        rsImp.Fields("InpValue2").Value = Me.txtInput2.Text
        rsImp.Fields("InpValue3").Value = Me.txtInput3.Text
        rsImp.Fields("InpValue4").Value = Me.txtInput4.Text
        rsImp.Fields("InpValue5").Value = Me.txtInput5.Text
        rsImp.Fields("InpValue6").Value = Me.txtInput6.Text
        rsImp.Fields("InpValue7").Value = Me.txtInput7.Text
        rsImp.Fields("InpValue8").Value = Me.txtInput8.Text
        rsImp.Fields("InpValue9").Value = Me.txtInput9.Text
        rsImp.Fields("InpValue10").Value = Me.txtInput10.Text
        rsImp.Fields("InpValue11").Value = Me.txtInput11.Text
        rsImp.Fields("InpValue12").Value = snull
        rsImp.Fields("CValue1").Value = snull
        rsImp.Fields("CValue2").Value = snull
        rsImp.Fields("CValue3").Value = snull
        rsImp.Fields("CValue4").Value = snull
        rsImp.Fields("CValue5").Value = snull
        rsImp.Fields("CValue6").Value = snull
        rsImp.Fields("CValue7").Value = snull
        rsImp.Fields("CValue8").Value = snull
        rsImp.Fields("CValue9").Value = snull
        rsImp.Fields("CValue10").Value = snull
        rsImp.Fields("CValue11").Value = snull
        rsImp.Fields("Minal1").Value = snull
        rsImp.Fields("Minal2").Value = snull
        rsImp.Fields("Minal3").Value = snull
        rsImp.Fields("Minal4").Value = snull
        rsImp.Fields("Minal5").Value = snull
        rsImp.Fields("Minal6").Value = snull
        rsImp.Fields("Minal7").Value = snull
        rsImp.Fields("ParValue1").Value = snull
        rsImp.Fields("ParValue2").Value = snull
        rsImp.Fields("ModValue1").Value = snull
        rsImp.Fields("ModValue2").Value = snull
        rsImp.Fields("ModValue3").Value = snull
        rsImp.Fields("ModValue4").Value = snull
        rsImp.Fields("ModValue5").Value = snull
        ' If any field assignment or Update throws, the Catch shows an error and the Finally
        ' discards the pending row.
        rsImp.Update()
        DbGuide.strMsg = "Анализ импортирован как анализ граната"
        MsgBox(DbGuide.strMsg)
        frmMain.tslblInfo.Text = DbGuide.strMsg
        Catch ex As Exception
            DbGuide.strMsg = "Ошибка импорта анализа"
            MessageBox.Show(DbGuide.strMsg, "PetroExplorer", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' A row still in edit mode means Update never completed; CancelUpdate drops it before
            ' Close, so a failed save leaves nothing pending in the recordset.
            If rsImp.EditMode <> ADODB.EditModeEnum.adEditNone Then rsImp.CancelUpdate()
            rsImp.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Saves with SampType 2 as an amphibole analysis. InpValue5 and InpValue11 are zero, so
    ''' txtInput5 to txtInput9 go to InpValue6 to InpValue10. txtInput10 and txtInput11 go to
    ''' InpValue12 and InpValue13, InpValue14 to InpValue16 are zero, and txtInput12 goes to
    ''' InpValue17. GroupName and SortName are written empty.
    ''' </summary>
    Private Sub btnAmf_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAmf.Click
        sqlImp = "Select * from Composition where SampType=" & 2 & " and SampNo=" & DbGuide.curSamp
        rsImp = New ADODB.Recordset
        rsImp.CursorType = ADODB.CursorTypeEnum.adOpenStatic
        rsImp.LockType = ADODB.LockTypeEnum.adLockOptimistic
        rsImp.Open(sqlImp, DbGuide.strConnect)
        Try

        rsImp.AddNew()
        rsImp.Fields("SampType").Value = 2
        rsImp.Fields("SampNo").Value = DbGuide.curSamp
        rsImp.Fields("Descr1").Value = DbGuide.curSamp
        rsImp.Fields("AnlNo").Value = Me.txtSampNo.Text
        rsImp.Fields("Descr2").Value = Me.txtDescr2.Text
        rsImp.Fields("InpValue1").Value = Me.txtInput1.Text
        rsImp.Fields("InpValue2").Value = Me.txtInput2.Text
        rsImp.Fields("InpValue3").Value = Me.txtInput3.Text
        rsImp.Fields("InpValue4").Value = Me.txtInput4.Text
        ' A zero slot sits between txtInput4 and txtInput5, so from here each box lands one column
        ' after its own number.
        rsImp.Fields("InpValue5").Value = snull
        rsImp.Fields("InpValue6").Value = Me.txtInput5.Text
        rsImp.Fields("InpValue7").Value = Me.txtInput6.Text
        rsImp.Fields("InpValue8").Value = Me.txtInput7.Text
        rsImp.Fields("InpValue9").Value = Me.txtInput8.Text
        rsImp.Fields("InpValue10").Value = Me.txtInput9.Text
        rsImp.Fields("InpValue11").Value = snull
        rsImp.Fields("InpValue12").Value = Me.txtInput10.Text
        rsImp.Fields("InpValue13").Value = Me.txtInput11.Text
        rsImp.Fields("InpValue14").Value = snull
        rsImp.Fields("InpValue15").Value = snull
        rsImp.Fields("InpValue16").Value = snull
        rsImp.Fields("InpValue17").Value = Me.txtInput12.Text
        rsImp.Fields("InpValue25").Value = snull
        rsImp.Fields("CValue1").Value = snull
        rsImp.Fields("CValue2").Value = snull
        rsImp.Fields("CValue3").Value = snull
        rsImp.Fields("CValue4").Value = snull
        rsImp.Fields("CValue5").Value = snull
        rsImp.Fields("CValue6").Value = snull
        rsImp.Fields("CValue7").Value = snull
        rsImp.Fields("CValue8").Value = snull
        rsImp.Fields("CValue9").Value = snull
        rsImp.Fields("CValue10").Value = snull
        rsImp.Fields("CValue11").Value = snull
        rsImp.Fields("CValue12").Value = snull
        rsImp.Fields("CValue13").Value = snull
        rsImp.Fields("CValue14").Value = snull
        rsImp.Fields("CValue15").Value = snull
        rsImp.Fields("CValue16").Value = snull
        rsImp.Fields("CValue17").Value = snull
        rsImp.Fields("CValue18").Value = snull
        rsImp.Fields("CValue19").Value = snull
        rsImp.Fields("CValue20").Value = snull
        rsImp.Fields("CValue21").Value = snull
        rsImp.Fields("CValue22").Value = snull
        rsImp.Fields("CValue23").Value = snull
        rsImp.Fields("CValue24").Value = snull
        rsImp.Fields("CValue25").Value = snull
        rsImp.Fields("CValue26").Value = snull
        rsImp.Fields("CValue27").Value = snull
        rsImp.Fields("CValue28").Value = snull
        rsImp.Fields("CValue29").Value = snull
        rsImp.Fields("CValue30").Value = snull
        rsImp.Fields("CValue31").Value = snull
        rsImp.Fields("CValue32").Value = snull
        rsImp.Fields("ModValue1").Value = snull
        rsImp.Fields("ModValue2").Value = snull
        rsImp.Fields("ModValue3").Value = snull
        rsImp.Fields("ModValue4").Value = snull
        rsImp.Fields("ModValue5").Value = snull
        rsImp.Fields("GroupName").Value = ""
        rsImp.Fields("SortName").Value = ""

        rsImp.Update()
        DbGuide.strMsg = "Анализ импортирован как анализ амфибола"
        MsgBox(DbGuide.strMsg)
        frmMain.tslblInfo.Text = DbGuide.strMsg
        Catch ex As Exception
            DbGuide.strMsg = "Ошибка импорта анализа"
            MessageBox.Show(DbGuide.strMsg, "PetroExplorer", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            If rsImp.EditMode <> ADODB.EditModeEnum.adEditNone Then rsImp.CancelUpdate()
            rsImp.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Saves with SampType 3 as a pyroxene analysis. The box mapping matches the garnet save:
    ''' txtInput1 to txtInput11 go to InpValue1 to InpValue11, InpValue12 is zero and txtInput12 is
    ''' unused. It differs in its longer list of zeroed columns and in writing GroupName and
    ''' SortName empty.
    ''' </summary>
    Private Sub btnPyr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPyr.Click
        sqlImp = "Select * from Composition where SampType=" & 3 & " and SampNo=" & DbGuide.curSamp
        rsImp = New ADODB.Recordset
        rsImp.CursorType = ADODB.CursorTypeEnum.adOpenStatic
        rsImp.LockType = ADODB.LockTypeEnum.adLockOptimistic
        rsImp.Open(sqlImp, DbGuide.strConnect)
        Try

        rsImp.AddNew()
        rsImp.Fields("SampType").Value = 3
        rsImp.Fields("SampNo").Value = DbGuide.curSamp
        rsImp.Fields("Descr1").Value = DbGuide.curSamp
        rsImp.Fields("AnlNo").Value = Me.txtSampNo.Text
        rsImp.Fields("Descr2").Value = Me.txtDescr2.Text
        rsImp.Fields("InpValue1").Value = Me.txtInput1.Text
        rsImp.Fields("InpValue2").Value = Me.txtInput2.Text
        rsImp.Fields("InpValue3").Value = Me.txtInput3.Text
        rsImp.Fields("InpValue4").Value = Me.txtInput4.Text
        rsImp.Fields("InpValue5").Value = Me.txtInput5.Text
        rsImp.Fields("InpValue6").Value = Me.txtInput6.Text
        rsImp.Fields("InpValue7").Value = Me.txtInput7.Text
        rsImp.Fields("InpValue8").Value = Me.txtInput8.Text
        rsImp.Fields("InpValue9").Value = Me.txtInput9.Text
        rsImp.Fields("InpValue10").Value = Me.txtInput10.Text
        rsImp.Fields("InpValue11").Value = Me.txtInput11.Text
        rsImp.Fields("InpValue12").Value = snull
        rsImp.Fields("CValue1").Value = snull
        rsImp.Fields("CValue2").Value = snull
        rsImp.Fields("CValue3").Value = snull
        rsImp.Fields("CValue4").Value = snull
        rsImp.Fields("CValue5").Value = snull
        rsImp.Fields("CValue6").Value = snull
        rsImp.Fields("CValue7").Value = snull
        rsImp.Fields("CValue8").Value = snull
        rsImp.Fields("CValue9").Value = snull
        rsImp.Fields("CValue10").Value = snull
        rsImp.Fields("CValue11").Value = snull
        rsImp.Fields("CValue12").Value = snull
        rsImp.Fields("CValue13").Value = snull
        rsImp.Fields("CValue14").Value = snull
        rsImp.Fields("CValue15").Value = snull
        rsImp.Fields("CValue16").Value = snull
        rsImp.Fields("Minal1").Value = snull
        rsImp.Fields("Minal2").Value = snull
        rsImp.Fields("Minal3").Value = snull
        rsImp.Fields("Minal4").Value = snull
        rsImp.Fields("Minal5").Value = snull
        rsImp.Fields("Minal6").Value = snull
        rsImp.Fields("Minal7").Value = snull
        rsImp.Fields("Minal8").Value = snull
        rsImp.Fields("Minal9").Value = snull
        rsImp.Fields("Minal10").Value = snull
        rsImp.Fields("Minal11").Value = snull
        rsImp.Fields("Minal12").Value = snull
        rsImp.Fields("Minal13").Value = snull
        rsImp.Fields("Minal14").Value = snull
        rsImp.Fields("Minal15").Value = snull
        rsImp.Fields("Minal16").Value = snull
        rsImp.Fields("Minal17").Value = snull
        rsImp.Fields("Minal18").Value = snull
        rsImp.Fields("ModValue1").Value = snull
        rsImp.Fields("ModValue2").Value = snull
        rsImp.Fields("ModValue3").Value = snull
        rsImp.Fields("ModValue4").Value = snull
        rsImp.Fields("IntValue1").Value = snull
        rsImp.Fields("GroupName").Value = ""
        rsImp.Fields("SortName").Value = ""

        rsImp.Update()
        DbGuide.strMsg = "Анализ импортирован как анализ пироксена"
        MsgBox(DbGuide.strMsg)
        frmMain.tslblInfo.Text = DbGuide.strMsg
        Catch ex As Exception
            DbGuide.strMsg = "Ошибка импорта анализа"
            MessageBox.Show(DbGuide.strMsg, "PetroExplorer", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            If rsImp.EditMode <> ADODB.EditModeEnum.adEditNone Then rsImp.CancelUpdate()
            rsImp.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Saves with SampType 4 as a feldspar analysis. txtInput4 is skipped, so txtInput5 to
    ''' txtInput9 go to InpValue4 to InpValue8. InpValue9 and InpValue10 are zero, txtInput10 and
    ''' txtInput11 go to InpValue11 and InpValue12, and txtInput12 is not written.
    ''' </summary>
    Private Sub btnFs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFs.Click
        sqlImp = "Select * from Composition where SampType=" & 4 & " and SampNo=" & DbGuide.curSamp
        rsImp = New ADODB.Recordset
        rsImp.CursorType = ADODB.CursorTypeEnum.adOpenStatic
        rsImp.LockType = ADODB.LockTypeEnum.adLockOptimistic
        rsImp.Open(sqlImp, DbGuide.strConnect)
        Try

        rsImp.AddNew()
        rsImp.Fields("SampType").Value = 4
        rsImp.Fields("SampNo").Value = DbGuide.curSamp
        rsImp.Fields("Descr1").Value = DbGuide.curSamp
        rsImp.Fields("AnlNo").Value = Me.txtSampNo.Text
        rsImp.Fields("Descr2").Value = Me.txtDescr2.Text
        rsImp.Fields("InpValue1").Value = Me.txtInput1.Text
        rsImp.Fields("InpValue2").Value = Me.txtInput2.Text
        rsImp.Fields("InpValue3").Value = Me.txtInput3.Text
        ' From this line the box number runs one ahead of the column number, because txtInput4 has
        ' no column here.
        rsImp.Fields("InpValue4").Value = Me.txtInput5.Text
        rsImp.Fields("InpValue5").Value = Me.txtInput6.Text
        rsImp.Fields("InpValue6").Value = Me.txtInput7.Text
        rsImp.Fields("InpValue7").Value = Me.txtInput8.Text
        rsImp.Fields("InpValue8").Value = Me.txtInput9.Text
        rsImp.Fields("InpValue9").Value = snull
        rsImp.Fields("InpValue10").Value = snull
        rsImp.Fields("InpValue11").Value = Me.txtInput10.Text
        rsImp.Fields("InpValue12").Value = Me.txtInput11.Text
        rsImp.Fields("InpValue13").Value = snull
        rsImp.Fields("CValue1").Value = snull
        rsImp.Fields("CValue2").Value = snull
        rsImp.Fields("CValue3").Value = snull
        rsImp.Fields("CValue4").Value = snull
        rsImp.Fields("CValue5").Value = snull
        rsImp.Fields("CValue6").Value = snull
        rsImp.Fields("CValue7").Value = snull
        rsImp.Fields("CValue8").Value = snull
        rsImp.Fields("CValue9").Value = snull
        rsImp.Fields("CValue10").Value = snull
        rsImp.Fields("CValue11").Value = snull
        rsImp.Fields("CValue12").Value = snull
        rsImp.Fields("Minal1").Value = snull
        rsImp.Fields("Minal2").Value = snull
        rsImp.Fields("Minal3").Value = snull
        rsImp.Fields("ModValue1").Value = snull
        rsImp.Fields("ModValue2").Value = snull
        rsImp.Fields("ModValue3").Value = snull
        rsImp.Update()
        DbGuide.strMsg = "Анализ импортирован как анализ полевого шпата"
        MsgBox(DbGuide.strMsg)
        frmMain.tslblInfo.Text = DbGuide.strMsg
        Catch ex As Exception
            DbGuide.strMsg = "Ошибка импорта анализа"
            MessageBox.Show(DbGuide.strMsg, "PetroExplorer", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            If rsImp.EditMode <> ADODB.EditModeEnum.adEditNone Then rsImp.CancelUpdate()
            rsImp.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Saves with SampType 5 as a mica analysis. Boxes map as in the amphibole save, with
    ''' txtInput12 in InpValue17, and InpValue18 is also zeroed.
    ''' </summary>
    Private Sub btnMic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMic.Click
        sqlImp = "Select * from Composition where SampType=" & 5 & " and SampNo=" & DbGuide.curSamp
        rsImp = New ADODB.Recordset
        rsImp.CursorType = ADODB.CursorTypeEnum.adOpenStatic
        rsImp.LockType = ADODB.LockTypeEnum.adLockOptimistic
        rsImp.Open(sqlImp, DbGuide.strConnect)
        Try

        rsImp.AddNew()
        rsImp.Fields("SampType").Value = 5
        rsImp.Fields("SampNo").Value = DbGuide.curSamp
        rsImp.Fields("Descr1").Value = DbGuide.curSamp
        rsImp.Fields("AnlNo").Value = Me.txtSampNo.Text
        rsImp.Fields("Descr2").Value = Me.txtDescr2.Text

        rsImp.Fields("InpValue1").Value = Me.txtInput1.Text
        rsImp.Fields("InpValue2").Value = Me.txtInput2.Text
        rsImp.Fields("InpValue3").Value = Me.txtInput3.Text
        rsImp.Fields("InpValue4").Value = Me.txtInput4.Text
        rsImp.Fields("InpValue5").Value = snull
        rsImp.Fields("InpValue6").Value = Me.txtInput5.Text
        rsImp.Fields("InpValue7").Value = Me.txtInput6.Text
        rsImp.Fields("InpValue8").Value = Me.txtInput7.Text
        rsImp.Fields("InpValue9").Value = Me.txtInput8.Text
        rsImp.Fields("InpValue10").Value = Me.txtInput9.Text
        rsImp.Fields("InpValue11").Value = snull
        rsImp.Fields("InpValue12").Value = Me.txtInput10.Text
        rsImp.Fields("InpValue13").Value = Me.txtInput11.Text
        rsImp.Fields("InpValue14").Value = snull
        rsImp.Fields("InpValue15").Value = snull
        rsImp.Fields("InpValue16").Value = snull
        rsImp.Fields("InpValue17").Value = Me.txtInput12.Text
        rsImp.Fields("InpValue18").Value = snull

        rsImp.Fields("CValue1").Value = snull
        rsImp.Fields("CValue2").Value = snull
        rsImp.Fields("CValue3").Value = snull
        rsImp.Fields("CValue4").Value = snull
        rsImp.Fields("CValue5").Value = snull
        rsImp.Fields("CValue6").Value = snull
        rsImp.Fields("CValue7").Value = snull
        rsImp.Fields("CValue8").Value = snull
        rsImp.Fields("CValue9").Value = snull
        rsImp.Fields("CValue10").Value = snull
        rsImp.Fields("CValue11").Value = snull
        rsImp.Fields("CValue12").Value = snull
        rsImp.Fields("CValue13").Value = snull
        rsImp.Fields("CValue14").Value = snull
        rsImp.Fields("CValue15").Value = snull
        rsImp.Fields("CValue16").Value = snull
        rsImp.Fields("CValue17").Value = snull
        rsImp.Fields("CValue18").Value = snull
        rsImp.Fields("ModValue1").Value = snull
        rsImp.Fields("ModValue2").Value = snull
        rsImp.Fields("ModValue3").Value = snull
        rsImp.Fields("ModValue4").Value = snull
        rsImp.Fields("Minal1").Value = snull
        rsImp.Fields("Minal2").Value = snull


        rsImp.Update()
        DbGuide.strMsg = "Анализ импортирован как анализ слюды"
        MsgBox(DbGuide.strMsg)
        frmMain.tslblInfo.Text = DbGuide.strMsg
        Catch ex As Exception
            DbGuide.strMsg = "Ошибка импорта анализа"
            MessageBox.Show(DbGuide.strMsg, "PetroExplorer", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            If rsImp.EditMode <> ADODB.EditModeEnum.adEditNone Then rsImp.CancelUpdate()
            rsImp.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Saves with SampType 7 as an arbitrary mineral. All twelve boxes go straight to InpValue1 to
    ''' InpValue12, and InpValue13 is zero. ModValue3 is not assigned here.
    ''' </summary>
    Private Sub btnNoname_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNoname.Click
        sqlImp = "Select * from Composition where SampType=" & 7 & " and SampNo=" & DbGuide.curSamp
        rsImp = New ADODB.Recordset
        rsImp.CursorType = ADODB.CursorTypeEnum.adOpenStatic
        rsImp.LockType = ADODB.LockTypeEnum.adLockOptimistic
        rsImp.Open(sqlImp, DbGuide.strConnect)
        Try

        rsImp.AddNew()
        rsImp.Fields("SampType").Value = 7
        rsImp.Fields("SampNo").Value = DbGuide.curSamp
        rsImp.Fields("Descr1").Value = DbGuide.curSamp
        rsImp.Fields("AnlNo").Value = Me.txtSampNo.Text
        rsImp.Fields("Descr2").Value = Me.txtDescr2.Text
        rsImp.Fields("InpValue1").Value = Me.txtInput1.Text
        rsImp.Fields("InpValue2").Value = Me.txtInput2.Text
        rsImp.Fields("InpValue3").Value = Me.txtInput3.Text
        rsImp.Fields("InpValue4").Value = Me.txtInput4.Text
        rsImp.Fields("InpValue5").Value = Me.txtInput5.Text
        rsImp.Fields("InpValue6").Value = Me.txtInput6.Text
        rsImp.Fields("InpValue7").Value = Me.txtInput7.Text
        rsImp.Fields("InpValue8").Value = Me.txtInput8.Text
        rsImp.Fields("InpValue9").Value = Me.txtInput9.Text
        rsImp.Fields("InpValue10").Value = Me.txtInput10.Text
        rsImp.Fields("InpValue11").Value = Me.txtInput11.Text
        rsImp.Fields("InpValue12").Value = Me.txtInput12.Text
        rsImp.Fields("InpValue13").Value = snull

        rsImp.Fields("CValue1").Value = snull
        rsImp.Fields("CValue2").Value = snull
        rsImp.Fields("CValue3").Value = snull
        rsImp.Fields("CValue4").Value = snull
        rsImp.Fields("CValue5").Value = snull
        rsImp.Fields("CValue6").Value = snull
        rsImp.Fields("CValue7").Value = snull
        rsImp.Fields("CValue8").Value = snull
        rsImp.Fields("CValue9").Value = snull
        rsImp.Fields("CValue10").Value = snull
        rsImp.Fields("CValue11").Value = snull
        rsImp.Fields("CValue12").Value = snull
        rsImp.Fields("ModValue1").Value = snull
        rsImp.Fields("ModValue2").Value = snull

        rsImp.Fields("ModValue4").Value = snull
        rsImp.Fields("ModValue5").Value = snull
        rsImp.Update()
        DbGuide.strMsg = "Анализ импортирован как анализ произвольного минерала"
        MsgBox(DbGuide.strMsg)
        frmMain.tslblInfo.Text = DbGuide.strMsg
        Catch ex As Exception
            DbGuide.strMsg = "Ошибка импорта анализа"
            MessageBox.Show(DbGuide.strMsg, "PetroExplorer", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            If rsImp.EditMode <> ADODB.EditModeEnum.adEditNone Then rsImp.CancelUpdate()
            rsImp.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Adds the twelve boxes and shows the total to two decimals in txtSum; within this class only
    ''' VewRec calls it, so typing in a box does not change the total. CSng reads each box by the
    ''' current culture, and a box it cannot read, including an empty one, throws to the caller.
    ''' Example: SiO2 40,5, MgO 45,25 and the rest 0 give 85.75.
    ''' </summary>
    Private Sub CalcSum()
        Dim s As Single

        Dim sio2st As Single
        Dim tio2st As Single
        Dim al2o3st As Single
        Dim cr2o3st As Single
        Dim fe2o3st As Single
        Dim feost As Single
        Dim mnost As Single
        Dim mgost As Single
        Dim caost As Single
        Dim na2ost As Single
        Dim k2ost As Single
        Dim h2ost As Single

        sio2st = CSng(Me.txtInput1.Text)
        tio2st = CSng(Me.txtInput2.Text)
        al2o3st = CSng(Me.txtInput3.Text)
        cr2o3st = CSng(Me.txtInput4.Text)
        fe2o3st = CSng(Me.txtInput5.Text)
        feost = CSng(Me.txtInput6.Text)
        mnost = CSng(Me.txtInput7.Text)
        mgost = CSng(Me.txtInput8.Text)
        caost = CSng(Me.txtInput9.Text)
        na2ost = CSng(Me.txtInput10.Text)
        k2ost = CSng(Me.txtInput11.Text)
        h2ost = CSng(Me.txtInput12.Text)

        ' All twelve boxes count equally, H2O included.
        s = sio2st + tio2st + al2o3st + cr2o3st + fe2o3st + feost + mnost + mgost + caost + na2ost + k2ost + h2ost
        Me.txtSum.Text = Format(s, "0.00")
    End Sub
End Class
