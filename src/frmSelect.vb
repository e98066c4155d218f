' Shows a grid of samples or of one category of analyses, chosen by DbGuide.slctTrigger, and lets
' the user tick the Slct flag that marks rows as part of the current selection. Load picks the SQL
' fragments for the category. ShowSelect then builds the query for all rows or only flagged rows,
' fills dsSelect over OleDb and formats the grid. Refresh clears dsSelect and reloads it. The save
' button writes every row's Slct back through a separate ADO recordset for each Cod. dsSelect is
' shared by these steps and disposed when the form closes.
Imports System.Data.OleDb
Imports ADODB
Partial Public Class frmSelect

    Private cnSelect As OleDbConnection
    Private cmdGetSelect As OleDbCommand
    Private adSelectInfo As OleDbDataAdapter
    Private rsSelect As Recordset
    ''' <summary>
    ''' strSqlFiltr is the base list query, strFltPrefix is appended to keep only flagged rows, and
    ''' strUpFiltr is completed with a Cod to reach one record for the write-back; all three are set
    ''' once in Load.
    ''' </summary>
    Private strSqlFiltr As String
    Private strFltPrefix As String
    Private strCommonFiltr As String
    Private strUpFiltr As String
    Private strCommonUpFlt As String
    Private valCod As Integer
    Private valSelect As Boolean

    Private Sub frmSelect_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' 0 lists rows of Samples; 1 to 7 list Composition analyses joined to their sample through
        ' Composition.SampNo = Samples.Cod, each limited to one SampType. Any other value sets
        ' none of the query strings.
        Select Case DbGuide.slctTrigger
            Case 0 ' Выбрать образцы
                strSqlFiltr = "Select Cod,SampNo,Location,Descr1,Slct FROM Samples"
                ' The Samples query has no WHERE, so its flag filter begins with WHERE, while the
                ' joined queries already have one and so their filter begins with AND.
                strFltPrefix = " WHERE Slct=true"
                strUpFiltr = "SELECT Slct FROM Samples WHERE Cod="
                Me.Text = "Текущая выборка образцов"

            Case 1 ' Выбрать гранаты
                strSqlFiltr = "SELECT Composition.Cod,Samples.SampNo,AnlNo,Descr2,Composition.Slct FROM Composition, " _
                & " Samples WHERE Composition.SampNo=Samples.Cod AND SampType=1"
                strFltPrefix = " AND Composition.Slct=true"
                strUpFiltr = "SELECT Slct FROM Composition WHERE Cod="
                Me.Text = "Текущая выборка гранатов"

            Case 2 ' Выбрать амфиболы
                strSqlFiltr = "SELECT Composition.Cod,Samples.SampNo,AnlNo,Descr2,Composition.Slct FROM Composition, " _
                & " Samples WHERE Composition.SampNo=Samples.Cod AND SampType=2"
                strFltPrefix = " AND Composition.Slct=true"
                strUpFiltr = "SELECT Slct FROM Composition WHERE Cod="
                Me.Text = "Текущая выборка амфиболов"

            Case 3 ' Выбрать пироксены
                strSqlFiltr = "SELECT Composition.Cod,Samples.SampNo,AnlNo,Descr2,Composition.Slct FROM Composition, " _
                & " Samples WHERE Composition.SampNo=Samples.Cod AND SampType=3"
                strFltPrefix = " AND Composition.Slct=true"
                strUpFiltr = "SELECT Slct FROM Composition WHERE Cod="
                Me.Text = "Текущая выборка пироксенов"

            Case 4 ' Выбрать ПШ
                strSqlFiltr = "SELECT Composition.Cod,Samples.SampNo,AnlNo,Descr2,Composition.Slct FROM Composition, " _
                & " Samples WHERE Composition.SampNo=Samples.Cod AND SampType=4"
                strFltPrefix = " AND Composition.Slct=true"
                strUpFiltr = "SELECT Slct FROM Composition WHERE Cod="
                Me.Text = "Текущая выборка полевых шпатов"

            Case 5 ' Выбрать слюды
                strSqlFiltr = "SELECT Composition.Cod,Samples.SampNo,AnlNo,Descr2,Composition.Slct FROM Composition, " _
                & " Samples WHERE Composition.SampNo=Samples.Cod AND SampType=5"
                strFltPrefix = " AND Composition.Slct=true"
                strUpFiltr = "SELECT Slct FROM Composition WHERE Cod="
                Me.Text = "Текущая выборка слюд"

            ' This case reads SampType 7, while case 7 reads SampType 6.
            Case 6 ' Выбрать произвольные минералы
                strSqlFiltr = "SELECT Composition.Cod,Samples.SampNo,AnlNo,Descr2,Composition.Slct FROM Composition, " _
                & " Samples WHERE Composition.SampNo=Samples.Cod AND SampType=7"
                strFltPrefix = " AND Composition.Slct=true"
                strUpFiltr = "SELECT Slct FROM Composition WHERE Cod="
                Me.Text = "Текущая выборка произвольных минералов"

            Case 7 ' Выбрать породы
                strSqlFiltr = "SELECT Composition.Cod,Samples.SampNo,AnlNo,Descr2,Composition.Slct FROM Composition, " _
                & " Samples WHERE Composition.SampNo=Samples.Cod AND SampType=6"
                strFltPrefix = " AND Composition.Slct=true"
                strUpFiltr = "SELECT Slct FROM Composition WHERE Cod="
                Me.Text = "Текущая выборка пород"
        End Select
        ShowSelect()
    End Sub

    Private Sub ShowSelect()
        ' If neither option is checked, strCommonFiltr keeps whatever query it held before.
        If optShowView1.Checked = True Then
            strCommonFiltr = strSqlFiltr
            frmMain.tslblInfo.Text = "Показаны все анализы"
        ElseIf optShowView2.Checked = True Then
            strCommonFiltr = strSqlFiltr & strFltPrefix
            frmMain.tslblInfo.Text = "Показаны только выбранные анализы"
        End If
        ' A new connection and adapter are created on each call. Fill adds rows into the existing
        ' dsSelect, which is why Refresh clears the dataset before calling this again.
        cnSelect = New OleDbConnection(DbGuide.strConnect)
        adSelectInfo = New OleDbDataAdapter
        cmdGetSelect = New OleDbCommand(strCommonFiltr, cnSelect)
        adSelectInfo.SelectCommand = cmdGetSelect
        cnSelect.Open()
        Try
            adSelectInfo.Fill(dsSelect)
        Finally
            cnSelect.Close()
        End Try
        dgvSelect.DataSource = dsSelect
        ' Binds the grid to the first table Fill created, using its table name from ToString.
        dgvSelect.DataMember = dsSelect.Tables(0).ToString
        ' Each column is adjusted only if present, because the Samples query returns Location and
        ' Descr1 while the analysis queries return AnlNo and Descr2. Slct is the only column left
        ' editable.
        If dgvSelect.Columns.Contains("Cod") Then
            dgvSelect.Columns("Cod").ReadOnly = True
            dgvSelect.Columns("Cod").Width = 40
        End If
        If dgvSelect.Columns.Contains("AnlNo") Then
            dgvSelect.Columns("AnlNo").ReadOnly = True
            dgvSelect.Columns("AnlNo").Width = 80
            dgvSelect.Columns("AnlNo").HeaderText = "Код анализа"
        End If
        If dgvSelect.Columns.Contains("Slct") Then
            dgvSelect.Columns("Slct").ReadOnly = False
            dgvSelect.Columns("Slct").Width = 70
            dgvSelect.Columns("Slct").HeaderText = "Выборка"
        End If
        If dgvSelect.Columns.Contains("SampNo") Then
            dgvSelect.Columns("SampNo").ReadOnly = True
            dgvSelect.Columns("SampNo").Width = 80
            dgvSelect.Columns("SampNo").HeaderText = "Проба №"
        End If
        If dgvSelect.Columns.Contains("Location") Then
            dgvSelect.Columns("Location").ReadOnly = True
            dgvSelect.Columns("Location").Width = 130
            dgvSelect.Columns("Location").HeaderText = "Привязка"
        End If
        If dgvSelect.Columns.Contains("Descr1") Then
            dgvSelect.Columns("Descr1").ReadOnly = True
            dgvSelect.Columns("Descr1").Width = 130
            dgvSelect.Columns("Descr1").HeaderText = "Описание"
        End If
        If dgvSelect.Columns.Contains("Descr2") Then
            dgvSelect.Columns("Descr2").ReadOnly = True
            dgvSelect.Columns("Descr2").Width = 180
            dgvSelect.Columns("Descr2").HeaderText = "Описание"
        End If
    End Sub

    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click
        ' The grid is unbound and the rows cleared so that the next Fill reloads the data instead
        ' of appending to the old rows.
        dgvSelect.DataSource = Nothing
        dgvSelect.DataMember = ""
        dsSelect.Clear()
        ShowSelect()
    End Sub

    Private Sub btnUpSelection_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpSelection.Click
        ' AcceptChanges marks pending row edits as accepted. The loop then writes Slct back for
        ' every row, changed or not.
        dsSelect.AcceptChanges()
        For Each rowSelect As DataRow In dsSelect.Tables(0).Rows
            valCod = CInt(rowSelect("Cod"))
            ' For example, Cod 42 with the Composition prefix gives "SELECT Slct FROM Composition
            ' WHERE Cod=42", which selects that one record.
            strCommonUpFlt = strUpFiltr & valCod
            rsSelect = New Recordset()
            ' A static cursor with optimistic locking makes the recordset opened on the connection
            ' string updatable.
            rsSelect.CursorType = CursorTypeEnum.adOpenStatic
            rsSelect.LockType = LockTypeEnum.adLockOptimistic
            rsSelect.Open(strCommonUpFlt, DbGuide.strConnect)
            Try
                ' Slct goes through its string form, so "True" or "False" converts, while a DBNull
                ' gives an empty string that CBool rejects with an exception; the Finally block
                ' still closes the recordset.
                valSelect = CBool(rowSelect("Slct").ToString)
                rsSelect.Fields("Slct").Value = valSelect
                rsSelect.Update()
            Finally
                ' If the assignment or Update threw, the recordset is still in edit mode, so the
                ' pending change is cancelled before Close.
                If rsSelect.EditMode <> EditModeEnum.adEditNone Then
                    rsSelect.CancelUpdate()
                End If
                rsSelect.Close()
            End Try
        Next
        frmMain.tslblInfo.Text = "Изменения в выборке сохранены"
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        ' Disposes the dataset used by ShowSelect and the save loop before the form closes.
        dsSelect.Dispose()
        frmMain.tslblInfo.Text = "Закрытие окна Выборки"
        Me.Close()
    End Sub
End Class
