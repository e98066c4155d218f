Imports Mono.Data.Sqlite
Imports PetroExplorer

''' <summary>The file jobs of the main window: new, save as, close, recent files, About.</summary>
Public Class DatabaseTests

    <Fact>
    Public Sub NewDatabaseIsClosedAndReopenedFromRecentFiles()
        OnUi(Sub()
                 ' NewDbFile serves only to get a test directory for the two new files.
                 Dim dir As String = Path.GetDirectoryName(NewDbFile())
                 Dim first As String = Path.Combine(dir, "first.mdb")
                 Dim second As String = Path.Combine(dir, "second.mdb")
                 ' My.Forms gives the default frmMain instance, which is shown here instead of
                 ' going through OpenMain.
                 Dim frm As frmMain = Global.PetroExplorer.My.MyProject.Forms.frmMain
                 frm.Show()
                 ' The file dialog receives the path first and OK, and any other prompt is
                 ' answered Yes.
                 Using New Dialogs(DialogResult.Yes, first)
                     frm.mnuNewBD.PerformClick()
                 End Using
                 Assert.Equal("PetroExplorer - " & first, frm.Text)
                 Assert.True(frm.mnuCalc.Visible)
                 ' The browser stores a blank sample in the empty file and shows it with its new Cod.
                 Dim br As frmBrouser = frm.MdiChildren.OfType(Of frmBrouser)().Single()
                 Assert.Equal("Запись:1  из 1", br.txtRecPos.Text)
                 ' The shared current sample is Cod 1, the blank sample the browser just stored.
                 Assert.Equal(1, DbGuide.curSamp)
                 ' A second new database (toolbar) puts the first at the head of the recent files.
                 Using New Dialogs(DialogResult.Yes, second)
                     frm.tsbtnNewDb.PerformClick()
                 End Using
                 ' The "&1 " prefix is the menu's access-key marker plus the slot number.
                 Assert.Equal("&1 " & first, frm.mnuOldDb1.Text)
                 ' Closing removes all child forms, hides the calculation menu and resets the
                 ' title.
                 frm.mnuClose.PerformClick()
                 Assert.Empty(frm.MdiChildren)
                 Assert.False(frm.mnuCalc.Visible)
                 Assert.Equal("PetroExplorer", frm.Text)
                 Using New Dialogs(DialogResult.Yes)
                     frm.mnuOldDb1.PerformClick()
                 End Using
                 Assert.Equal("PetroExplorer - " & first, frm.Text)
                 CloseAll()
             End Sub)
    End Sub

    <Fact>
    Public Sub SaveAsCopiesTheDatabaseAndOpensTheCopy()
        OnUi(Sub()
                 Dim db As String = NewDbFile()
                 Dim copy As String = Path.Combine(Path.GetDirectoryName(db), "copy.mdb")
                 Dim frm As frmMain = OpenMain(db)
                 Using d As New Dialogs(DialogResult.Yes, copy)
                     frm.mnuSaveAs.PerformClick()
                     ' Saving asks whether to open the copy; Yes makes the title switch to it.
                     Assert.Contains("Открытие базы даных: Открыть сохраненную базу данных?", d.Seen)
                 End Using
                 ' The copy holds the blank sample the browser stored in the original.
                 Assert.Equal(File.ReadAllBytes(db), File.ReadAllBytes(copy))
                 Assert.Equal("PetroExplorer - " & copy, frm.Text)
                 CloseAll()
             End Sub)
    End Sub

    <Fact>
    Public Sub MissingRecentFileIsReportedAndItsSlotCleared()
        OnUi(Sub()
                 Dim missing As String = Path.Combine(Path.GetTempPath(), "petro-tests", "missing.mdb")
                 ' Slot 1 of the recent files is written before frmMain is shown, so the menu
                 ' reads the missing path at start-up.
                 SaveSetting(DbGuide.CatApps, "PetroExplorer", "1dbf", missing)
                 Dim frm As frmMain = Global.PetroExplorer.My.MyProject.Forms.frmMain
                 frm.Show()
                 Assert.Equal("&1 " & missing, frm.mnuOldDb1.Text)
                 Using d As New Dialogs(DialogResult.Yes)
                     frm.mnuOldDb1.PerformClick()
                     Assert.Contains("PetroExplorer: Файл базы данных не найден!", d.Seen)
                     ' The default "?" would come back if the key were gone, so "" shows the slot
                     ' was overwritten with an empty string.
                     Assert.Equal("", GetSetting(DbGuide.CatApps, "PetroExplorer", "1dbf", "?"))
                     ' No database is loaded now, so Save as only warns.
                     frm.mnuSaveAs.PerformClick()
                     Assert.Contains("PetroExplorer: Нет загруженной базы данных!", d.Seen)
                 End Using
                 Assert.False(frm.mnuCalc.Visible)
                 frm.Close()
             End Sub)
    End Sub

    ''' <summary>As in ADO, a deleted row stays current until MoveNext, which then reaches EOF.</summary>
    <Fact>
    Public Sub DeletingTheLastSampleShowsTheOneBefore()
        OnUi(Sub()
                 Dim frm As frmMain = OpenMain(NewDbFile())
                 Dim br As frmBrouser = frm.MdiChildren.OfType(Of frmBrouser)().Single()
                 ' New and Ok with empty fields still store a second sample.
                 br.btnAdNew.PerformClick()
                 br.btnOk.PerformClick()
                 Assert.Equal("Запись:2  из 2", br.txtRecPos.Text)
                 Using New Dialogs(DialogResult.Yes)
                     br.btnDel.PerformClick()
                 End Using
                 Assert.Equal("Запись:1  из 1", br.txtRecPos.Text)
                 CloseAll()
             End Sub)
    End Sub

    ''' <summary>As in ADO, a number typed in the current culture is stored as a number.</summary>
    <Fact>
    Public Sub DecimalTypedWithCommaIsStoredAsNumber()
        OnUi(Sub()
                 Dim db As String = NewDbFile()
                 Dim frm As frmMain = OpenMain(db)
                 ' The garnet form is found through Application.OpenForms, not the MDI children.
                 frm.MdiChildren.OfType(Of frmBrouser)().Single().btnGarn.PerformClick()
                 Dim grt As frmGarnet = Application.OpenForms.OfType(Of frmGarnet)().Single()
                 ' "12,5" uses a comma as the decimal separator, and the stored value must read
                 ' back as the number 12.5.
                 grt.txtInput1.Text = "12,5"
                 Using New Dialogs(DialogResult.OK)
                     grt.btnOk.PerformClick()
                 End Using
                 grt.Close()
                 CloseAll()
                 ' DirectCast to Double succeeds only if the column holds a REAL; stored text
                 ' would throw here.
                 Using cn As New SqliteConnection("Data Source=" & db), cmd As New SqliteCommand("SELECT InpValue1 FROM Composition", cn)
                     cn.Open()
                     Assert.Equal(12.5, DirectCast(cmd.ExecuteScalar(), Double))
                 End Using
             End Sub)
    End Sub

    <Fact>
    Public Sub AboutBoxShowsTheAssemblyAttributes()
        OnUi(Sub()
                 Dim frm As frmMain = OpenMain(NewDbFile())
                 frm.mnuAbout.PerformClick()
                 Dim about As AboutBoxPE = frm.MdiChildren.OfType(Of AboutBoxPE)().Single()
                 Assert.Equal("О программе PetroExplorer", about.Text)
                 ' The labels are built from the assembly's attributes.
                 Assert.Equal("Версия 1.0.0.0", about.LabelVersion.Text)
                 Assert.Equal("© CysaNix 2008", about.LabelCopyright.Text)
                 CloseAll()
             End Sub)
    End Sub
End Class
