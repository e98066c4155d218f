Imports System.Collections.Concurrent
Imports System.Threading
Imports PetroExplorer

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Each test's own database, a copy of the built template in a temp folder, opened in the main
''' window as the program opens a recent file. All forms live on one thread, as in the program.
''' </summary>
Public Module TestDb

    Private ReadOnly work As New BlockingCollection(Of Action)
    Private ReadOnly uiThread As Thread = StartUiThread()

    Private Function StartUiThread() As Thread
        ' The test host starts from the SDK's folder: the program's files lie beside this assembly.
        Dim programFolder As String = AppDomain.CurrentDomain.BaseDirectory
        DbGuide.EmptBd = Path.Combine(programFolder, "emptydb.petmpl")
        Diagramm.ImagePath = Path.Combine(programFolder, "images") & Path.DirectorySeparatorChar
        Dim t As New Thread(Sub()
                                For Each a As Action In work.GetConsumingEnumerable()
                                    a()
                                Next
                            End Sub)
        t.IsBackground = True
        t.SetApartmentState(ApartmentState.STA)
        t.Start()
        Return t
    End Function

    ''' <summary>Runs a test's body on the forms' thread and passes its failure on.</summary>
    Public Sub OnUi(ByVal body As Action)
        Dim failure As Exception = Nothing
        Using done As New ManualResetEventSlim()
            work.Add(Sub()
                         Try
                             body()
                         Catch ex As Exception
                             failure = ex
                         Finally
                             done.Set()
                         End Try
                     End Sub)
            done.Wait()
        End Using
        If failure IsNot Nothing Then Throw New Exception(failure.Message, failure)
    End Sub

    ''' <summary>A new database file made from the program's template.</summary>
    Public Function NewDbFile() As String
        Dim dir As String = Path.Combine(Path.GetTempPath(), "petro-tests", Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(dir)
        Dim file As String = Path.Combine(dir, "test.mdb")
        System.IO.File.Copy(DbGuide.EmptBd, file)
        Return file
    End Function

    ''' <summary>The main window with the file open, through its first recent-file item.</summary>
    Public Function OpenMain(ByVal file As String) As frmMain
        Dim frm As frmMain = Global.PetroExplorer.My.MyProject.Forms.frmMain
        frm.Show()
        DbGuide.DbOld1 = file
        Using New Dialogs(DialogResult.Yes)
            frm.mnuOldDb1.PerformClick()
        End Using
        Application.DoEvents()
        Return frm
    End Function

    ''' <summary>A control of a form that the test knows only as a Form.</summary>
    Public Function Ctl(ByVal frm As Form, ByVal name As String) As Control
        Return frm.Controls.Find(name, True).Single()
    End Function

    ''' <summary>Closes the database, the forms that are not the main window's children and the main window.</summary>
    Public Sub CloseAll()
        Global.PetroExplorer.My.MyProject.Forms.frmMain.mnuClose.PerformClick()
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            f.Close()
        Next
    End Sub
End Module
