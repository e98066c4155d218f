Imports Mono.Data.Sqlite
Imports PetroExplorer

''' <summary>Menu Выборка: frmSelect lists samples or analyses, and its save button stores the ticks.</summary>
Public Class SelectionTests

    ''' <summary>Rows put straight into the test's database before the program opens it.</summary>
    Private Shared Sub Fill(ByVal file As String, ByVal sql As String)
        ' The SQL runs on the test's database file before the program opens it. The tables must
        ' already exist in that file. The call at 608 passes two statements in one string.
        Using cn As New SqliteConnection("Data Source=" & file), cmd As New SqliteCommand(sql, cn)
            cn.Open()
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>Opens frmSelect from the menu item and returns it.</summary>
    Private Shared Function OpenSelect(ByVal item As MenuItem) As frmSelect
        ' This is the default frmMain instance, the one that OpenMain shows.
        Dim main As frmMain = Global.PetroExplorer.My.MyProject.Forms.frmMain
        item.PerformClick()
        ' DoEvents lets the new MDI child finish loading before it is looked up.
        Application.DoEvents()
        Return main.MdiChildren.OfType(Of frmSelect)().Single()
    End Function

    Private Shared Function Column(ByVal frm As frmSelect, ByVal name As String) As List(Of Object)
        ' The helper returns the values of one column in the grid's row order.
        Return frm.dgvSelect.Rows.Cast(Of DataGridViewRow)().Select(Function(r) r.Cells(name).Value).ToList()
    End Function

    <Fact>
    Public Sub SamplesTickedAndSavedShowInTheBrowser()
        OnUi(Sub()
                 Dim file As String = NewDbFile()
                 ' Three samples are added, and no Slct value is given for any of them.
                 Fill(file, "INSERT INTO Samples (SampNo) VALUES ('П-1'),('П-2'),('П-3')")
                 Dim main As frmMain = OpenMain(file)
                 Dim frm As frmSelect = OpenSelect(main.mnuSelectSample)
                 Assert.Equal("Текущая выборка образцов", frm.Text)
                 Assert.Equal({"П-1", "П-2", "П-3"}, Column(frm, "SampNo").Cast(Of String)())
                 Assert.IsType(Of DataGridViewCheckBoxColumn)(frm.dgvSelect.Columns("Slct"))
                 ' Slct is an editable check-box column, so the ticks below can be set directly.
                 Assert.False(frm.dgvSelect.Columns("Slct").ReadOnly)
                 ' Rows 0 and 2 are ticked and row 1 is left unticked.
                 frm.dgvSelect.Rows(0).Cells("Slct").Value = True
                 frm.dgvSelect.Rows(2).Cells("Slct").Value = True
                 frm.btnUpSelection.PerformClick()
                 Assert.Equal("Изменения в выборке сохранены", main.tslblInfo.Text)
                 frm.btnClose.PerformClick()
                 ' Opened again, the browser reads Slct of each sample into its check box.
                 main.mnuClose.PerformClick()
                 OpenMain(file)
                 Dim br As frmBrouser = main.MdiChildren.OfType(Of frmBrouser)().Single()
                 Dim seen As New List(Of Boolean)
                 ' btnNext steps through the three samples in order, reading each check box first.
                 For i As Integer = 1 To 3
                     seen.Add(br.cbxSelect.Checked)
                     br.btnNext.PerformClick()
                 Next
                 Assert.Equal({True, False, True}, seen)
                 frm = OpenSelect(main.mnuSelectSample)
                 ' View 2 shows only the ticked rows. The filter takes effect on Refresh.
                 frm.optShowView2.Checked = True
                 frm.btnRefresh.PerformClick()
                 Assert.Equal({"П-1", "П-3"}, Column(frm, "SampNo").Cast(Of String)())
                 CloseAll()
             End Sub)
    End Sub

    <Fact>
    Public Sub GarnetsTickedAndSavedAreTheOnlySelected()
        OnUi(Sub()
                 Dim file As String = NewDbFile()
                 ' All four analyses belong to sample Cod 1. The three with SampType 1 are listed
                 ' under the garnet menu; the SampType 2 row does not appear.
                 Fill(file, "INSERT INTO Samples (Cod, SampNo) VALUES (1, 'П-1');" &
                      "INSERT INTO Composition (SampNo, SampType, AnlNo, Descr2) VALUES " &
                      "(1, 1, 'Г-1', 'ядро'), (1, 1, 'Г-2', 'кайма'), (1, 2, 'А-1', ''), (1, 1, 'Г-3', 'включение')")
                 Dim main As frmMain = OpenMain(file)
                 Dim frm As frmSelect = OpenSelect(main.mnuSelectGrt)
                 Assert.Equal({"Г-1", "Г-2", "Г-3"}, Column(frm, "AnlNo").Cast(Of String)())
                 frm.dgvSelect.Rows(0).Cells("Slct").Value = True
                 frm.dgvSelect.Rows(2).Cells("Slct").Value = True
                 frm.btnUpSelection.PerformClick()
                 frm.btnClose.PerformClick()
                 ' The form is reopened, so the ticks below are the ones saved by btnUpSelection.
                 frm = OpenSelect(main.mnuSelectGrt)
                 Assert.Equal({True, False, True}, Column(frm, "Slct").Cast(Of Boolean)())
                 frm.optShowView2.Checked = True
                 frm.btnRefresh.PerformClick()
                 Assert.Equal({"Г-1", "Г-3"}, Column(frm, "AnlNo").Cast(Of String)())
                 Assert.Equal("Показаны только выбранные анализы", main.tslblInfo.Text)
                 ' Switching back to view 1 lists every garnet again, ticked or not.
                 frm.optShowView1.Checked = True
                 frm.btnRefresh.PerformClick()
                 Assert.Equal({"Г-1", "Г-2", "Г-3"}, Column(frm, "AnlNo").Cast(Of String)())
                 CloseAll()
             End Sub)
    End Sub
End Class
