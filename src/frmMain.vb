' Runs the main MDI window: it creates, opens, copies and closes .mdb database files, keeps up to
' four recent files in the File menu, and opens child forms for analyses, geothermometers, a
' geobarometer, sample selection and diagrams. Opening always ends in OpenDb, which builds the OLE
' DB connection string from DbPath and shows the menus and toolbar buttons that need a database;
' CloseDb closes every child and hides them again. Child forms get their context only from values
' set just before they are shown, such as the sql query strings, basOper, slctTrigger and
' TypeDgrm. Menu and toolbar items mostly call the same private methods, but the file handlers are
' written out twice, once for the menu and once for the toolbar, and must be changed in pairs.
Imports System.IO
Imports ADODB

Public Class frmMain

    Dim cn As System.Data.SqlClient.SqlConnection

    ''' <summary>
    ''' Row count returned by the last SampType count query; each Calc method compares it with 0 to
    ''' decide whether to open its form.
    ''' </summary>
    Dim nvew As Integer
    ''' <summary>
    ''' SampType code of the current count query, 1 to 7; RockCalc uses 6 and NonameCalc uses 7.
    ''' </summary>
    Dim nst As Integer

    ''' <summary>
    ''' SQL text of the count query, built from nst, e.g. nst = 4 gives "Select * from Composition
    ''' where SampType=4".
    ''' </summary>
    Dim curVew As String

    ''' <summary>
    ''' One recordset shared by every Calc method; each opens it, reads RecordCount and closes it at
    ''' once. ADO raises an error when Open is called on a recordset that is still open, so the
    ''' Close must stay directly after the count is read.
    ''' </summary>
    Dim rsVew As New ADODB.Recordset

    ''' <summary>
    ''' True from the end of OpenDb until CloseDb; the new, open and Save As paths use it or DbPath
    ''' to decide whether to ask before closing. The recent-file handlers test DbPath instead.
    ''' </summary>
    Dim BaseStatus As Boolean

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' AddOldDb reads DbOld1 to DbOld4 for the recent-file menu, so it runs after InitDb. The
        ' three toolbar buttons that need a database stay hidden until OpenDb shows them.
        BaseStatus = False
        InitDb()
        AddOldDb()
        tsbtnSampBr.Visible = False
        tsbtnSensor.Visible = False
        tsbtnMod.Visible = False
        tslblInfo.Text = "Вход в программу выполнен"
    End Sub

    Private Sub mnuNewBD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNewBD.Click
        ' With a database open the user must confirm; Yes saves settings, closes every child form
        ' and reruns the start-up pair InitDb and AddOldDb, while No leaves everything as it was.
        If BaseStatus = True Then
            strMsg = "Текущая база данных будет закрыта" + vbNewLine
            strMsg = strMsg + "Продолжить?"
            If MsgBox(strMsg, MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Открытие базы даных") = MsgBoxResult.Yes Then
                SaveINISettings()
                CloseDb()
                InitDb()
                AddOldDb()
            Else
                Exit Sub
            End If
        End If
        ' The dialog accepts a name that does not exist yet (CheckFileExists False) but only
        ' inside an existing folder.
        sfdBase.Filter = "Базы данных (*.mdb)|*.mdb|All Files (*.*)|*.*"
        sfdBase.FilterIndex = 1
        sfdBase.Title = "Введите имя новой базы данных"
        sfdBase.InitialDirectory = DefPath
        sfdBase.CheckFileExists = False
        sfdBase.CheckPathExists = True
        ' FileName is cleared before showing so that Cancel leaves it empty; the ShowDialog result
        ' is not read, and the empty name is what sends Cancel to the Exit Sub branch.
        sfdBase.FileName = ""
        sfdBase.ShowDialog()
        ' Trim also treats a name made only of blanks as Cancel.
        If Trim(sfdBase.FileName.ToString()) <> "" Then
            DbPathNew = sfdBase.FileName.ToString
            ' The new database is a copy of the template file EmptBd; the third argument True
            ' overwrites a chosen file that already exists.
            File.Copy(EmptBd, DbPathNew, True)
            ' DbName and DbPath must both be set before OpenDb, which builds the connection string
            ' from DbPath and the window title from DbName.
            DbName = Trim(sfdBase.FileName.ToString())
            DbPath = DbPathNew
            OpenDb()
        Else
            Exit Sub
        End If
    End Sub

    Private Sub mnuOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuOpen.Click
        ' Same confirm-and-close step as mnuNewBD_Click.
        If BaseStatus = True Then
            strMsg = "Текущая база данных будет закрыта" + vbNewLine
            strMsg = strMsg + "Продолжить?"
            If MsgBox(strMsg, MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Открытие базы даных") = MsgBoxResult.Yes Then
                SaveINISettings()
                CloseDb()
                InitDb()
                AddOldDb()
            Else
                Exit Sub
            End If
        End If
        ofdBase.Filter = "Базы данных (*.mdb)|*.mdb|All Files (*.*)|*.*"
        ofdBase.FilterIndex = 1
        ofdBase.Title = "Открытие базы данных"
        ofdBase.InitialDirectory = DefPath
        ' CheckFileExists True makes the dialog itself reject names of files that do not exist, so
        ' OpenDb gets a path the dialog has checked.
        ofdBase.CheckFileExists = True
        ofdBase.CheckPathExists = True
        ofdBase.FileName = ""
        ofdBase.ShowDialog()
        If Trim(ofdBase.FileName.ToString()) <> "" Then
            DbName = Trim(ofdBase.FileName.ToString())
            DbPath = ofdBase.FileName.ToString
            OpenDb()
        Else
            ' On Cancel DbPath is cleared; if the confirm step above already closed a database
            ' this also drops its path, so Save As and the recent-file handlers then see nothing
            ' open.
            DbPath = vbNullString
        End If
    End Sub

    Private Sub mnuSaveAs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSaveAs.Click
        ' True for any non-empty path; when DbPath is Nothing, VB compares it as an empty string,
        ' so the test is False.
        If DbPath > "" Then
            sfdBase.Filter = "Базы данных (*.mdb)|*.mdb|All Files (*.*)|*.*"
            sfdBase.FilterIndex = 1
            sfdBase.Title = "Сохранить как..."
            sfdBase.InitialDirectory = DefPath
            sfdBase.CheckFileExists = False
            sfdBase.CheckPathExists = True
            sfdBase.FileName = ""
            sfdBase.ShowDialog()
            If Trim(sfdBase.FileName.ToString()) <> "" Then
                DbPathNew = sfdBase.FileName.ToString
                ' Copies the file at DbPath while it is still the current database, overwriting
                ' the target. Choosing the current file itself as the target makes File.Copy throw
                ' an IOException.
                File.Copy(DbPath, DbPathNew, True)
                strMsg = "Открыть сохраненную базу данных?"
                ' Only on Yes does the program switch to the copy: it closes the current database
                ' and reruns InitDb and AddOldDb before DbName and DbPath change, then calls
                ' OpenDb. On No the original stays open and the copy only exists on disk.
                If MsgBox(strMsg, MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Открытие базы даных") = MsgBoxResult.Yes Then
                    SaveINISettings()
                    CloseDb()
                    InitDb()
                    AddOldDb()
                    DbName = Trim(sfdBase.FileName.ToString())
                    DbPath = DbPathNew
                    OpenDb()
                Else
                    Exit Sub
                End If
            Else
                Exit Sub
            End If
        Else
            ' Reached when DbPath is empty; BaseStatus is set to False to match.
            MessageBox.Show("Нет загруженной базы данных!", "PetroExplorer", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            BaseStatus = False
        End If
    End Sub

    Private Sub mnuExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuExit.Click
        tslblInfo.Text = "Выход из PetroExplorer"
        ' Settings are saved before Me.Close so they are written even when closing this form ends
        ' the program.
        SaveINISettings()
        Me.Close()
    End Sub

    Private Sub mnuDefPath_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDefPath.Click
        ' Any result other than OK, such as Cancel, leaves DefPath and the saved settings
        ' unchanged.
        If fbdDefPath.ShowDialog() <> DialogResult.OK Then Exit Sub
        DefPath = fbdDefPath.SelectedPath.ToString
        ' DefPath is the InitialDirectory of every file dialog here, so the new folder applies
        ' from the next dialog on; settings are saved at once rather than on exit.
        SaveINISettings()
        tslblInfo.Text = "Изменение установок программы"
    End Sub

    Private Sub mnuClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuClose.Click
        ' SaveINISettings runs while DbPath still holds the database being closed; CloseDb itself
        ' does not change DbPath.
        SaveINISettings()
        CloseDb()
    End Sub

    Private Sub mnuOldDb1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuOldDb1.Click
        ' Tests DbPath rather than BaseStatus, and unlike the new and open handlers does not rerun
        ' InitDb and AddOldDb after closing.
        If DbPath > "" Then
            strMsg = "Текущая база данных будет закрыта" + vbNewLine
            strMsg = strMsg + "Продолжить?"
            If MsgBox(strMsg, MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Открытие базы даных") = MsgBoxResult.Yes Then
                SaveINISettings()
                CloseDb()
            Else
                Exit Sub
            End If
        End If
        ' DbPath takes the recent path before the existence check; a missing file clears both
        ' DbPath and slot DbOld1 and saves the settings with the slot empty.
        DbPath = DbOld1
        If Not File.Exists(DbPath) Then
            MessageBox.Show("Файл базы данных не найден!", "PetroExplorer", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            DbPath = vbNullString
            DbOld1 = vbNullString
            SaveINISettings()
        Else
            ' The full path doubles as DbName, just as for a file chosen in the open dialog, so
            ' the title shows the path.
            DbName = DbPath
            OpenDb()
        End If
    End Sub

    ''' <summary>
    ''' Same steps as mnuOldDb1_Click, for slot DbOld2.
    ''' </summary>
    Private Sub mnuOldDb2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuOldDb2.Click
        If DbPath > "" Then
            strMsg = "Текущая база данных будет закрыта" + vbNewLine
            strMsg = strMsg + "Продолжить?"
            If MsgBox(strMsg, MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Открытие базы даных") = MsgBoxResult.Yes Then
                SaveINISettings()
                CloseDb()
            Else
                Exit Sub
            End If
        End If
        DbPath = DbOld2
        If Not File.Exists(DbPath) Then
            MessageBox.Show("Файл базы данных не найден!", "PetroExplorer", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            DbPath = vbNullString
            DbOld2 = vbNullString
            SaveINISettings()
        Else
            DbName = DbPath
            OpenDb()
        End If
    End Sub

    ''' <summary>
    ''' Same steps as mnuOldDb1_Click, for slot DbOld3.
    ''' </summary>
    Private Sub mnuOldDb3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuOldDb3.Click
        If DbPath > "" Then
            strMsg = "Текущая база данных будет закрыта" + vbNewLine
            strMsg = strMsg + "Продолжить?"
            If MsgBox(strMsg, MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Открытие базы даных") = MsgBoxResult.Yes Then
                SaveINISettings()
                CloseDb()
            Else
                Exit Sub
            End If
        End If
        DbPath = DbOld3
        If Not File.Exists(DbPath) Then
            MessageBox.Show("Файл базы данных не найден!", "PetroExplorer", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            DbPath = vbNullString
            DbOld3 = vbNullString
            SaveINISettings()
        Else
            DbName = DbPath
            OpenDb()
        End If
    End Sub

    ''' <summary>
    ''' Same steps as mnuOldDb1_Click, for slot DbOld4.
    ''' </summary>
    Private Sub mnuOldDb4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuOldDb4.Click
        If DbPath > "" Then
            strMsg = "Текущая база данных будет закрыта" + vbNewLine
            strMsg = strMsg + "Продолжить?"
            If MsgBox(strMsg, MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Открытие базы даных") = MsgBoxResult.Yes Then
                SaveINISettings()
                CloseDb()
            Else
                Exit Sub
            End If
        End If
        DbPath = DbOld4
        If Not File.Exists(DbPath) Then
            MessageBox.Show("Файл базы данных не найден!", "PetroExplorer", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            DbPath = vbNullString
            DbOld4 = vbNullString
            SaveINISettings()
        Else
            DbName = DbPath
            OpenDb()
        End If
    End Sub

    Private Sub mnuDelOpt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDelOpt.Click
        ' Deletes this program's section from the registry store used by GetSetting and
        ' SaveSetting. Both names must match those used when the settings were written. Only
        ' DefPath is reset in memory. Before the first save, or after a reset, there is no section to
        ' delete.
        If GetAllSettings("CysaNix Aplications", Application.ProductName) IsNot Nothing Then
            DeleteSetting("CysaNix Aplications", Application.ProductName)
        End If
        DefPath = Application.StartupPath
        tslblInfo.Text = "Установки программы определены по умолчанию"
    End Sub

    ''' <summary>
    ''' The analysis menu items and the tsMod toolbar items call the same methods, so each row-count
    ''' check lives in one place.
    ''' </summary>
    Private Sub mnuGarnet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuGarnet.Click
        GrtCalc()
    End Sub

    Private Sub mnuAmf_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAmf.Click
        AmfCalc()
    End Sub

    Private Sub mnuPyr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPyr.Click
        PxnCalc()
    End Sub

    Private Sub mnuFs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFs.Click
        FsCalc()
    End Sub

    Private Sub mnuMic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuMic.Click
        MicCalc()
    End Sub

    Private Sub mnuRock_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuRock.Click
        RockCalc()
    End Sub
    Private Sub mnuNoname_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNoname.Click
        NonameCalc()
    End Sub

    Private Sub mnuGrtHblTerm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuGrtHblTerm.Click
        GrtHblTerm()
    End Sub

    Private Sub mnuGrtCpxTerm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuGrtCpxTerm.Click
        GrtCpxTerm()
    End Sub

    Private Sub mnuGrtBiTerm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuGrtBiTerm.Click
        GrtBiTerm()
    End Sub

    Private Sub mnuHblPxnTerm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuHblPxnTerm.Click
        HblPxnTerm()
    End Sub

    Private Sub mnuHblPlTerm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuHblPlTerm.Click
        HblPlTerm()
    End Sub

    Private Sub mnuHblBar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuHblBar.Click
        HblBar()
    End Sub

    Private Sub mnuSelectSample_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSelectSample.Click
        SelectSample()
    End Sub

    Private Sub mnuSelectGrt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSelectGrt.Click
        SelectGrt()
    End Sub

    Private Sub mnuSelectAmf_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSelectAmf.Click
        SelectAmf()
    End Sub

    Private Sub mnuSelectPxn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSelectPxn.Click
        SelectPxn()
    End Sub

    Private Sub mnuSelectFs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSelectFs.Click
        SelectFs()
    End Sub

    Private Sub mnuSelectMic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSelectMic.Click
        SelectMic()
    End Sub

    Private Sub mnuSelectNoname_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSelectNoname.Click
        SelectNoname()
    End Sub


    Private Sub mnuSelectRock_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSelectRock.Click
        SelectRock()
    End Sub

    Private Sub mnuWinTileH_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWinTileH.Click
        Me.LayoutMdi(MdiLayout.TileHorizontal)
    End Sub

    Private Sub mnuWinTileV_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWinTileV.Click
        Me.LayoutMdi(MdiLayout.TileVertical)
    End Sub

    Private Sub mnuWinTileC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWinTileC.Click
        Me.LayoutMdi(MdiLayout.Cascade)
    End Sub


    Private Sub mnuHlp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuHlp.Click
        ' Help.ShowHelp opens the help file at HlpPath with lblHlp as its parent control.
        Help.ShowHelp(lblHlp, HlpPath)
    End Sub
    Private Sub mnuAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAbout.Click
        ' The About box is an MDI child, so UnloadAllForms in CloseDb also closes it.
        Dim objFrm As New AboutBoxPE()
        objFrm.MdiParent = Me
        objFrm.Show()
        tslblInfo.Text = "Информация о PetroExplorer"
    End Sub

    ''' <summary>
    ''' Fills the recent-file items in slot order and stops at the first empty slot, so only a
    ''' leading run of filled slots is shown: with DbOld1 and DbOld3 set but DbOld2 empty, only item
    ''' 1 appears. It only sets Visible to True, so items shown earlier stay visible if a slot
    ''' becomes empty later.
    ''' </summary>
    Private Sub AddOldDb()
        If DbOld1 <> "" Then
            ' The & before the digit makes it the item's access key.
            mnuOldDb1.Text = "&1 " & DbOld1
            mnuBarMRU.Visible = True
            mnuOldDb1.Visible = True
        Else : Exit Sub
        End If
        If DbOld2 <> "" Then
            mnuOldDb2.Text = "&2 " & DbOld2
            mnuOldDb2.Visible = True
        Else : Exit Sub
        End If
        If DbOld3 <> "" Then
            mnuOldDb3.Text = "&3 " & DbOld3
            mnuOldDb3.Visible = True
        Else : Exit Sub
        End If
        If DbOld4 <> "" Then
            mnuOldDb4.Text = "&4 " & DbOld4
            mnuOldDb4.Visible = True
        End If
    End Sub
    ''' <summary>
    ''' Walks from the last child to the first. MdiChildren returns a new array on each read and a
    ''' closed child drops out of it, so counting down keeps every index still to visit in range;
    ''' with three children it closes index 2, then 1, then 0.
    ''' </summary>
    Private Sub UnloadAllForms()
        Dim i As Integer
        For i = Me.MdiChildren.Length - 1 To 0 Step -1
            Me.MdiChildren(i).Close()
        Next
    End Sub

#Region "Проверка наличия выборки"

    ''' <summary>
    ''' Expects DbPath and DbName to be set. strConnect is only a string for the Jet OLE DB provider
    ''' and no connection is opened here; the Calc methods pass it to rsVew.Open, so a bad path
    ''' first fails in a later query. BaseStatus becomes True last, after settings are saved with
    ''' the new DbPath.
    ''' </summary>
    Private Sub OpenDb()
        strConnect = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & DbPath
        Me.Text = "PetroExplorer - " & DbName
        Dim objFrm As New frmBrouser
        objFrm.MdiParent = Me
        objFrm.Show()
        tsbtnSampBr.Visible = True
        tsbtnSensor.Visible = True
        tsbtnMod.Visible = True
        SaveINISettings()
        mnuCalc.Visible = True
        mnuSens.Visible = True
        mnuSelect.Visible = True
        mnuDgrm.Visible = True
        mnuWin.Visible = True
        tslblInfo.Text = "База данных " & DbName & " загружена"
        BaseStatus = True
    End Sub
    ''' <summary>
    ''' Closes every MDI child and hides the menus and buttons that OpenDb showed. DbPath, DbName
    ''' and strConnect keep their values, so callers that switch databases set them again before
    ''' OpenDb.
    ''' </summary>
    Private Sub CloseDb()
        UnloadAllForms()
        mnuCalc.Visible = False
        mnuSens.Visible = False
        mnuSelect.Visible = False
        mnuDgrm.Visible = False
        mnuWin.Visible = False
        tsbtnSampBr.Visible = False
        tsbtnSensor.Visible = False
        tsbtnMod.Visible = False
        Me.Text = "PetroExplorer"
        tslblInfo.Text = "Нет загруженной Базы данных"
        BaseStatus = False
    End Sub

#Region "Расчеты"
    ''' <summary>
    ''' Counts rows with SampType 1 before opening the garnet form and shows a message instead when
    ''' there are none.
    ''' </summary>
    Private Sub GrtCalc()
        nst = 1
        ' The static cursor matters: with the default forward-only cursor ADO reports RecordCount
        ' as -1, which is not 0, so the form would open even for an empty table.
        rsVew.CursorType = ADODB.CursorTypeEnum.adOpenStatic
        curVew = "Select * from Composition where SampType=" & nst
        rsVew.Open(curVew, strConnect)
        nvew = rsVew.RecordCount
        rsVew.Close()
        If nvew = 0 Then
            MessageBox.Show("Анализы отсутствуют!", "PetroExplorer", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            ' The query handed to the form spells out 1 rather than using nst, so the two must be
            ' kept equal by hand.
            sqlGarn = "Select * from Composition Where SampType=1"
            ' sqlGarn and basOper are set before the form is constructed, so the form sees them
            ' from its constructor and Load on.
            basOper = False
            Dim objFrm As New frmGarnet
            objFrm.MdiParent = Me
            objFrm.Show()
            tslblInfo.Text = "Просмотр анализов гранатов"
        End If
    End Sub
    ''' <summary>
    ''' Same count-then-open steps as GrtCalc, for SampType 2 and frmAmf.
    ''' </summary>
    Private Sub AmfCalc()
        nst = 2
        rsVew.CursorType = ADODB.CursorTypeEnum.adOpenStatic
        curVew = "Select * from Composition where SampType=" & nst
        rsVew.Open(curVew, strConnect)
        nvew = rsVew.RecordCount
        rsVew.Close()
        If nvew = 0 Then
            MessageBox.Show("Анализы отсутствуют!", "PetroExplorer", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            sqlAmf = "Select * from Composition Where SampType=2"
            basOper = False
            Dim objFrm As New frmAmf
            objFrm.MdiParent = Me
            objFrm.Show()
            tslblInfo.Text = "Просмотр анализов амфиболов"
        End If
    End Sub

    ''' <summary>
    ''' Same steps as GrtCalc, for SampType 3 and frmPyr.
    ''' </summary>
    Private Sub PxnCalc()
        nst = 3
        rsVew.CursorType = ADODB.CursorTypeEnum.adOpenStatic
        curVew = "Select * from Composition where SampType=" & nst
        rsVew.Open(curVew, strConnect)
        nvew = rsVew.RecordCount
        rsVew.Close()
        If nvew = 0 Then
            MessageBox.Show("Анализы отсутствуют!", "PetroExplorer", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            sqlPyr = "Select * from Composition Where SampType=3"
            basOper = False
            Dim objFrm As New frmPyr
            objFrm.MdiParent = Me
            objFrm.Show()
            tslblInfo.Text = "Просмотр анализов пироксенов"
        End If
    End Sub
    ''' <summary>
    ''' Same steps as GrtCalc, for SampType 4 and frmFs.
    ''' </summary>
    Private Sub FsCalc()
        nst = 4
        rsVew.CursorType = ADODB.CursorTypeEnum.adOpenStatic
        curVew = "Select * from Composition where SampType=" & nst
        rsVew.Open(curVew, strConnect)
        nvew = rsVew.RecordCount
        rsVew.Close()
        If nvew = 0 Then
            MessageBox.Show("Анализы отсутствуют!", "PetroExplorer", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            sqlFs = "Select * from Composition Where SampType=4"
            basOper = False
            Dim objFrm As New frmFs
            objFrm.MdiParent = Me
            objFrm.Show()
            tslblInfo.Text = "Просмотр анализов полевых шпатов"
        End If
    End Sub
    ''' <summary>
    ''' Same steps as GrtCalc, for SampType 5 and frmMic.
    ''' </summary>
    Private Sub MicCalc()
        nst = 5
        rsVew.CursorType = ADODB.CursorTypeEnum.adOpenStatic
        curVew = "Select * from Composition where SampType=" & nst
        rsVew.Open(curVew, strConnect)
        nvew = rsVew.RecordCount
        rsVew.Close()
        If nvew = 0 Then
            MessageBox.Show("Анализы отсутствуют!", "PetroExplorer", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            sqlMic = "Select * from Composition Where SampType=5"
            basOper = False
            Dim objFrm As New frmMic
            objFrm.MdiParent = Me
            objFrm.Show()
            tslblInfo.Text = "Просмотр анализов слюд"
        End If
    End Sub
    ''' <summary>
    ''' SampType 7 here while RockCalc uses 6; the Select methods number these two the other way
    ''' round in slctTrigger.
    ''' </summary>
    Private Sub NonameCalc()
        nst = 7
        rsVew.CursorType = ADODB.CursorTypeEnum.adOpenStatic
        curVew = "Select * from Composition where SampType=" & nst
        rsVew.Open(curVew, strConnect)
        nvew = rsVew.RecordCount
        rsVew.Close()
        If nvew = 0 Then
            MessageBox.Show("Анализы отсутствуют!", "PetroExplorer", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            sqlNoname = "Select * from Composition Where SampType=7"
            basOper = False
            Dim objFrm As New frmNoname
            objFrm.MdiParent = Me
            objFrm.Show()
            tslblInfo.Text = "Просмотр анализов других минералов"
        End If
    End Sub
    ''' <summary>
    ''' Same steps as GrtCalc, for SampType 6 and frmRock.
    ''' </summary>
    Private Sub RockCalc()
        nst = 6
        rsVew.CursorType = ADODB.CursorTypeEnum.adOpenStatic
        curVew = "Select * from Composition where SampType=" & nst
        rsVew.Open(curVew, strConnect)
        nvew = rsVew.RecordCount
        rsVew.Close()
        If nvew = 0 Then
            MessageBox.Show("Анализы отсутствуют!", "PetroExplorer", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            sqlRock = "Select * from Composition Where SampType=6"
            basOper = False
            Dim objFrm As New frmRock
            objFrm.MdiParent = Me
            objFrm.Show()
            tslblInfo.Text = "Просмотр анализов пород"
        End If
    End Sub
#End Region

#Region "Геотермометры"
    ''' <summary>
    ''' Unlike the Calc methods, the thermometer and barometer methods open their form without
    ''' counting rows. Each sets the query string of every group its form pairs, here sqlAmf for
    ''' SampType 2 and sqlGarn for SampType 1, then clears basOper; the status text says the form
    ''' opens in view mode.
    ''' </summary>
    Private Sub GrtHblTerm()
        sqlAmf = "Select * from Composition Where SampType=2"
        sqlGarn = "Select * from Composition Where SampType=1"
        basOper = False
        Dim objFrm As New frmGrtHblTerm
        objFrm.MdiParent = Me
        objFrm.Show()
        tslblInfo.Text = "Grt-Hbl геотермометр загружен в режиме просмотра"
    End Sub
    ''' <summary>
    ''' Pairs sqlPyr (SampType 3) with sqlGarn (SampType 1) for frmGrtPxnTerm.
    ''' </summary>
    Private Sub GrtCpxTerm()
        sqlPyr = "Select * from Composition Where SampType=3"
        sqlGarn = "Select * from Composition Where SampType=1"
        basOper = False
        Dim objFrm As New frmGrtPxnTerm
        objFrm.MdiParent = Me
        objFrm.Show()
        tslblInfo.Text = "Grt-Cpx геотермометр загружен в режиме просмотра"
    End Sub
    ''' <summary>
    ''' Pairs sqlMic (SampType 5) with sqlGarn (SampType 1) for frmGntBiTerm.
    ''' </summary>
    Private Sub GrtBiTerm()
        sqlMic = "Select * from Composition Where SampType=5"
        sqlGarn = "Select * from Composition Where SampType=1"
        basOper = False
        Dim objFrm As New frmGntBiTerm
        objFrm.MdiParent = Me
        objFrm.Show()
        tslblInfo.Text = "Grt-Bi геотермометр загружен в режиме просмотра"
    End Sub
    ''' <summary>
    ''' Pairs sqlAmf (SampType 2) with sqlPyr (SampType 3) for frmPxnHblTerm.
    ''' </summary>
    Private Sub HblPxnTerm()
        sqlAmf = "Select * from Composition Where SampType=2"
        sqlPyr = "Select * from Composition Where SampType=3"
        basOper = False
        Dim objFrm As New frmPxnHblTerm
        objFrm.MdiParent = Me
        objFrm.Show()
        tslblInfo.Text = "Hbl-Cpx геотермометр загружен в режиме просмотра"
    End Sub
    ''' <summary>
    ''' Pairs sqlAmf (SampType 2) with sqlFs (SampType 4) for frmHblPlTerm.
    ''' </summary>
    Private Sub HblPlTerm()
        sqlAmf = "Select * from Composition Where SampType=2"
        sqlFs = "Select * from Composition Where SampType=4"
        basOper = False
        Dim objFrm As New frmHblPlTerm
        objFrm.MdiParent = Me
        objFrm.Show()
        tslblInfo.Text = "Hbl-Pl геотермометр загружен в режиме просмотра"
    End Sub
#End Region
#Region "Геобарометры"
    ''' <summary>
    ''' Only sqlAmf (SampType 2) is set before frmHblBar opens.
    ''' </summary>
    Private Sub HblBar()
        sqlAmf = "Select * from Composition Where SampType=2"
        basOper = False
        Dim objFrm As New frmHblBar
        objFrm.MdiParent = Me
        objFrm.Show()
        tslblInfo.Text = "Hbl геобарометр загружен в режиме просмотра"
    End Sub
#End Region
#Region "Выборка"
    ''' <summary>
    ''' All eight selection commands open frmSelect and differ only in slctTrigger, from 0 for
    ''' samples to 7 for rocks. Garnet to mica match their SampType codes 1 to 5, but Noname is 6
    ''' and Rock is 7 here, the reverse of SampType.
    ''' </summary>
    Private Sub SelectSample()
        Dim objFrm As New frmSelect
        ' slctTrigger is set after frmSelect is constructed but before Show, so it is current by
        ' the form's Load event but not in its constructor.
        slctTrigger = 0
        objFrm.MdiParent = Me
        objFrm.Show()
        tslblInfo.Text = "Редактирование выборки по образцам"
    End Sub
    Private Sub SelectGrt()
        Dim objFrm As New frmSelect
        slctTrigger = 1
        objFrm.MdiParent = Me
        objFrm.Show()
        tslblInfo.Text = "Редактирование выборки по гранатам"
    End Sub
    Private Sub SelectAmf()
        Dim objFrm As New frmSelect
        slctTrigger = 2
        objFrm.MdiParent = Me
        objFrm.Show()
        tslblInfo.Text = "Редактирование выборки по амфиболам"
    End Sub
    Private Sub SelectPxn()
        Dim objFrm As New frmSelect
        slctTrigger = 3
        objFrm.MdiParent = Me
        objFrm.Show()
        tslblInfo.Text = "Редактирование выборки по пироксенам"
    End Sub
    Private Sub SelectFs()
        Dim objFrm As New frmSelect
        slctTrigger = 4
        objFrm.MdiParent = Me
        objFrm.Show()
        tslblInfo.Text = "Редактирование выборки по полевым шпатам"
    End Sub
    Private Sub SelectMic()
        Dim objFrm As New frmSelect
        slctTrigger = 5
        objFrm.MdiParent = Me
        objFrm.Show()
        tslblInfo.Text = "Редактирование выборки по слюдам"
    End Sub
    ''' <summary>
    ''' slctTrigger 6, against SampType 7 in NonameCalc.
    ''' </summary>
    Private Sub SelectNoname()
        Dim objFrm As New frmSelect
        slctTrigger = 6
        objFrm.MdiParent = Me
        objFrm.Show()
        tslblInfo.Text = "Редактирование выборки по произвольным минералам"
    End Sub
    ''' <summary>
    ''' slctTrigger 7, against SampType 6 in RockCalc.
    ''' </summary>
    Private Sub SelectRock()
        Dim objFrm As New frmSelect
        slctTrigger = 7
        objFrm.MdiParent = Me
        objFrm.Show()
        tslblInfo.Text = "Редактирование выборки по породам"
    End Sub

    ''' <summary>
    ''' Toolbar copy of mnuNewBD_Click; keep the two in step.
    ''' </summary>
    Private Sub tsbtnNewDb_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnNewDb.Click
        If BaseStatus = True Then
            strMsg = "Текущая база данных будет закрыта" + vbNewLine
            strMsg = strMsg + "Продолжить?"
            If MsgBox(strMsg, MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Открытие базы даных") = MsgBoxResult.Yes Then
                SaveINISettings()
                CloseDb()
                InitDb()
                AddOldDb()
            Else
                Exit Sub
            End If
        End If
        sfdBase.Filter = "Базы данных (*.mdb)|*.mdb|All Files (*.*)|*.*"
        sfdBase.FilterIndex = 1
        sfdBase.Title = "Введите имя новой базы данных"
        sfdBase.InitialDirectory = DefPath
        sfdBase.CheckFileExists = False
        sfdBase.CheckPathExists = True
        sfdBase.FileName = ""
        sfdBase.ShowDialog()
        If Trim(sfdBase.FileName.ToString()) <> "" Then
            DbPathNew = sfdBase.FileName.ToString
            File.Copy(EmptBd, DbPathNew, True)
            DbName = Trim(sfdBase.FileName.ToString())
            DbPath = DbPathNew
            OpenDb()
        Else
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Toolbar copy of mnuOpen_Click; keep the two in step.
    ''' </summary>
    Private Sub tsbtnOpenDb_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnOpenDb.Click
        If BaseStatus = True Then
            strMsg = "Текущая база данных будет закрыта" + vbNewLine
            strMsg = strMsg + "Продолжить?"
            If MsgBox(strMsg, MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Открытие базы даных") = MsgBoxResult.Yes Then
                SaveINISettings()
                CloseDb()
                InitDb()
                AddOldDb()
            Else
                Exit Sub
            End If
        End If
        ofdBase.Filter = "Базы данных (*.mdb)|*.mdb|All Files (*.*)|*.*"
        ofdBase.FilterIndex = 1
        ofdBase.Title = "Открытие базы данных"
        ofdBase.InitialDirectory = DefPath
        ofdBase.CheckFileExists = True
        ofdBase.CheckPathExists = True
        ofdBase.FileName = ""
        ofdBase.ShowDialog()
        If Trim(ofdBase.FileName.ToString()) <> "" Then
            DbName = Trim(ofdBase.FileName.ToString())
            DbPath = ofdBase.FileName.ToString
            OpenDb()
        Else
            DbPath = vbNullString
        End If
    End Sub

    ''' <summary>
    ''' Toolbar copy of mnuSaveAs_Click; keep the two in step.
    ''' </summary>
    Private Sub tsbtnSaveBd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnSaveBd.Click
        If DbPath > "" Then
            sfdBase.Filter = "Базы данных (*.mdb)|*.mdb|All Files (*.*)|*.*"
            sfdBase.FilterIndex = 1
            sfdBase.Title = "Сохранить как..."
            sfdBase.InitialDirectory = DefPath
            sfdBase.CheckFileExists = False
            sfdBase.CheckPathExists = True
            sfdBase.FileName = ""
            sfdBase.ShowDialog()
            If Trim(sfdBase.FileName.ToString()) <> "" Then
                DbPathNew = sfdBase.FileName.ToString
                File.Copy(DbPath, DbPathNew, True)
                strMsg = "Открыть сохраненную базу данных?"
                If MsgBox(strMsg, MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Открытие базы даных") = MsgBoxResult.Yes Then
                    SaveINISettings()
                    CloseDb()
                    InitDb()
                    AddOldDb()
                    DbName = Trim(sfdBase.FileName.ToString())
                    DbPath = DbPathNew
                    OpenDb()
                Else
                    Exit Sub
                End If
            Else
                Exit Sub
            End If
        Else
            MessageBox.Show("Нет загруженной базы данных!", "PetroExplorer", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            BaseStatus = False
        End If
    End Sub

    ''' <summary>
    ''' Same steps as mnuClose_Click.
    ''' </summary>
    Private Sub tsbtnCloseBd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnCloseBd.Click
        SaveINISettings()
        CloseDb()
    End Sub

    ''' <summary>
    ''' Same steps as mnuExit_Click.
    ''' </summary>
    Private Sub tsbtnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnExit.Click
        tslblInfo.Text = "Выход из PetroExplorer"
        SaveINISettings()
        Me.Close()
    End Sub

    Private Sub tsbtnSampBr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnSampBr.Click
        ' A checked button opens nothing; otherwise each click creates another catalogue form
        ' alongside the one OpenDb opened.
        If tsbtnSampBr.Checked = True Then
            Exit Sub
        Else
            Dim objFrm As New frmBrouser
            objFrm.MdiParent = Me
            objFrm.Show()
            tslblInfo.Text = "Каталог образцов загружен"
        End If
    End Sub

    ''' <summary>
    ''' The tsMod and geothermometer toolbar items call the same methods as the matching menu items.
    ''' </summary>
    Private Sub tsModGrt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsModGrt.Click
        GrtCalc()
    End Sub

    Private Sub tsModAmf_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsModAmf.Click
        AmfCalc()
    End Sub

    Private Sub tsModPxn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsModPxn.Click
        PxnCalc()
    End Sub

    Private Sub tsModFs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsModFs.Click
        FsCalc()
    End Sub

    Private Sub tsModMic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsModMic.Click
        MicCalc()
    End Sub

    Private Sub tsModNoname_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsModNoname.Click
        NonameCalc()
    End Sub

    Private Sub tsModRock_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsModRock.Click
        RockCalc()
    End Sub

    Private Sub tsGrtHblTerm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsGrtHblTerm.Click
        GrtHblTerm()
    End Sub

    Private Sub tsGrtCpxTerm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsGrtCpxTerm.Click
        GrtCpxTerm()
    End Sub

    Private Sub tsGrtBiTerm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsGrtBiTerm.Click
        GrtBiTerm()
    End Sub

    Private Sub tsHblCpxTerm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsHblCpxTerm.Click
        HblPxnTerm()
    End Sub

    Private Sub tsHblPlTerm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsHblPlTerm.Click
        HblPlTerm()
    End Sub

    Private Sub tsHblBar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsHblBar.Click
        HblBar()
    End Sub

    ''' <summary>
    ''' All diagram commands open frmDgrmEdit and pass the group through TypeDgrm, set before Show.
    ''' The codes follow SampType: 1 garnet, 2 amphibole, 3 pyroxene, 4 feldspar, 5 mica, 6 rock.
    ''' </summary>
    Private Sub mnuDgrmGrt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDgrmGrt.Click
        Dim objFrm As New frmDgrmEdit
        TypeDgrm = 1
        objFrm.MdiParent = Me
        objFrm.Show()
        tslblInfo.Text = "Создание диаграмм для гранатов"
    End Sub
    Private Sub mnuDgrmAmf_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDgrmAmf.Click
        Dim objFrm As New frmDgrmEdit
        TypeDgrm = 2
        objFrm.MdiParent = Me
        objFrm.Show()
        tslblInfo.Text = "Создание диаграмм для амфиболов"
    End Sub
    Private Sub mnuDgrmPxn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDgrmPxn.Click
        Dim objFrm As New frmDgrmEdit
        TypeDgrm = 3
        objFrm.MdiParent = Me
        objFrm.Show()
        tslblInfo.Text = "Создание диаграмм для пироксенов"
    End Sub
    Private Sub mnuDgrmFs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDgrmFs.Click
        Dim objFrm As New frmDgrmEdit
        TypeDgrm = 4
        objFrm.MdiParent = Me
        objFrm.Show()
        tslblInfo.Text = "Создание диаграмм для полевых шпатов"
    End Sub
    Private Sub mnuDgrmMic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDgrmMic.Click
        Dim objFrm As New frmDgrmEdit
        TypeDgrm = 5
        objFrm.MdiParent = Me
        objFrm.Show()
        tslblInfo.Text = "Создание диаграмм для слюд"
    End Sub

    ''' <summary>
    ''' Rock is 6 here, as in RockCalc, while slctTrigger uses 7 for rocks.
    ''' </summary>
    Private Sub mnuDgrmRock_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDgrmRock.Click
        Dim objFrm As New frmDgrmEdit
        TypeDgrm = 6
        objFrm.MdiParent = Me
        objFrm.Show()
        tslblInfo.Text = "Создание диаграмм для пород"
    End Sub
#End Region

#End Region

End Class
