' Holds state that every form shares through public module fields: the connection string, the
' current sample, message text, selection flags, per-type query strings, the open database path
' and a list of recent databases. Seven constant queries select Composition rows by SampType code.
' SaveINISettings writes the default folder and the recent-database list to the per-user settings
' store with SaveSetting. InitDb reads them back with GetSetting. Both use the CatApps section and
' the product name as keys.
Imports System.Windows.Forms
Imports ADODB
Module DbGuide
#Region " Общие данные для всех форм"
    ' Определяем текст ошибки и 
    ' переменные для подключения к БД
    Public strConnect As String
    Public curSamp As Integer

    Public strMsg As String

    Public slctTrigger As Integer
    Public basOper As Boolean

    Public sqlGarn As String
    Public sqlAmf As String
    Public sqlPyr As String
    Public sqlFs As String
    Public sqlMic As String
    Public sqlRock As String
    Public sqlNoname As String

    ' Определяем переменные, характеризующие
    ' наши таблицы и константные запросы
    Public DbPath As String
    Public DbPathNew As String
    Public DefPath As String
    Public DbOld1 As String
    Public DbOld2 As String
    Public DbOld3 As String
    Public DbOld4 As String
    Public DbName As String
    Public Const CatApps As String = "CysaNix Aplications"
    ''' <summary>
    ''' Template file expected beside the executable.
    ''' </summary>
    Public EmptBd As String = System.IO.Path.Combine(Application.StartupPath, "emptydb.petmpl")
    Public HlpPath As String = "file://" & System.IO.Path.Combine(Application.StartupPath, "PetroExplorer.chm")

    ''' <summary>
    ''' The seven filters differ only in the SampType value, 1 through 7.
    ''' </summary>
    Public Const fltGarn As String = "Select * from Composition Where SampType=1"
    Public Const fltAmf As String = "Select * from Composition Where SampType=2"
    Public Const fltPyr As String = "Select * from Composition Where SampType=3"
    Public Const fltFs As String = "Select * from Composition Where SampType=4"
    Public Const fltMic As String = "Select * from Composition Where SampType=5"
    Public Const fltRock As String = "Select * from Composition Where SampType=6"
    Public Const fltNoname As String = "Select * from Composition Where SampType=7"

    ''' <summary>
    ''' Saves the current path to slot 1dbf and DbOld1..DbOld3 to 2dbf..4dbf. DbOld4 is not saved.
    ''' Because InitDb reads 1dbf into DbOld1, each save and load shifts the list down one place.
    ''' For example, DbPath=C with DbOld1..3=A,B,D saves C,A,B,D and reloads as DbOld1..4=C,A,B,D.
    ''' </summary>
    Public Sub SaveINISettings()
        ' In VB, a Nothing string compares equal to "", so an unset folder also saves the startup
        ' path.
        If DefPath <> "" Then
            SaveSetting(CatApps, Application.ProductName, "DefPath", DefPath)
        Else
            SaveSetting(CatApps, Application.ProductName, "DefPath", Application.StartupPath)
        End If
        If DbPath <> "" Then
            SaveSetting(CatApps, Application.ProductName, "1dbf", DbPath)
        Else
            SaveSetting(CatApps, Application.ProductName, "1dbf", "")
        End If
        ' An entry equal to the current path is stored empty, so the current database is not
        ' listed twice.
        If (DbOld1 <> "") And (DbOld1 <> DbPath) Then
            SaveSetting(CatApps, Application.ProductName, "2dbf", DbOld1)
        Else
            SaveSetting(CatApps, Application.ProductName, "2dbf", "")
        End If
        If (DbOld2 <> "") And (DbOld2 <> DbPath) Then
            SaveSetting(CatApps, Application.ProductName, "3dbf", DbOld2)
        Else
            SaveSetting(CatApps, Application.ProductName, "3dbf", "")
        End If
        If (DbOld3 <> "") And (DbOld3 <> DbPath) Then
            SaveSetting(CatApps, Application.ProductName, "4dbf", DbOld3)
        Else
            SaveSetting(CatApps, Application.ProductName, "4dbf", "")
        End If

    End Sub
    Public Sub InitDb()

        ' Each default is the field's present value, so a missing key keeps it. The lines run in
        ' order, so a missing 2dbf makes DbOld2 copy the DbOld1 just read.
        DefPath = GetSetting(DbGuide.CatApps, Application.ProductName, "DefPath", DbGuide.DefPath)
        DbOld1 = GetSetting(DbGuide.CatApps, Application.ProductName, "1dbf", DbGuide.DbPath)
        DbOld2 = GetSetting(DbGuide.CatApps, Application.ProductName, "2dbf", DbGuide.DbOld1)
        DbOld3 = GetSetting(DbGuide.CatApps, Application.ProductName, "3dbf", DbGuide.DbOld2)
        DbOld4 = GetSetting(DbGuide.CatApps, Application.ProductName, "4dbf", DbGuide.DbOld3)

    End Sub

#End Region
End Module
