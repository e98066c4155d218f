Imports PetroExplorer

Public Class MainWindowTests

    <Fact>
    Public Sub MainWindowStartsWithMenusStatusAndRecentFiles()
        OnUi(Sub()
                 Dim recent As String = Path.Combine(Path.GetTempPath(), "recent.mdb")
                 ' The program keeps its settings under its own product name.
                 SaveSetting(DbGuide.CatApps, "PetroExplorer", "1dbf", recent)
                 ' An empty slot 2 keeps mnuOldDb2 hidden.
                 SaveSetting(DbGuide.CatApps, "PetroExplorer", "2dbf", "")
                 Dim frm As frmMain = Global.PetroExplorer.My.MyProject.Forms.frmMain
                 frm.Show()
                 Application.DoEvents()
                 Assert.Equal("Вход в программу выполнен", frm.tslblInfo.Text)
                 Assert.Same(frm.mnuMain, frm.Menu)
                 Assert.Equal("База", frm.MnuBaza.Text)
                 Assert.True(frm.mnuOldDb1.Visible)
                 ' The "&1 " prefix gives the entry its access key 1, followed by the full path.
                 Assert.Equal("&1 " & recent, frm.mnuOldDb1.Text)
                 Assert.False(frm.mnuOldDb2.Visible)
                 ' The calculation menu stays hidden because no database has been opened at
                 ' startup.
                 Assert.False(frm.mnuCalc.Visible)
                 frm.Close()
             End Sub)
    End Sub

    <Fact>
    Public Sub SettingsMenuRestoresDefaultsTwiceAndKeepsTheFolderOnCancel()
        OnUi(Sub()
                 SaveSetting(DbGuide.CatApps, "PetroExplorer", "1dbf", "recent.mdb")
                 Dim frm As frmMain = Global.PetroExplorer.My.MyProject.Forms.frmMain
                 frm.Show()
                 ' The first click clears the stored recent-file slot.
                 frm.mnuDelOpt.PerformClick()
                 Assert.Equal("", GetSetting(DbGuide.CatApps, "PetroExplorer", "1dbf", ""))
                 ' A second click, with nothing left to clear, still runs and reports the defaults
                 ' on the status bar.
                 frm.mnuDelOpt.PerformClick()
                 Assert.Equal("Установки программы определены по умолчанию", frm.tslblInfo.Text)
                 DbGuide.DefPath = Path.GetTempPath()
                 ' When the folder dialog is cancelled, DefPath keeps the value set just above.
                 Using New Dialogs(DialogResult.Cancel)
                     frm.mnuDefPath.PerformClick()
                 End Using
                 Assert.Equal(Path.GetTempPath(), DbGuide.DefPath)
                 frm.Close()
             End Sub)
    End Sub
End Class
