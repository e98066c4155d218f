''' <summary>
''' A form that browses the Samples table one record at a time through a static, optimistically
''' locked ADO recordset, and counts the current sample's Composition rows for each SampType from 1
''' to 7. Every move, whether navigation, add, delete, search or filter reset, repositions rsSamp
''' and then calls CurrentRecord, followed by InitSens. CurrentRecord fills the text boxes, stores
''' the sample's Cod in curSamp, and rebuilds the seven per-type queries and counts. InitSens uses
''' those counts to offer only the sensors whose mineral pairs are present. The per-type queries are
''' passed to child analysis and sensor forms through shared sql variables before each form is shown
''' in this form's MDI parent.
''' </summary>
Public Class frmBrouser

#Region "Garn"
    ''' <summary>
    ''' Query for the SampType 1 rows of the sample on screen. CurrentRecord rebuilds it on every
    ''' move, so it always matches the displayed record. btnGarn and the sensor branches copy it
    ''' out.
    ''' </summary>
    Dim curGarn As String
#End Region

#Region "Amf"
    ''' <summary>
    ''' SampType 2 query for the current sample. It is copied into sqlAmf by btnAmf and by the four
    ''' sensors that need it.
    ''' </summary>
    Dim curAmf As String
#End Region

#Region "Pyr"
    Dim curPyr As String
#End Region

#Region "Fs"
    Dim curFs As String
#End Region

#Region "Mic"
    Dim curMic As String
#End Region

#Region "Rock"
    Dim curRock As String
#End Region

#Region "Noname"
    ''' <summary>
    ''' SampType 7 query, used only by btnNoname.
    ''' </summary>
    Dim curNoname As String
#End Region

#Region "Вариантные константы"
    ''' <summary>
    ''' SQL that LoadSamples opens. It is either the whole Samples table or the LIKE filter built by
    ''' btnSearch.
    ''' </summary>
    Dim sqlCurSamp As String
    ''' <summary>
    ''' Search text already wrapped in quotes and percent signs. It is cleared whenever the full
    ''' table is restored.
    ''' </summary>
    Dim strSarch As String                               'Строка поиска
#End Region

#Region "Переменные"
    'Переменные класса
    Private n As Integer                                 'Общее к-во записей
    ''' <summary>
    ''' Browsing cursor shared by every handler. LoadSamples replaces it, so callers must close the
    ''' old one first.
    ''' </summary>
    Private rsSamp As adodb.Recordset                    'Объект класса Recordset
    ''' <summary>
    ''' Composition row counts per SampType for the current sample. CurrentRecord fills them and
    ''' InitSens reads them.
    ''' </summary>
    Private nG, nAmf, nPyr, nFs, nMic, nRock, nNoname As Integer
#End Region

#Region "Загрузка формы"
    ''' <summary>
    ''' The order matters: sqlCurSamp must be set before LoadSamples opens it, and CurrentRecord
    ''' must run before InitSens, which reads the counts CurrentRecord fills.
    ''' </summary>
    Private Sub frmBrouser_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            frmMain.tsbtnSampBr.Checked = True
            ' No search filter is active at startup, so there is nothing to reset.
            btnFilt.Enabled = False
            sqlCurSamp = "Select * from Samples"
            LoadSamples()                                'Загружаем базу образцов
            CurrentRecord()                              'Выводим информацию по 1 записи
            InitSens()
        Catch ex As Exception
            ' Any failure while opening or reading the first record is reported as an unsupported
            ' database structure, and the application exits.
            strMsg = "Ошибка открытия базы данных!" & vbCrLf & vbCrLf
            strMsg = strMsg & "Возможно, базы данных подобной структуры" & vbCrLf
            strMsg = strMsg & "не поддерживаются текущей версией PetroExplorer." & vbCrLf & vbCrLf
            strMsg = strMsg & "Приложение будет закрыто."
            MessageBox.Show(strMsg, "PetroExplorer", MessageBoxButtons.OK, MessageBoxIcon.Error)
            DbPath = Nothing
            frmMain.tslblInfo.Text = "Ошибка открытия базы данных"
            Application.Exit()
        End Try
    End Sub

    'Загрузка таблиц
    Private Sub LoadSamples()
        ' A static cursor makes RecordCount and AbsolutePosition return real values. Optimistic
        ' locking lets AddNew, Update and Delete work through this same recordset.
        rsSamp = New ADODB.Recordset
        rsSamp.CursorType = ADODB.CursorTypeEnum.adOpenStatic
        rsSamp.LockType = ADODB.LockTypeEnum.adLockOptimistic
        rsSamp.Open(sqlCurSamp, strConnect)
    End Sub
#End Region

#Region "Перемещение по фрэймсету"
    Private Sub CurrentRecord()
        Dim Recordset As New adodb.Recordset
        ' BOF arises after MovePrevious from the first record, or on an empty set. An empty set
        ' gets a blank sample inserted, so the field reads below always have a current record.
        ' Slct takes the check box's present state.
        If rsSamp.BOF Then
            If rsSamp.RecordCount > 0 Then
                rsSamp.MoveFirst()
            Else
                rsSamp.AddNew()
                rsSamp.Fields("SampNo").Value = ""
                rsSamp.Fields("Location").Value = ""
                rsSamp.Fields("Descr1").Value = ""
                rsSamp.Fields("Slct").Value = cbxSelect.Checked
                rsSamp.Update()
            End If
        End If
        ' MoveNext from the last record leaves EOF, so the cursor steps back and the last sample
        ' stays displayed.
        If rsSamp.EOF Then rsSamp.MoveLast()
        n = rsSamp.RecordCount
        ' For example, the third of 12 records shows "Запись:3  из 12".
        txtRecPos.Text = "Запись:" & rsSamp.AbsolutePosition & "  из " & n
        txtSampNo.Text = rsSamp.Fields("SampNo").Value
        txtLoc.Text = rsSamp.Fields("Location").Value
        txtDescr1.Text = rsSamp.Fields("Descr1").Value
        cbxSelect.Checked = rsSamp.Fields("Slct").Value
        ' Composition rows are keyed by the sample's Cod, not by its SampNo text. Every per-type
        ' query below uses this value.
        curSamp = rsSamp.Fields("Cod").Value

        ' Garn
        Recordset.CursorType = ADODB.CursorTypeEnum.adOpenStatic
        ' Each of the seven blocks opens, counts and closes one reused Recordset. The Close is
        ' required before the next Open on the same object. The static cursor is what makes
        ' RecordCount reliable.
        curGarn = "Select * from Composition where SampType=1 and SampNo=" & curSamp
        Recordset.Open(curGarn, strConnect)
        nG = Recordset.RecordCount
        Recordset.Close()
        ' With 3 garnet rows this box shows 3. InitSens then treats garnet as present.
        txtNGarn.Text = nG

        ' Amf
        curAmf = "Select * from Composition where SampType=2 and SampNo=" & curSamp
        Recordset.Open(curAmf, strConnect)
        nAmf = Recordset.RecordCount
        Recordset.Close()
        txtNAmf.Text = nAmf

        ' Pyr
        curPyr = "Select * from Composition where SampType=3 and SampNo=" & curSamp
        Recordset.Open(curPyr, strConnect)
        nPyr = Recordset.RecordCount
        Recordset.Close()
        txtNPyr.Text = nPyr

        ' Fs
        curFs = "Select * from Composition where SampType=4 and SampNo=" & curSamp
        Recordset.Open(curFs, strConnect)
        nFs = Recordset.RecordCount
        Recordset.Close()
        txtNFs.Text = nFs

        ' Mic
        curMic = "Select * from Composition where SampType=5 and SampNo=" & curSamp
        Recordset.Open(curMic, strConnect)
        nMic = Recordset.RecordCount
        Recordset.Close()
        txtNMic.Text = nMic

        ' Rock
        curRock = "Select * from Composition where SampType=6 and SampNo=" & curSamp
        Recordset.Open(curRock, strConnect)
        nRock = Recordset.RecordCount
        Recordset.Close()
        txtNRocks.Text = nRock

        ' Other
        curNoname = "Select * from Composition where SampType=7 and SampNo=" & curSamp
        Recordset.Open(curNoname, strConnect)
        nNoname = Recordset.RecordCount
        Recordset.Close()
        txtNnoname.Text = nNoname
    End Sub

    Private Sub InitSens()
        ' The list is rebuilt from scratch on every move, so sensors from the previous sample
        ' never linger. The placeholder is selected first, so btnSens opens nothing until a real
        ' choice is made.
        cmbTerm.Items.Clear()
        cmbTerm.Items.Add("Доступные сенсоры")
        cmbTerm.SelectedItem = "Доступные сенсоры"
        ' Each thermometer needs rows of both its minerals. For example, nG=2, nAmf=0, nPyr=1
        ' offers only Grt-Pxn. The amphibole barometer needs only nAmf > 0.
        If nG > 0 And nPyr > 0 Then cmbTerm.Items.Add("Grt-Pxn геотермометр")
        If nG > 0 And nAmf > 0 Then cmbTerm.Items.Add("Grt-Hbl геотермометр")
        If nG > 0 And nMic > 0 Then cmbTerm.Items.Add("Grt-Bi геотермометр")
        If nAmf > 0 And nFs > 0 Then cmbTerm.Items.Add("Hbl-Pl геотермометр")
        If nAmf > 0 And nPyr > 0 Then cmbTerm.Items.Add("Pxn-Hbl геотермометр")
        If nAmf > 0 Then cmbTerm.Items.Add("Hbl геобарометр")
    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        ' Moving past either end is corrected inside CurrentRecord. Next on the last record stays
        ' on the last, and Prev on the first stays on the first.
        rsSamp.MoveNext()
        CurrentRecord()
        InitSens()
    End Sub

    Private Sub btnPrev_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrev.Click
        rsSamp.MovePrevious()
        CurrentRecord()
        InitSens()
    End Sub

    Private Sub btnFirst_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFirst.Click
        rsSamp.MoveFirst()
        CurrentRecord()
        InitSens()
    End Sub

    Private Sub btnLast_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLast.Click
        rsSamp.MoveLast()
        CurrentRecord()
        InitSens()
    End Sub
#End Region

#Region "Редактирование базы данных"
    'Рекордсеты
    Private Sub btnAdNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdNew.Click
        ' Every navigation, editing and child-form button is disabled, so the new sample must be
        ' confirmed through btnOk, which re-enables them.
        btnFirst.Enabled = False
        btnLast.Enabled = False
        btnAdNew.Enabled = False
        btnClose.Enabled = False
        btnNext.Enabled = False
        btnPrev.Enabled = False
        btnGarn.Enabled = False
        btnAmf.Enabled = False
        btnPyr.Enabled = False
        btnFs.Enabled = False
        btnMic.Enabled = False
        btnRocks.Enabled = False
        btnNoname.Enabled = False
        btnDel.Enabled = False
        btnSens.Enabled = False
        btnImp.Enabled = False

        ' The blank sample is saved at once so it gets its Cod. It stays current after Update, so
        ' CurrentRecord shows it with all counts at zero.
        rsSamp.AddNew()
        rsSamp.Fields("SampNo").Value = ""
        rsSamp.Fields("Location").Value = ""
        rsSamp.Fields("Descr1").Value = ""
        rsSamp.Fields("Slct").Value = cbxSelect.Checked
        rsSamp.Update()
        CurrentRecord()
        InitSens()
        frmMain.tslblInfo.Text = "Добавление нового образца"
    End Sub

    Private Sub btnDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDel.Click
        Dim sql As String                                'sql-строка
        Dim rsCom As adodb.Recordset                     'Объект класса Recordset
        rsCom = New ADODB.Recordset
        strMsg = "Внимание! При удалении образца" & vbCr
        strMsg = strMsg & "будут удалены все анализы минералов" & vbCr
        strMsg = strMsg & "и пород из этого образца!" & vbCr & vbCr
        strMsg = strMsg & "Удалить этот образец?"
        ' Nothing is deleted unless the user answers Yes.
        If MsgBox(strMsg, MsgBoxStyle.YesNo Or MsgBoxStyle.Question, _
            "Удаление образца") = vbYes Then
            Dim eof As Boolean
            curSamp = rsSamp.Fields("Cod").Value
            'Удаляем анализы пород, минералов и изотопов
            sql = "Select * from Composition where SampNo=" & curSamp
            rsCom.CursorType = ADODB.CursorTypeEnum.adOpenStatic
            rsCom.LockType = ADODB.LockTypeEnum.adLockOptimistic
            eof = False
            frmMain.tslblInfo.Text = "Удаление образца"
            rsCom.Open(sql, strConnect)
            ' The loop deletes the current row and advances until EOF. An empty result ends it on
            ' the first pass.
            Do While eof <> True
                If rsCom.RecordCount > 0 Then
                    rsCom.Delete(ADODB.AffectEnum.adAffectCurrent)
                    rsCom.MoveNext()
                    If rsCom.EOF Then
                        eof = True
                        Exit Do
                    End If
                Else
                    eof = True
                    Exit Do
                End If
            Loop
            rsCom.Close()
            'Теперь удаляем сами образцы
            With rsSamp
                ' The last remaining sample is kept: its analyses are already removed, but the
                ' record itself stays, and the delete button is disabled.
                If .RecordCount = 1 Then
                    btnDel.Enabled = False
                    CurrentRecord()
                    InitSens()
                Else
                    ' After deleting, the cursor moves on. If the deleted row was last, the EOF
                    ' case is handled by CurrentRecord and again below.
                    .Delete(ADODB.AffectEnum.adAffectCurrent)
                    .MoveNext()
                    n = rsSamp.RecordCount
                    txtRecPos.Text = "Запись:" & rsSamp.AbsolutePosition & "  из " & n
                    CurrentRecord()
                    InitSens()
                    If .EOF Then
                        .MoveLast()
                        CurrentRecord()
                        InitSens()
                    End If
                End If
            End With
        End If
    End Sub

    'Обычные кнопки
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        ' The recordset is closed before the form. FormClosed checks its state, so it is not
        ' closed twice.
        rsSamp.Close()
        Me.Close()
        frmMain.tsbtnSampBr.Checked = False
        frmMain.tslblInfo.Text = "Закрытие каталога образцов"
    End Sub

    Private Sub frmBrouser_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' The handler runs after btnClose has already closed the recordset, and on any other
        ' closing. The Nothing and state checks keep a second Close from failing.
        If rsSamp IsNot Nothing AndAlso rsSamp.State <> ADODB.ObjectStateEnum.adStateClosed Then rsSamp.Close()
        frmMain.tsbtnSampBr.Checked = False
        frmMain.tslblInfo.Text = "Закрытие каталога образцов"
    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        ' Whatever is in the boxes is written into the current record. This serves both for
        ' confirming a new sample and for saving edits to an existing one.
        rsSamp.Fields("SampNo").Value = txtSampNo.Text
        rsSamp.Fields("Location").Value = txtLoc.Text
        rsSamp.Fields("Descr1").Value = txtDescr1.Text
        rsSamp.Fields("Slct").Value = cbxSelect.Checked
        rsSamp.Update()
        frmMain.tslblInfo.Text = "Подтверждение ввода данных"
        ' Restores every button that btnAdNew disabled.
        btnFirst.Enabled = True
        btnLast.Enabled = True
        btnAdNew.Enabled = True
        btnClose.Enabled = True
        btnNext.Enabled = True
        btnPrev.Enabled = True
        btnGarn.Enabled = True
        btnAmf.Enabled = True
        btnPyr.Enabled = True
        btnFs.Enabled = True
        btnMic.Enabled = True
        btnRocks.Enabled = True
        btnNoname.Enabled = True
        btnDel.Enabled = True
        btnSens.Enabled = True
        btnImp.Enabled = True
    End Sub
#End Region

#Region "Выборка анализов"
    Private Sub btnGarn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGarn.Click
        ' The current sample's garnet query is put in sqlGarn before the form is created. The form
        ' opens in the browser's own MDI parent: ActiveForm is Nothing under X without a window
        ' manager.
        sqlGarn = curGarn
        basOper = True
        Dim frm As New frmGarnet
        frm.MdiParent = MdiParent
        frmMain.tslblInfo.Text = "Выборка анализов гранатов из текущего образца"
        frm.Show()
    End Sub

    Private Sub btnAmf_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAmf.Click
        ' Same pattern as garnets, with the SampType 2 query for the sample now on screen.
        sqlAmf = curAmf
        basOper = True
        Dim frm As New frmAmf
        frm.MdiParent = MdiParent
        frmMain.tslblInfo.Text = "Выборка анализов амфиболов из текущего образца"
        frm.Show()
    End Sub

    Private Sub btnPyr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPyr.Click
        ' Passes the SampType 3 query, the one whose count gates both pyroxene thermometers.
        sqlPyr = curPyr
        basOper = True
        Dim frm As New frmPyr
        frm.MdiParent = MdiParent
        frmMain.tslblInfo.Text = "Выборка анализов пироксенов из текущего образца"
        frm.Show()
    End Sub

    Private Sub btnFs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFs.Click
        ' Passes the SampType 4 query, which the Hbl-Pl thermometer also uses.
        sqlFs = curFs
        basOper = True
        Dim frm As New frmFs
        frm.MdiParent = MdiParent
        frmMain.tslblInfo.Text = "Выборка анализов полевых шпатов из текущего образца"
        frm.Show()
    End Sub

    Private Sub btnMic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMic.Click
        ' Passes the SampType 5 query, which the Grt-Bi thermometer also uses.
        sqlMic = curMic
        basOper = True
        Dim frm As New frmMic
        frm.MdiParent = MdiParent
        frmMain.tslblInfo.Text = "Выборка анализов слюд из текущего образца"
        frm.Show()
    End Sub

    Private Sub btnNoname_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNoname.Click
        ' Passes the SampType 7 query, the only place it is used.
        sqlNoname = curNoname
        basOper = True
        Dim frm As New frmNoname
        frm.MdiParent = MdiParent
        frmMain.tslblInfo.Text = "Выборка анализов других минералов из текущего образца"
        frm.Show()
    End Sub

    Private Sub btnRocks_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRocks.Click
        ' Passes the SampType 6 query, the only place it is used.
        sqlRock = curRock
        basOper = True
        Dim frm As New frmRock
        frm.MdiParent = MdiParent
        frmMain.tslblInfo.Text = "Выборка анализов пород из текущего образца"
        frm.Show()
    End Sub
#End Region

#Region "Сенсоры"
    Private Sub btnSens_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSens.Click
        ' Each branch compares the selection with the exact text InitSens adds. The placeholder
        ' matches none, so clicking with it selected opens nothing. Each sensor receives the
        ' queries of both minerals it combines.
        If cmbTerm.SelectedItem = "Grt-Pxn геотермометр" Then
            sqlGarn = curGarn
            sqlPyr = curPyr
            Dim frm As New frmGrtPxnTerm
            frm.MdiParent = MdiParent
            frmMain.tslblInfo.Text = "Grt-Pxn геотермометр загружен"
            frm.Show()
        End If
        If cmbTerm.SelectedItem = "Grt-Hbl геотермометр" Then
            sqlGarn = curGarn
            sqlAmf = curAmf
            Dim frm As New frmGrtHblTerm
            frm.MdiParent = MdiParent
            frmMain.tslblInfo.Text = "Grt-Hbl геотермометр загружен"
            frm.Show()
        End If
        If cmbTerm.SelectedItem = "Grt-Bi геотермометр" Then
            sqlGarn = curGarn
            sqlMic = curMic
            Dim frm As New frmGntBiTerm
            frm.MdiParent = MdiParent
            frmMain.tslblInfo.Text = "Grt-Bi геотермометр загружен"
            frm.Show()
        End If
        If cmbTerm.SelectedItem = "Hbl-Pl геотермометр" Then
            sqlAmf = curAmf
            sqlFs = curFs
            Dim frm As New frmHblPlTerm
            frm.MdiParent = MdiParent
            frmMain.tslblInfo.Text = "Hbl-Pl геотермометр загружен"
            frm.Show()
        End If
        If cmbTerm.SelectedItem = "Pxn-Hbl геотермометр" Then
            sqlAmf = curAmf
            sqlPyr = curPyr
            Dim frm As New frmPxnHblTerm
            frm.MdiParent = MdiParent
            frmMain.tslblInfo.Text = "Pxn-Hbl геотермометр загружен"
            frm.Show()
        End If
        ' The barometer needs only the amphibole query.
        If cmbTerm.SelectedItem = "Hbl геобарометр" Then
            sqlAmf = curAmf
            Dim frm As New frmHblBar
            frm.MdiParent = MdiParent
            frmMain.tslblInfo.Text = "Hbl геобарометр загружены"
            frm.Show()
        End If
    End Sub
#End Region

#Region "Импорт"
    Private Sub btnImp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImp.Click
        ' Opens the import form in the same MDI parent. Nothing from the current sample is passed
        ' to it.
        Dim frm As New frmImp
        frm.MdiParent = MdiParent
        frmMain.tslblInfo.Text = "Импорт внешних данных"
        frm.Show()
    End Sub
#End Region

#Region "Поиск"
    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        ' Single quotes are doubled so the typed text stays inside the SQL literal. For example,
        ' ab'c becomes '%ab''c%', which matches anywhere in each of the three columns.
        strSarch = "'%" & txtSearch.Text.Replace("'", "''") & "%'"
        sqlCurSamp = "Select * from Samples WHERE SampNo LIKE " & strSarch & " OR location LIKE " & strSarch & " OR Descr1 LIKE " & strSarch
        ' The old cursor is closed before LoadSamples replaces it with the filtered one.
        rsSamp.Close()
        LoadSamples()                                        'Обновляем таблицу
        If rsSamp.RecordCount > 0 Then
            CurrentRecord()
            ' While a filter is active only btnFilt can clear it, so search is disabled.
            btnSearch.Enabled = False
            btnFilt.Enabled = True
            InitSens()
            frmMain.tslblInfo.Text = "Поиск по заданным параметрам выполнен"
        Else
            ' With no match, the full table is reloaded so the form never sits on an empty
            ' filtered set. On such a set CurrentRecord would insert a blank sample.
            strMsg = "Поиск не дал результатов!"
            MessageBox.Show(strMsg, "PetroExplorer", MessageBoxButtons.OK, MessageBoxIcon.Information)
            txtSearch.Text = ""
            strSarch = ""
            sqlCurSamp = "Select * from Samples"
            rsSamp.Close()
            LoadSamples()                                    'Обновляем таблицу
            CurrentRecord()
            btnSearch.Enabled = True
            btnFilt.Enabled = False
            InitSens()
            frmMain.tslblInfo.Text = "Поиск не дал результатов!"
        End If
    End Sub

    Private Sub btnFilt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFilt.Click
        ' Restores the unfiltered query and reopens the recordset, returning to the first sample
        ' of the whole table.
        txtSearch.Text = ""
        strSarch = ""
        sqlCurSamp = "Select * from Samples"
        rsSamp.Close()
        LoadSamples()                                        'Обновляем таблицу
        CurrentRecord()
        btnSearch.Enabled = True
        btnFilt.Enabled = False
        InitSens()
        frmMain.tslblInfo.Text = "Поисковый фильтр отменен"
    End Sub
#End Region
End Class
