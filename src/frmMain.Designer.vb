Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    Friend WithEvents mnuMain As System.Windows.Forms.MainMenu
    Friend WithEvents mnuSens As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWin As System.Windows.Forms.MenuItem
    Friend WithEvents mnuHelp As System.Windows.Forms.MenuItem
    Friend WithEvents MnuBaza As System.Windows.Forms.MenuItem
    Friend WithEvents mnuCalc As System.Windows.Forms.MenuItem
    Friend WithEvents mnuGarnet As System.Windows.Forms.MenuItem
    Friend WithEvents mnuExit As System.Windows.Forms.MenuItem
    Friend WithEvents mnuOpen As System.Windows.Forms.MenuItem
    Friend WithEvents ofdBase As System.Windows.Forms.OpenFileDialog
    Friend WithEvents sfdBase As System.Windows.Forms.SaveFileDialog
    Friend WithEvents fbdDefPath As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents mnuOpt As System.Windows.Forms.MenuItem
    Friend WithEvents mnuDefPath As System.Windows.Forms.MenuItem
    Friend WithEvents mnuNewBD As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSaveAs As System.Windows.Forms.MenuItem
    Friend WithEvents mnuClose As System.Windows.Forms.MenuItem
    Friend WithEvents mnuBarOpt As System.Windows.Forms.MenuItem
    Friend WithEvents mnuBarMRU As System.Windows.Forms.MenuItem
    Friend WithEvents mnuExitBar As System.Windows.Forms.MenuItem
    Friend WithEvents mnuOldDb1 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuOldDb2 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuOldDb3 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuOldDb4 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuDelOpt As System.Windows.Forms.MenuItem
    Friend WithEvents mnuPyr As System.Windows.Forms.MenuItem
    Friend WithEvents mnuFs As System.Windows.Forms.MenuItem
    Friend WithEvents mnuMic As System.Windows.Forms.MenuItem
    Friend WithEvents mnuRock As System.Windows.Forms.MenuItem
    Friend WithEvents mnuNoname As System.Windows.Forms.MenuItem
    Friend WithEvents mnuAmf As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSelect As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSelectGrt As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSelectSample As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSelectAmf As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSelectPxn As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSelectFs As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSelectMic As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSelectNoname As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSelectRock As System.Windows.Forms.MenuItem
    Friend WithEvents tsMain As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbtnSampBr As System.Windows.Forms.ToolStripButton
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents tslblInfo As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents mnuGrtHblTerm As System.Windows.Forms.MenuItem
    Friend WithEvents mnuGrtCpxTerm As System.Windows.Forms.MenuItem
    Friend WithEvents mnuGrtBiTerm As System.Windows.Forms.MenuItem
    Friend WithEvents mnuHblPxnTerm As System.Windows.Forms.MenuItem
    Friend WithEvents mnuHblPlTerm As System.Windows.Forms.MenuItem
    Friend WithEvents mnuHblBar As System.Windows.Forms.MenuItem
    Friend WithEvents mnuHlp As System.Windows.Forms.MenuItem
    Friend WithEvents mnuAbout As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWinTileH As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWinTileV As System.Windows.Forms.MenuItem
    Friend WithEvents mnuWinTileC As System.Windows.Forms.MenuItem
    Friend WithEvents lblHlp As System.Windows.Forms.Label
    Friend WithEvents tsbtnNewDb As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbtnOpenDb As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbtnSaveBd As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbtnCloseBd As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbtnSensor As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents tsGrtHblTerm As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsGrtCpxTerm As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsGrtBiTerm As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsHblCpxTerm As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsHblPlTerm As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsHblBar As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsbtnExit As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbtnMod As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsModGrt As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsModAmf As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsModPxn As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsModFs As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsModMic As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsModNoname As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsModRock As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuDgrm As System.Windows.Forms.MenuItem
    Friend WithEvents mnuDgrmGrt As System.Windows.Forms.MenuItem
    Friend WithEvents mnuDgrmAmf As System.Windows.Forms.MenuItem
    Friend WithEvents mnuDgrmPxn As System.Windows.Forms.MenuItem
    Friend WithEvents mnuDgrmFs As System.Windows.Forms.MenuItem
    Friend WithEvents mnuDgrmMic As System.Windows.Forms.MenuItem
    Friend WithEvents mnuDgrmRock As System.Windows.Forms.MenuItem
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.mnuMain = New System.Windows.Forms.MainMenu(Me.components)
        Me.MnuBaza = New System.Windows.Forms.MenuItem
        Me.mnuNewBD = New System.Windows.Forms.MenuItem
        Me.mnuOpen = New System.Windows.Forms.MenuItem
        Me.mnuSaveAs = New System.Windows.Forms.MenuItem
        Me.mnuClose = New System.Windows.Forms.MenuItem
        Me.mnuBarOpt = New System.Windows.Forms.MenuItem
        Me.mnuOpt = New System.Windows.Forms.MenuItem
        Me.mnuDefPath = New System.Windows.Forms.MenuItem
        Me.mnuDelOpt = New System.Windows.Forms.MenuItem
        Me.mnuBarMRU = New System.Windows.Forms.MenuItem
        Me.mnuOldDb1 = New System.Windows.Forms.MenuItem
        Me.mnuOldDb2 = New System.Windows.Forms.MenuItem
        Me.mnuOldDb3 = New System.Windows.Forms.MenuItem
        Me.mnuOldDb4 = New System.Windows.Forms.MenuItem
        Me.mnuExitBar = New System.Windows.Forms.MenuItem
        Me.mnuExit = New System.Windows.Forms.MenuItem
        Me.mnuCalc = New System.Windows.Forms.MenuItem
        Me.mnuGarnet = New System.Windows.Forms.MenuItem
        Me.mnuAmf = New System.Windows.Forms.MenuItem
        Me.mnuPyr = New System.Windows.Forms.MenuItem
        Me.mnuFs = New System.Windows.Forms.MenuItem
        Me.mnuMic = New System.Windows.Forms.MenuItem
        Me.mnuNoname = New System.Windows.Forms.MenuItem
        Me.mnuRock = New System.Windows.Forms.MenuItem
        Me.mnuSens = New System.Windows.Forms.MenuItem
        Me.mnuGrtHblTerm = New System.Windows.Forms.MenuItem
        Me.mnuGrtCpxTerm = New System.Windows.Forms.MenuItem
        Me.mnuGrtBiTerm = New System.Windows.Forms.MenuItem
        Me.mnuHblPxnTerm = New System.Windows.Forms.MenuItem
        Me.mnuHblPlTerm = New System.Windows.Forms.MenuItem
        Me.mnuHblBar = New System.Windows.Forms.MenuItem
        Me.mnuSelect = New System.Windows.Forms.MenuItem
        Me.mnuSelectSample = New System.Windows.Forms.MenuItem
        Me.mnuSelectGrt = New System.Windows.Forms.MenuItem
        Me.mnuSelectAmf = New System.Windows.Forms.MenuItem
        Me.mnuSelectPxn = New System.Windows.Forms.MenuItem
        Me.mnuSelectFs = New System.Windows.Forms.MenuItem
        Me.mnuSelectMic = New System.Windows.Forms.MenuItem
        Me.mnuSelectNoname = New System.Windows.Forms.MenuItem
        Me.mnuSelectRock = New System.Windows.Forms.MenuItem
        Me.mnuWin = New System.Windows.Forms.MenuItem
        Me.mnuWinTileH = New System.Windows.Forms.MenuItem
        Me.mnuWinTileV = New System.Windows.Forms.MenuItem
        Me.mnuWinTileC = New System.Windows.Forms.MenuItem
        Me.mnuHelp = New System.Windows.Forms.MenuItem
        Me.mnuHlp = New System.Windows.Forms.MenuItem
        Me.mnuAbout = New System.Windows.Forms.MenuItem
        Me.ofdBase = New System.Windows.Forms.OpenFileDialog
        Me.fbdDefPath = New System.Windows.Forms.FolderBrowserDialog
        Me.tsMain = New System.Windows.Forms.ToolStrip
        Me.tsbtnNewDb = New System.Windows.Forms.ToolStripButton
        Me.tsbtnOpenDb = New System.Windows.Forms.ToolStripButton
        Me.tsbtnSaveBd = New System.Windows.Forms.ToolStripButton
        Me.tsbtnCloseBd = New System.Windows.Forms.ToolStripButton
        Me.tsbtnExit = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.tsbtnSampBr = New System.Windows.Forms.ToolStripButton
        Me.tsbtnMod = New System.Windows.Forms.ToolStripDropDownButton
        Me.tsModGrt = New System.Windows.Forms.ToolStripMenuItem
        Me.tsModAmf = New System.Windows.Forms.ToolStripMenuItem
        Me.tsModPxn = New System.Windows.Forms.ToolStripMenuItem
        Me.tsModFs = New System.Windows.Forms.ToolStripMenuItem
        Me.tsModMic = New System.Windows.Forms.ToolStripMenuItem
        Me.tsModNoname = New System.Windows.Forms.ToolStripMenuItem
        Me.tsModRock = New System.Windows.Forms.ToolStripMenuItem
        Me.tsbtnSensor = New System.Windows.Forms.ToolStripDropDownButton
        Me.tsGrtHblTerm = New System.Windows.Forms.ToolStripMenuItem
        Me.tsGrtCpxTerm = New System.Windows.Forms.ToolStripMenuItem
        Me.tsGrtBiTerm = New System.Windows.Forms.ToolStripMenuItem
        Me.tsHblCpxTerm = New System.Windows.Forms.ToolStripMenuItem
        Me.tsHblPlTerm = New System.Windows.Forms.ToolStripMenuItem
        Me.tsHblBar = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.tslblInfo = New System.Windows.Forms.ToolStripStatusLabel
        Me.sfdBase = New System.Windows.Forms.SaveFileDialog
        Me.lblHlp = New System.Windows.Forms.Label
        Me.mnuDgrm = New System.Windows.Forms.MenuItem
        Me.mnuDgrmGrt = New System.Windows.Forms.MenuItem
        Me.mnuDgrmAmf = New System.Windows.Forms.MenuItem
        Me.mnuDgrmPxn = New System.Windows.Forms.MenuItem
        Me.mnuDgrmFs = New System.Windows.Forms.MenuItem
        Me.mnuDgrmMic = New System.Windows.Forms.MenuItem
        Me.mnuDgrmRock = New System.Windows.Forms.MenuItem
        Me.tsMain.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'mnuMain
        '
        Me.mnuMain.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MnuBaza, Me.mnuCalc, Me.mnuSens, Me.mnuSelect, Me.mnuDgrm, Me.mnuWin, Me.mnuHelp})
        '
        'MnuBaza
        '
        Me.MnuBaza.Index = 0
        Me.MnuBaza.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuNewBD, Me.mnuOpen, Me.mnuSaveAs, Me.mnuClose, Me.mnuBarOpt, Me.mnuOpt, Me.mnuBarMRU, Me.mnuOldDb1, Me.mnuOldDb2, Me.mnuOldDb3, Me.mnuOldDb4, Me.mnuExitBar, Me.mnuExit})
        Me.MnuBaza.Text = "База"
        '
        'mnuNewBD
        '
        Me.mnuNewBD.Index = 0
        Me.mnuNewBD.Text = "Новая База"
        '
        'mnuOpen
        '
        Me.mnuOpen.Index = 1
        Me.mnuOpen.Text = "Открыть Базу"
        '
        'mnuSaveAs
        '
        Me.mnuSaveAs.Index = 2
        Me.mnuSaveAs.Text = "Сохранить как..."
        '
        'mnuClose
        '
        Me.mnuClose.Index = 3
        Me.mnuClose.Text = "Закрыть базу"
        '
        'mnuBarOpt
        '
        Me.mnuBarOpt.Index = 4
        Me.mnuBarOpt.Text = "-"
        '
        'mnuOpt
        '
        Me.mnuOpt.Index = 5
        Me.mnuOpt.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuDefPath, Me.mnuDelOpt})
        Me.mnuOpt.Text = "Установки"
        '
        'mnuDefPath
        '
        Me.mnuDefPath.Index = 0
        Me.mnuDefPath.Text = "Рабочий каталог"
        '
        'mnuDelOpt
        '
        Me.mnuDelOpt.Index = 1
        Me.mnuDelOpt.Text = "Сбросить установки"
        '
        'mnuBarMRU
        '
        Me.mnuBarMRU.Index = 6
        Me.mnuBarMRU.Text = "-"
        Me.mnuBarMRU.Visible = False
        '
        'mnuOldDb1
        '
        Me.mnuOldDb1.Index = 7
        Me.mnuOldDb1.Text = "&1"
        Me.mnuOldDb1.Visible = False
        '
        'mnuOldDb2
        '
        Me.mnuOldDb2.Index = 8
        Me.mnuOldDb2.Text = "&2"
        Me.mnuOldDb2.Visible = False
        '
        'mnuOldDb3
        '
        Me.mnuOldDb3.Index = 9
        Me.mnuOldDb3.Text = "&3"
        Me.mnuOldDb3.Visible = False
        '
        'mnuOldDb4
        '
        Me.mnuOldDb4.Index = 10
        Me.mnuOldDb4.Text = "&4"
        Me.mnuOldDb4.Visible = False
        '
        'mnuExitBar
        '
        Me.mnuExitBar.Index = 11
        Me.mnuExitBar.Text = "-"
        '
        'mnuExit
        '
        Me.mnuExit.Index = 12
        Me.mnuExit.Text = "Выход"
        '
        'mnuCalc
        '
        Me.mnuCalc.Index = 1
        Me.mnuCalc.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuGarnet, Me.mnuAmf, Me.mnuPyr, Me.mnuFs, Me.mnuMic, Me.mnuNoname, Me.mnuRock})
        Me.mnuCalc.Text = "Расчеты"
        Me.mnuCalc.Visible = False
        '
        'mnuGarnet
        '
        Me.mnuGarnet.Index = 0
        Me.mnuGarnet.Text = "Расчет гранатов"
        '
        'mnuAmf
        '
        Me.mnuAmf.Index = 1
        Me.mnuAmf.Text = "Расчет амфиболов"
        '
        'mnuPyr
        '
        Me.mnuPyr.Index = 2
        Me.mnuPyr.Text = "Расчет пироксенов"
        '
        'mnuFs
        '
        Me.mnuFs.Index = 3
        Me.mnuFs.Text = "Расчет полевых шпатов"
        '
        'mnuMic
        '
        Me.mnuMic.Index = 4
        Me.mnuMic.Text = "Расчет слюд"
        '
        'mnuNoname
        '
        Me.mnuNoname.Index = 5
        Me.mnuNoname.Text = "Расчет произвольного минерала"
        '
        'mnuRock
        '
        Me.mnuRock.Index = 6
        Me.mnuRock.Text = "Расчет пород"
        '
        'mnuSens
        '
        Me.mnuSens.Index = 2
        Me.mnuSens.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuGrtHblTerm, Me.mnuGrtCpxTerm, Me.mnuGrtBiTerm, Me.mnuHblPxnTerm, Me.mnuHblPlTerm, Me.mnuHblBar})
        Me.mnuSens.Text = "Сенсоры"
        Me.mnuSens.Visible = False
        '
        'mnuGrtHblTerm
        '
        Me.mnuGrtHblTerm.Index = 0
        Me.mnuGrtHblTerm.Text = "Grt-Hbl геотермометр"
        '
        'mnuGrtCpxTerm
        '
        Me.mnuGrtCpxTerm.Index = 1
        Me.mnuGrtCpxTerm.Text = "Grt-Cpx геотермометр"
        '
        'mnuGrtBiTerm
        '
        Me.mnuGrtBiTerm.Index = 2
        Me.mnuGrtBiTerm.Text = "Grt-Bi геотермометр"
        '
        'mnuHblPxnTerm
        '
        Me.mnuHblPxnTerm.Index = 3
        Me.mnuHblPxnTerm.Text = "Hbl-Pxn геотермометр"
        '
        'mnuHblPlTerm
        '
        Me.mnuHblPlTerm.Index = 4
        Me.mnuHblPlTerm.Text = "Hbl-Pl геотермометр"
        '
        'mnuHblBar
        '
        Me.mnuHblBar.Index = 5
        Me.mnuHblBar.Text = "Hbl геобарометр"
        '
        'mnuSelect
        '
        Me.mnuSelect.Index = 3
        Me.mnuSelect.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuSelectSample, Me.mnuSelectGrt, Me.mnuSelectAmf, Me.mnuSelectPxn, Me.mnuSelectFs, Me.mnuSelectMic, Me.mnuSelectNoname, Me.mnuSelectRock})
        Me.mnuSelect.Text = "Выборка"
        Me.mnuSelect.Visible = False
        '
        'mnuSelectSample
        '
        Me.mnuSelectSample.Index = 0
        Me.mnuSelectSample.Text = "Образцы"
        '
        'mnuSelectGrt
        '
        Me.mnuSelectGrt.Index = 1
        Me.mnuSelectGrt.Text = "Гранаты"
        '
        'mnuSelectAmf
        '
        Me.mnuSelectAmf.Index = 2
        Me.mnuSelectAmf.Text = "Амфиболы"
        '
        'mnuSelectPxn
        '
        Me.mnuSelectPxn.Index = 3
        Me.mnuSelectPxn.Text = "Пироксены"
        '
        'mnuSelectFs
        '
        Me.mnuSelectFs.Index = 4
        Me.mnuSelectFs.Text = "Полевые шпаты"
        '
        'mnuSelectMic
        '
        Me.mnuSelectMic.Index = 5
        Me.mnuSelectMic.Text = "Слюды"
        '
        'mnuSelectNoname
        '
        Me.mnuSelectNoname.Index = 6
        Me.mnuSelectNoname.Text = "Произвольные минералы"
        '
        'mnuSelectRock
        '
        Me.mnuSelectRock.Index = 7
        Me.mnuSelectRock.Text = "Породы"
        '
        'mnuWin
        '
        Me.mnuWin.Index = 5
        Me.mnuWin.MdiList = True
        Me.mnuWin.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuWinTileH, Me.mnuWinTileV, Me.mnuWinTileC})
        Me.mnuWin.Text = "Окна"
        Me.mnuWin.Visible = False
        '
        'mnuWinTileH
        '
        Me.mnuWinTileH.Index = 0
        Me.mnuWinTileH.Text = "Упорядочить по горизонтали"
        '
        'mnuWinTileV
        '
        Me.mnuWinTileV.Index = 1
        Me.mnuWinTileV.Text = "Упорядочить по вертикали"
        '
        'mnuWinTileC
        '
        Me.mnuWinTileC.Index = 2
        Me.mnuWinTileC.Text = "Упорядочить каскадом"
        '
        'mnuHelp
        '
        Me.mnuHelp.Index = 6
        Me.mnuHelp.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuHlp, Me.mnuAbout})
        Me.mnuHelp.Text = "Справка"
        '
        'mnuHlp
        '
        Me.mnuHlp.Index = 0
        Me.mnuHlp.Text = "Справка по PetroExplorer"
        '
        'mnuAbout
        '
        Me.mnuAbout.Index = 1
        Me.mnuAbout.Text = "О программе"
        '
        'tsMain
        '
        Me.tsMain.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.tsMain.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.tsMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbtnNewDb, Me.tsbtnOpenDb, Me.tsbtnSaveBd, Me.tsbtnCloseBd, Me.tsbtnExit, Me.ToolStripSeparator1, Me.tsbtnSampBr, Me.tsbtnMod, Me.tsbtnSensor, Me.ToolStripSeparator2})
        Me.tsMain.Location = New System.Drawing.Point(0, 0)
        Me.tsMain.Margin = New System.Windows.Forms.Padding(1)
        Me.tsMain.Name = "tsMain"
        Me.tsMain.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.tsMain.Size = New System.Drawing.Size(584, 25)
        Me.tsMain.TabIndex = 1
        Me.tsMain.Text = "ToolStrip1"
        '
        'tsbtnNewDb
        '
        Me.tsbtnNewDb.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbtnNewDb.Image = CType(resources.GetObject("tsbtnNewDb.Image"), System.Drawing.Image)
        Me.tsbtnNewDb.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnNewDb.Name = "tsbtnNewDb"
        Me.tsbtnNewDb.Size = New System.Drawing.Size(23, 22)
        Me.tsbtnNewDb.ToolTipText = "Создание новой базы данных"
        '
        'tsbtnOpenDb
        '
        Me.tsbtnOpenDb.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbtnOpenDb.Image = CType(resources.GetObject("tsbtnOpenDb.Image"), System.Drawing.Image)
        Me.tsbtnOpenDb.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnOpenDb.Name = "tsbtnOpenDb"
        Me.tsbtnOpenDb.Size = New System.Drawing.Size(23, 22)
        Me.tsbtnOpenDb.ToolTipText = "Открыть базу данных"
        '
        'tsbtnSaveBd
        '
        Me.tsbtnSaveBd.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbtnSaveBd.Image = CType(resources.GetObject("tsbtnSaveBd.Image"), System.Drawing.Image)
        Me.tsbtnSaveBd.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnSaveBd.Name = "tsbtnSaveBd"
        Me.tsbtnSaveBd.Size = New System.Drawing.Size(23, 22)
        Me.tsbtnSaveBd.ToolTipText = "Сохранить базу данных под новым именем"
        '
        'tsbtnCloseBd
        '
        Me.tsbtnCloseBd.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbtnCloseBd.Image = CType(resources.GetObject("tsbtnCloseBd.Image"), System.Drawing.Image)
        Me.tsbtnCloseBd.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnCloseBd.Name = "tsbtnCloseBd"
        Me.tsbtnCloseBd.Size = New System.Drawing.Size(23, 22)
        Me.tsbtnCloseBd.ToolTipText = "Закрыть базу данных"
        '
        'tsbtnExit
        '
        Me.tsbtnExit.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbtnExit.Image = CType(resources.GetObject("tsbtnExit.Image"), System.Drawing.Image)
        Me.tsbtnExit.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnExit.Name = "tsbtnExit"
        Me.tsbtnExit.Size = New System.Drawing.Size(23, 22)
        Me.tsbtnExit.ToolTipText = "Выход из программы"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'tsbtnSampBr
        '
        Me.tsbtnSampBr.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.tsbtnSampBr.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbtnSampBr.Image = CType(resources.GetObject("tsbtnSampBr.Image"), System.Drawing.Image)
        Me.tsbtnSampBr.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnSampBr.Name = "tsbtnSampBr"
        Me.tsbtnSampBr.Size = New System.Drawing.Size(23, 22)
        Me.tsbtnSampBr.ToolTipText = "Открыть каталог образцов"
        '
        'tsbtnMod
        '
        Me.tsbtnMod.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsModGrt, Me.tsModAmf, Me.tsModPxn, Me.tsModFs, Me.tsModMic, Me.tsModNoname, Me.tsModRock})
        Me.tsbtnMod.Image = CType(resources.GetObject("tsbtnMod.Image"), System.Drawing.Image)
        Me.tsbtnMod.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnMod.Name = "tsbtnMod"
        Me.tsbtnMod.Size = New System.Drawing.Size(79, 22)
        Me.tsbtnMod.Text = "Расчеты"
        Me.tsbtnMod.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.tsbtnMod.ToolTipText = "Меню расчетных модулей, открывающихся в режиме просмотра"
        '
        'tsModGrt
        '
        Me.tsModGrt.Image = CType(resources.GetObject("tsModGrt.Image"), System.Drawing.Image)
        Me.tsModGrt.Name = "tsModGrt"
        Me.tsModGrt.Size = New System.Drawing.Size(213, 22)
        Me.tsModGrt.Text = "Гранатов"
        '
        'tsModAmf
        '
        Me.tsModAmf.Image = CType(resources.GetObject("tsModAmf.Image"), System.Drawing.Image)
        Me.tsModAmf.Name = "tsModAmf"
        Me.tsModAmf.Size = New System.Drawing.Size(213, 22)
        Me.tsModAmf.Text = "Амфиболов"
        '
        'tsModPxn
        '
        Me.tsModPxn.Image = CType(resources.GetObject("tsModPxn.Image"), System.Drawing.Image)
        Me.tsModPxn.Name = "tsModPxn"
        Me.tsModPxn.Size = New System.Drawing.Size(213, 22)
        Me.tsModPxn.Text = "Пироксенов"
        '
        'tsModFs
        '
        Me.tsModFs.Image = CType(resources.GetObject("tsModFs.Image"), System.Drawing.Image)
        Me.tsModFs.Name = "tsModFs"
        Me.tsModFs.Size = New System.Drawing.Size(213, 22)
        Me.tsModFs.Text = "Полевых шпатов"
        '
        'tsModMic
        '
        Me.tsModMic.Image = CType(resources.GetObject("tsModMic.Image"), System.Drawing.Image)
        Me.tsModMic.Name = "tsModMic"
        Me.tsModMic.Size = New System.Drawing.Size(213, 22)
        Me.tsModMic.Text = "Слюд"
        '
        'tsModNoname
        '
        Me.tsModNoname.Image = CType(resources.GetObject("tsModNoname.Image"), System.Drawing.Image)
        Me.tsModNoname.Name = "tsModNoname"
        Me.tsModNoname.Size = New System.Drawing.Size(213, 22)
        Me.tsModNoname.Text = "Произвольного минерала"
        '
        'tsModRock
        '
        Me.tsModRock.Image = CType(resources.GetObject("tsModRock.Image"), System.Drawing.Image)
        Me.tsModRock.Name = "tsModRock"
        Me.tsModRock.Size = New System.Drawing.Size(213, 22)
        Me.tsModRock.Text = "Пород"
        '
        'tsbtnSensor
        '
        Me.tsbtnSensor.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsGrtHblTerm, Me.tsGrtCpxTerm, Me.tsGrtBiTerm, Me.tsHblCpxTerm, Me.tsHblPlTerm, Me.tsHblBar})
        Me.tsbtnSensor.Image = CType(resources.GetObject("tsbtnSensor.Image"), System.Drawing.Image)
        Me.tsbtnSensor.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbtnSensor.Margin = New System.Windows.Forms.Padding(1)
        Me.tsbtnSensor.Name = "tsbtnSensor"
        Me.tsbtnSensor.Size = New System.Drawing.Size(80, 23)
        Me.tsbtnSensor.Text = "Сенсоры"
        Me.tsbtnSensor.ToolTipText = "Меню сенсоров, открываемых в режиме просмотра"
        '
        'tsGrtHblTerm
        '
        Me.tsGrtHblTerm.Image = CType(resources.GetObject("tsGrtHblTerm.Image"), System.Drawing.Image)
        Me.tsGrtHblTerm.Name = "tsGrtHblTerm"
        Me.tsGrtHblTerm.Size = New System.Drawing.Size(123, 22)
        Me.tsGrtHblTerm.Text = "Grt-Hbl"
        '
        'tsGrtCpxTerm
        '
        Me.tsGrtCpxTerm.Image = CType(resources.GetObject("tsGrtCpxTerm.Image"), System.Drawing.Image)
        Me.tsGrtCpxTerm.Name = "tsGrtCpxTerm"
        Me.tsGrtCpxTerm.Size = New System.Drawing.Size(123, 22)
        Me.tsGrtCpxTerm.Text = "Grt-Cpx"
        '
        'tsGrtBiTerm
        '
        Me.tsGrtBiTerm.Image = CType(resources.GetObject("tsGrtBiTerm.Image"), System.Drawing.Image)
        Me.tsGrtBiTerm.Name = "tsGrtBiTerm"
        Me.tsGrtBiTerm.Size = New System.Drawing.Size(123, 22)
        Me.tsGrtBiTerm.Text = "Grt-Bi"
        '
        'tsHblCpxTerm
        '
        Me.tsHblCpxTerm.Image = CType(resources.GetObject("tsHblCpxTerm.Image"), System.Drawing.Image)
        Me.tsHblCpxTerm.Name = "tsHblCpxTerm"
        Me.tsHblCpxTerm.Size = New System.Drawing.Size(123, 22)
        Me.tsHblCpxTerm.Text = "Hbl-Cpx"
        '
        'tsHblPlTerm
        '
        Me.tsHblPlTerm.Image = CType(resources.GetObject("tsHblPlTerm.Image"), System.Drawing.Image)
        Me.tsHblPlTerm.Name = "tsHblPlTerm"
        Me.tsHblPlTerm.Size = New System.Drawing.Size(123, 22)
        Me.tsHblPlTerm.Text = "Hbl-Pl"
        '
        'tsHblBar
        '
        Me.tsHblBar.Image = CType(resources.GetObject("tsHblBar.Image"), System.Drawing.Image)
        Me.tsHblBar.Name = "tsHblBar"
        Me.tsHblBar.Size = New System.Drawing.Size(123, 22)
        Me.tsHblBar.Text = "Hbl"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tslblInfo})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 379)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(584, 22)
        Me.StatusStrip1.TabIndex = 2
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'tslblInfo
        '
        Me.tslblInfo.Image = CType(resources.GetObject("tslblInfo.Image"), System.Drawing.Image)
        Me.tslblInfo.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tslblInfo.Name = "tslblInfo"
        Me.tslblInfo.Size = New System.Drawing.Size(16, 17)
        '
        'sfdBase
        '
        Me.sfdBase.CheckFileExists = True
        Me.sfdBase.Title = "Сохранить как..."
        '
        'lblHlp
        '
        Me.lblHlp.AutoSize = True
        Me.lblHlp.Location = New System.Drawing.Point(545, 25)
        Me.lblHlp.Name = "lblHlp"
        Me.lblHlp.Size = New System.Drawing.Size(0, 13)
        Me.lblHlp.TabIndex = 4
        '
        'mnuDgrm
        '
        Me.mnuDgrm.Index = 4
        Me.mnuDgrm.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuDgrmGrt, Me.mnuDgrmAmf, Me.mnuDgrmPxn, Me.mnuDgrmFs, Me.mnuDgrmMic, Me.mnuDgrmRock})
        Me.mnuDgrm.Text = "Диаграммы"
        Me.mnuDgrm.Visible = False
        '
        'mnuDgrmGrt
        '
        Me.mnuDgrmGrt.Index = 0
        Me.mnuDgrmGrt.Text = "Гранаты"
        '
        'mnuDgrmAmf
        '
        Me.mnuDgrmAmf.Index = 1
        Me.mnuDgrmAmf.Text = "Амфиболы"
        '
        'mnuDgrmPxn
        '
        Me.mnuDgrmPxn.Index = 2
        Me.mnuDgrmPxn.Text = "Пироксены"
        '
        'mnuDgrmFs
        '
        Me.mnuDgrmFs.Index = 3
        Me.mnuDgrmFs.Text = "Полевые шпаты"
        '
        'mnuDgrmMic
        '
        Me.mnuDgrmMic.Index = 4
        Me.mnuDgrmMic.Text = "Слюды"
        '
        'mnuDgrmRock
        '
        Me.mnuDgrmRock.Index = 5
        Me.mnuDgrmRock.Text = "Породы"
        '
        'frmMain
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(584, 401)
        Me.Controls.Add(Me.lblHlp)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.tsMain)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.Menu = Me.mnuMain
        Me.Name = "frmMain"
        Me.Text = "PetroExplorer"
        Me.tsMain.ResumeLayout(False)
        Me.tsMain.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
