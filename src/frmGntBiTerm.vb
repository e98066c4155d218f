' Shows one record from each of two analysis tables (Grt and Bi) side by side, and computes a
' temperature from their Fe and Mg values and an entered pressure P. Load opens both recordsets.
' Each CurrentRecord routine then copies the current row into the text boxes and looks up the
' row's sample number in Samples. The navigation buttons move a cursor and call the matching
' routine again. btnCalc reads its inputs back from those text boxes, so it works on the rows last
' displayed; the two recordsets stay open until the close button or FormClosed shuts them.
Imports System.Globalization.CultureInfo
Imports ADODB
Public Class frmGntBiTerm

    ' variables for working with database tables
    Private rsGarn As Recordset
    Private rsMic As Recordset
    Private rsSampGrt As Recordset
    Private rsSampMic As Recordset
    Private sqlSampGrt As String
    Private sqlSampMic As String
    ''' <summary>
    ''' Record counts, refreshed on every display so the position label reads "n of total".
    ''' </summary>
    Private nGrt As Integer
    Private nMic As Integer
    ''' <summary>
    ''' Samples.Cod key taken from the current row's SampNo, used to build the lookup query.
    ''' </summary>
    Private sNoGrt As Integer
    Private sNoMic As Integer
    ''' <summary>
    ''' Set in txtP_KeyDown and read in the KeyPress that follows, which relies on KeyDown firing
    ''' before KeyPress for the same key.
    ''' </summary>
    Dim nonNumberEntered As Boolean

    ' setting of new form
    Private Sub frmGntBiTerm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' set table Gnt
        rsGarn = New Recordset
        ' A static cursor is used so that RecordCount and AbsolutePosition return real values for
        ' the position label.
        rsGarn.CursorType = CursorTypeEnum.adOpenStatic
        rsGarn.LockType = LockTypeEnum.adLockOptimistic
        rsGarn.Open(sqlGarn, strConnect)

        ' set table Mic
        rsMic = New Recordset
        rsMic.CursorType = CursorTypeEnum.adOpenStatic
        rsMic.LockType = LockTypeEnum.adLockOptimistic
        rsMic.Open(sqlMic, strConnect)

        lblMist.Text = ""

        AddHandler txtP.KeyDown, AddressOf txtP_KeyDown
        AddHandler txtP.KeyPress, AddressOf txtP_KeyPress

        Call CurrentRecordGrt()
        Call CurrentRecordMic()

        frmMain.tslblInfo.Text = "Grt-Bi геотермометр загружен"

    End Sub

    ' view of current record
    Private Sub CurrentRecordGrt()

        Dim rsSampGrt As Recordset

        ' An empty table leaves the text boxes untouched; btnCalc repeats this emptiness test
        ' before calculating.
        If rsGarn.BOF AndAlso rsGarn.EOF Then Exit Sub
        ' Clamps the cursor after navigation. Moving back from the first row sets BOF, so
        ' MoveFirst returns to row 1 and the buttons stop at the ends instead of failing.
        If rsGarn.BOF Then rsGarn.MoveFirst()
        If rsGarn.EOF Then rsGarn.MoveLast()

        nGrt = rsGarn.RecordCount
        txtRecPosGrt.Text = "Запись:" & rsGarn.AbsolutePosition & "  из " & nGrt

        ' view current Samples.SampNo
        sNoGrt = rsGarn.Fields.Item("SampNo").Value
        rsSampGrt = New Recordset
        rsSampGrt.CursorType = CursorTypeEnum.adOpenStatic
        rsSampGrt.LockType = LockTypeEnum.adLockOptimistic
        sqlSampGrt = "Select * from Samples where Cod="
        sqlSampGrt = sqlSampGrt & sNoGrt
        ' Opens a throwaway recordset for the single Samples row whose Cod equals this row's
        ' SampNo.
        rsSampGrt.Open(sqlSampGrt, strConnect)
        Try
        txtSampNoGrt.Text = rsSampGrt.Fields.Item("SampNo").Value
        Finally
            ' Runs even if reading the field throws, so the lookup recordset never stays open.
            rsSampGrt.Close()
        End Try

        ' view Grt records
        txtAnlNoGrt.Text = rsGarn.Fields.Item("AnlNo").Value
        ' CValue6 and CValue8 are displayed as Fe and Mg, and btnCalc reads them back from these
        ' boxes.
        txtFeGrt.Text = rsGarn.Fields.Item("CValue6").Value
        txtMgGrt.Text = rsGarn.Fields.Item("CValue8").Value

    End Sub

    ' view of current record
    Private Sub CurrentRecordMic()

        Dim rsSampMic As Recordset

        ' Same clamping and lookup as CurrentRecordGrt, but for the Bi table, whose Fe and Mg come
        ' from CValue7 and CValue9.
        If rsMic.BOF AndAlso rsMic.EOF Then Exit Sub
        If rsMic.BOF Then rsMic.MoveFirst()
        If rsMic.EOF Then rsMic.MoveLast()

        nMic = rsMic.RecordCount
        txtRecPosBi.Text = "Запись:" & rsMic.AbsolutePosition & "  из " & nMic

        ' view current Samples.SampNo
        sNoMic = rsMic.Fields.Item("SampNo").Value
        rsSampMic = New Recordset
        rsSampMic.CursorType = CursorTypeEnum.adOpenStatic
        rsSampMic.LockType = LockTypeEnum.adLockOptimistic
        sqlSampMic = "Select * from Samples where Cod="
        sqlSampMic = sqlSampMic & sNoMic
        rsSampMic.Open(sqlSampMic, strConnect)
        Try
        txtSampNoBi.Text = rsSampMic.Fields.Item("SampNo").Value
        Finally
            rsSampMic.Close()
        End Try

        ' view Bi records
        txtAnlNoBi.Text = rsMic.Fields.Item("AnlNo").Value
        txtFeBi.Text = rsMic.Fields.Item("CValue7").Value
        txtMgBi.Text = rsMic.Fields.Item("CValue9").Value

    End Sub

    ' override keydown on text box txtP
    Private Sub txtP_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        nonNumberEntered = False
        ' Flags every key except top-row digits, numpad digits, Backspace, comma and numpad
        ' Decimal. A main-keyboard period is therefore flagged.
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

    End Sub

    ' override keypress for text box
    Private Sub txtP_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)

        Dim tBox As TextBox = sender

        If nonNumberEntered = True Then
            e.Handled = True
        End If

        ' replace decimal sign '.' to ','
        If e.KeyChar = "." Then
            e.Handled = True
            tBox.SelectedText = ","
        End If

    End Sub

    ' previous record
    Private Sub btnPrevGrt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrevGrt.Click
        ' MovePrevious at the first row sets BOF, and CurrentRecordGrt then moves back to the
        ' first row.
        If Not rsGarn.BOF Then rsGarn.MovePrevious()
        Call CurrentRecordGrt()
    End Sub

    ' next record
    Private Sub btnNextGrt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNextGrt.Click
        If Not rsGarn.EOF Then rsGarn.MoveNext()
        Call CurrentRecordGrt()
    End Sub

    ' previous record
    Private Sub btnPrevBi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrevBi.Click
        If Not rsMic.BOF Then rsMic.MovePrevious()
        Call CurrentRecordMic()
    End Sub

    ' next record
    Private Sub btnNextBi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNextBi.Click
        If Not rsMic.EOF Then rsMic.MoveNext()
        Call CurrentRecordMic()
    End Sub

    ' calculation of temperature
    Private Sub btnCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalc.Click

        Dim Tkel, Tkel2 As Single
        Dim FeGrt, FeBi As Single
        Dim MgGrt, MgBi As Single
        Dim Xmfg, Xmf As Single
        Dim P As Single
        Dim CoefK, LogK As Single

        ' AndAlso binds tighter than Or, so this stops when either table is empty.
        If rsGarn.BOF AndAlso rsGarn.EOF Or rsMic.BOF AndAlso rsMic.EOF Then
            lblMist.Text = "Недостаточно данных для расчета!"
            Exit Sub
        End If
        ' define variables
        FeGrt = CSng(txtFeGrt.Text)
        FeBi = CSng(txtFeBi.Text)
        MgGrt = CSng(txtMgGrt.Text)
        MgBi = CSng(txtMgBi.Text)
        If Not Single.TryParse(txtP.Text, P) Then
            lblMist.ForeColor = Color.DarkRed
            lblMist.Text = "Введите давление P"
            Exit Sub
        End If

        ' formulae
        Xmfg = MgGrt / (FeGrt + MgGrt)
        Xmf = MgBi / (FeBi + MgBi)
        CoefK = (Xmf * (1 - Xmfg)) / (1 - Xmf) / Xmfg
        LogK = Math.Log(CoefK)
        ' With P 5 and LogK 1.386, this is 7968 / 8.454 - 273, about 669.6.
        Tkel = CSng((7843 + 25 * P) / (5.699 + 1.987 * LogK) - 273)

        ' check temperature for bad result
        If Tkel > 300 Then
            If Tkel < 1500 Then
                lblMist.ForeColor = Color.DarkGreen
                lblMist.Text = "Ok!"
            Else
                lblMist.ForeColor = Color.DarkRed
                lblMist.Text = "Недостоверно!Рабочий диапазон: 300<T<1500"
            End If
        Else
            lblMist.ForeColor = Color.DarkRed
            lblMist.Text = "Недостоверно!Рабочий диапазон: 300<T<1500"
        End If

        Tkel2 = Tkel

        ' view textbox result
        txtT1.Text = Format(Tkel, "0.00")
        txtTmid.Text = Format(Tkel2, "0.00")

        frmMain.tslblInfo.Text = "Расчет температуры выполнен"

    End Sub

    ' close form, exit from program
    Private Sub btnCls_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCls.Click
        frmMain.tslblInfo.Text = "Выход из расчетного модуля Grt-Bi геотермометра выполнен"
        ' Both recordsets are closed here. FormClosed checks State so that it does not close them
        ' a second time.
        rsGarn.Close()
        rsMic.Close()
        Me.Close()

    End Sub

    Private Sub frmGntBiTerm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Also covers closing the form by any route other than btnCls.
        If rsGarn IsNot Nothing AndAlso rsGarn.State <> ObjectStateEnum.adStateClosed Then rsGarn.Close()
        If rsMic IsNot Nothing AndAlso rsMic.State <> ObjectStateEnum.adStateClosed Then rsMic.Close()
    End Sub

    ' reference information
    Private Sub btnInfo1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInfo1.Click
        ' The reference text is stored in dispInfo before frmInfo is created and shown as a child
        ' of frmMain.
        dispInfo = "Perchuk L.L. Derivation of termodynamically consistent system of geothermometers and geobabarometers for metamorphic and magmatic rocks. In: Progress in metamorphic and magmatic petrology. Ed. L.L. Perchuk. Cambridge University Press. 1990. P. 93-112."
        Dim infoForm As New frmInfo()
        infoForm.MdiParent = frmMain
        infoForm.Show()
    End Sub

End Class
