<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmImp
    Inherits System.Windows.Forms.Form

    'Форма переопределяет dispose для очистки списка компонентов.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Является обязательной для конструктора форм Windows Forms
    Private components As System.ComponentModel.IContainer

    'Примечание: следующая процедура является обязательной для конструктора форм Windows Forms
    'Для ее изменения используйте конструктор форм Windows Form.  
    'Не изменяйте ее в редакторе исходного кода.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmImp))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.dlgOpenFile = New System.Windows.Forms.OpenFileDialog
        Me.dsImp = New System.Data.DataSet
        Me.lblSampName = New System.Windows.Forms.Label
        Me.txtSampNo = New System.Windows.Forms.TextBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.txtSum = New System.Windows.Forms.TextBox
        Me.lblSum = New System.Windows.Forms.Label
        Me.lblInput12 = New System.Windows.Forms.Label
        Me.txtInput12 = New System.Windows.Forms.TextBox
        Me.lblInput11 = New System.Windows.Forms.Label
        Me.lblInput10 = New System.Windows.Forms.Label
        Me.lblInput9 = New System.Windows.Forms.Label
        Me.lblInput8 = New System.Windows.Forms.Label
        Me.lblInput7 = New System.Windows.Forms.Label
        Me.lblInput6 = New System.Windows.Forms.Label
        Me.lblInput5 = New System.Windows.Forms.Label
        Me.lblInput4 = New System.Windows.Forms.Label
        Me.lblInput3 = New System.Windows.Forms.Label
        Me.lblInput2 = New System.Windows.Forms.Label
        Me.lblInput1 = New System.Windows.Forms.Label
        Me.lblInp = New System.Windows.Forms.Label
        Me.txtInput11 = New System.Windows.Forms.TextBox
        Me.txtInput10 = New System.Windows.Forms.TextBox
        Me.txtInput9 = New System.Windows.Forms.TextBox
        Me.txtInput8 = New System.Windows.Forms.TextBox
        Me.txtInput7 = New System.Windows.Forms.TextBox
        Me.txtInput6 = New System.Windows.Forms.TextBox
        Me.txtInput5 = New System.Windows.Forms.TextBox
        Me.txtInput4 = New System.Windows.Forms.TextBox
        Me.txtInput3 = New System.Windows.Forms.TextBox
        Me.txtInput2 = New System.Windows.Forms.TextBox
        Me.txtInput1 = New System.Windows.Forms.TextBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.txtRecInfo = New System.Windows.Forms.TextBox
        Me.btnPrev = New System.Windows.Forms.Button
        Me.btnNext = New System.Windows.Forms.Button
        Me.lblNameBrowsFile = New System.Windows.Forms.Label
        Me.grdImp = New System.Windows.Forms.DataGridView
        Me.btnClose = New System.Windows.Forms.Button
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.btnNoname = New System.Windows.Forms.Button
        Me.btnMic = New System.Windows.Forms.Button
        Me.btnFs = New System.Windows.Forms.Button
        Me.btnPyr = New System.Windows.Forms.Button
        Me.btnAmf = New System.Windows.Forms.Button
        Me.btnGrt = New System.Windows.Forms.Button
        Me.lblDescr2 = New System.Windows.Forms.Label
        Me.txtDescr2 = New System.Windows.Forms.TextBox
        CType(Me.dsImp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.grdImp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'dlgOpenFile
        '
        Me.dlgOpenFile.Title = "Выберите файл данных для импорта"
        '
        'dsImp
        '
        Me.dsImp.DataSetName = "NewDataSet"
        Me.dsImp.Locale = New System.Globalization.CultureInfo("ru-RU")
        '
        'lblSampName
        '
        Me.lblSampName.AutoSize = True
        Me.lblSampName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblSampName.Location = New System.Drawing.Point(3, 9)
        Me.lblSampName.Name = "lblSampName"
        Me.lblSampName.Size = New System.Drawing.Size(82, 13)
        Me.lblSampName.TabIndex = 55
        Me.lblSampName.Text = "Код анализа"
        '
        'txtSampNo
        '
        Me.txtSampNo.Location = New System.Drawing.Point(6, 31)
        Me.txtSampNo.Name = "txtSampNo"
        Me.txtSampNo.Size = New System.Drawing.Size(121, 20)
        Me.txtSampNo.TabIndex = 54
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.SystemColors.Info
        Me.GroupBox1.Controls.Add(Me.txtSum)
        Me.GroupBox1.Controls.Add(Me.lblSum)
        Me.GroupBox1.Controls.Add(Me.lblInput12)
        Me.GroupBox1.Controls.Add(Me.txtInput12)
        Me.GroupBox1.Controls.Add(Me.lblInput11)
        Me.GroupBox1.Controls.Add(Me.lblInput10)
        Me.GroupBox1.Controls.Add(Me.lblInput9)
        Me.GroupBox1.Controls.Add(Me.lblInput8)
        Me.GroupBox1.Controls.Add(Me.lblInput7)
        Me.GroupBox1.Controls.Add(Me.lblInput6)
        Me.GroupBox1.Controls.Add(Me.lblInput5)
        Me.GroupBox1.Controls.Add(Me.lblInput4)
        Me.GroupBox1.Controls.Add(Me.lblInput3)
        Me.GroupBox1.Controls.Add(Me.lblInput2)
        Me.GroupBox1.Controls.Add(Me.lblInput1)
        Me.GroupBox1.Controls.Add(Me.lblInp)
        Me.GroupBox1.Controls.Add(Me.txtInput11)
        Me.GroupBox1.Controls.Add(Me.txtInput10)
        Me.GroupBox1.Controls.Add(Me.txtInput9)
        Me.GroupBox1.Controls.Add(Me.txtInput8)
        Me.GroupBox1.Controls.Add(Me.txtInput7)
        Me.GroupBox1.Controls.Add(Me.txtInput6)
        Me.GroupBox1.Controls.Add(Me.txtInput5)
        Me.GroupBox1.Controls.Add(Me.txtInput4)
        Me.GroupBox1.Controls.Add(Me.txtInput3)
        Me.GroupBox1.Controls.Add(Me.txtInput2)
        Me.GroupBox1.Controls.Add(Me.txtInput1)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(6, 57)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(124, 361)
        Me.GroupBox1.TabIndex = 56
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Введите:"
        '
        'txtSum
        '
        Me.txtSum.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtSum.Location = New System.Drawing.Point(72, 330)
        Me.txtSum.Name = "txtSum"
        Me.txtSum.ReadOnly = True
        Me.txtSum.Size = New System.Drawing.Size(45, 20)
        Me.txtSum.TabIndex = 26
        '
        'lblSum
        '
        Me.lblSum.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblSum.Location = New System.Drawing.Point(8, 330)
        Me.lblSum.Name = "lblSum"
        Me.lblSum.Size = New System.Drawing.Size(56, 16)
        Me.lblSum.TabIndex = 25
        Me.lblSum.Text = "Сумма"
        '
        'lblInput12
        '
        Me.lblInput12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblInput12.Location = New System.Drawing.Point(8, 298)
        Me.lblInput12.Name = "lblInput12"
        Me.lblInput12.Size = New System.Drawing.Size(56, 16)
        Me.lblInput12.TabIndex = 24
        Me.lblInput12.Text = "H2O"
        '
        'txtInput12
        '
        Me.txtInput12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtInput12.Location = New System.Drawing.Point(72, 298)
        Me.txtInput12.Name = "txtInput12"
        Me.txtInput12.Size = New System.Drawing.Size(45, 20)
        Me.txtInput12.TabIndex = 23
        '
        'lblInput11
        '
        Me.lblInput11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblInput11.Location = New System.Drawing.Point(8, 272)
        Me.lblInput11.Name = "lblInput11"
        Me.lblInput11.Size = New System.Drawing.Size(56, 16)
        Me.lblInput11.TabIndex = 22
        Me.lblInput11.Text = "K2O"
        '
        'lblInput10
        '
        Me.lblInput10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblInput10.Location = New System.Drawing.Point(8, 248)
        Me.lblInput10.Name = "lblInput10"
        Me.lblInput10.Size = New System.Drawing.Size(56, 16)
        Me.lblInput10.TabIndex = 21
        Me.lblInput10.Text = "Na2O"
        '
        'lblInput9
        '
        Me.lblInput9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblInput9.Location = New System.Drawing.Point(8, 224)
        Me.lblInput9.Name = "lblInput9"
        Me.lblInput9.Size = New System.Drawing.Size(56, 16)
        Me.lblInput9.TabIndex = 20
        Me.lblInput9.Text = "CaO"
        '
        'lblInput8
        '
        Me.lblInput8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblInput8.Location = New System.Drawing.Point(8, 200)
        Me.lblInput8.Name = "lblInput8"
        Me.lblInput8.Size = New System.Drawing.Size(56, 16)
        Me.lblInput8.TabIndex = 19
        Me.lblInput8.Text = "MgO"
        '
        'lblInput7
        '
        Me.lblInput7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblInput7.Location = New System.Drawing.Point(8, 176)
        Me.lblInput7.Name = "lblInput7"
        Me.lblInput7.Size = New System.Drawing.Size(56, 16)
        Me.lblInput7.TabIndex = 18
        Me.lblInput7.Text = "MnO"
        '
        'lblInput6
        '
        Me.lblInput6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblInput6.Location = New System.Drawing.Point(8, 152)
        Me.lblInput6.Name = "lblInput6"
        Me.lblInput6.Size = New System.Drawing.Size(56, 16)
        Me.lblInput6.TabIndex = 17
        Me.lblInput6.Text = "FeO"
        '
        'lblInput5
        '
        Me.lblInput5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblInput5.Location = New System.Drawing.Point(8, 128)
        Me.lblInput5.Name = "lblInput5"
        Me.lblInput5.Size = New System.Drawing.Size(56, 16)
        Me.lblInput5.TabIndex = 16
        Me.lblInput5.Text = "Fe2O3"
        '
        'lblInput4
        '
        Me.lblInput4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblInput4.Location = New System.Drawing.Point(8, 104)
        Me.lblInput4.Name = "lblInput4"
        Me.lblInput4.Size = New System.Drawing.Size(56, 16)
        Me.lblInput4.TabIndex = 15
        Me.lblInput4.Text = "Cr2O3"
        '
        'lblInput3
        '
        Me.lblInput3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblInput3.Location = New System.Drawing.Point(8, 80)
        Me.lblInput3.Name = "lblInput3"
        Me.lblInput3.Size = New System.Drawing.Size(56, 16)
        Me.lblInput3.TabIndex = 14
        Me.lblInput3.Text = "Al2O3"
        '
        'lblInput2
        '
        Me.lblInput2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblInput2.Location = New System.Drawing.Point(8, 56)
        Me.lblInput2.Name = "lblInput2"
        Me.lblInput2.Size = New System.Drawing.Size(56, 16)
        Me.lblInput2.TabIndex = 13
        Me.lblInput2.Text = "TiO2"
        '
        'lblInput1
        '
        Me.lblInput1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblInput1.Location = New System.Drawing.Point(8, 32)
        Me.lblInput1.Name = "lblInput1"
        Me.lblInput1.Size = New System.Drawing.Size(56, 16)
        Me.lblInput1.TabIndex = 12
        Me.lblInput1.Text = "SiO2"
        '
        'lblInp
        '
        Me.lblInp.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblInp.Location = New System.Drawing.Point(61, 16)
        Me.lblInp.Name = "lblInp"
        Me.lblInp.Size = New System.Drawing.Size(56, 8)
        Me.lblInp.TabIndex = 11
        Me.lblInp.Text = "Поле ввода:"
        Me.lblInp.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtInput11
        '
        Me.txtInput11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtInput11.Location = New System.Drawing.Point(72, 272)
        Me.txtInput11.Name = "txtInput11"
        Me.txtInput11.Size = New System.Drawing.Size(45, 20)
        Me.txtInput11.TabIndex = 10
        '
        'txtInput10
        '
        Me.txtInput10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtInput10.Location = New System.Drawing.Point(72, 248)
        Me.txtInput10.Name = "txtInput10"
        Me.txtInput10.Size = New System.Drawing.Size(45, 20)
        Me.txtInput10.TabIndex = 9
        '
        'txtInput9
        '
        Me.txtInput9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtInput9.Location = New System.Drawing.Point(72, 224)
        Me.txtInput9.Name = "txtInput9"
        Me.txtInput9.Size = New System.Drawing.Size(45, 20)
        Me.txtInput9.TabIndex = 8
        '
        'txtInput8
        '
        Me.txtInput8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtInput8.Location = New System.Drawing.Point(72, 200)
        Me.txtInput8.Name = "txtInput8"
        Me.txtInput8.Size = New System.Drawing.Size(45, 20)
        Me.txtInput8.TabIndex = 7
        '
        'txtInput7
        '
        Me.txtInput7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtInput7.Location = New System.Drawing.Point(72, 176)
        Me.txtInput7.Name = "txtInput7"
        Me.txtInput7.Size = New System.Drawing.Size(45, 20)
        Me.txtInput7.TabIndex = 6
        '
        'txtInput6
        '
        Me.txtInput6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtInput6.Location = New System.Drawing.Point(72, 152)
        Me.txtInput6.Name = "txtInput6"
        Me.txtInput6.Size = New System.Drawing.Size(45, 20)
        Me.txtInput6.TabIndex = 5
        '
        'txtInput5
        '
        Me.txtInput5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtInput5.Location = New System.Drawing.Point(72, 128)
        Me.txtInput5.Name = "txtInput5"
        Me.txtInput5.Size = New System.Drawing.Size(45, 20)
        Me.txtInput5.TabIndex = 4
        '
        'txtInput4
        '
        Me.txtInput4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtInput4.Location = New System.Drawing.Point(72, 104)
        Me.txtInput4.Name = "txtInput4"
        Me.txtInput4.Size = New System.Drawing.Size(45, 20)
        Me.txtInput4.TabIndex = 3
        '
        'txtInput3
        '
        Me.txtInput3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtInput3.Location = New System.Drawing.Point(72, 80)
        Me.txtInput3.Name = "txtInput3"
        Me.txtInput3.Size = New System.Drawing.Size(45, 20)
        Me.txtInput3.TabIndex = 2
        '
        'txtInput2
        '
        Me.txtInput2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtInput2.Location = New System.Drawing.Point(72, 56)
        Me.txtInput2.Name = "txtInput2"
        Me.txtInput2.Size = New System.Drawing.Size(45, 20)
        Me.txtInput2.TabIndex = 1
        '
        'txtInput1
        '
        Me.txtInput1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtInput1.Location = New System.Drawing.Point(72, 32)
        Me.txtInput1.Name = "txtInput1"
        Me.txtInput1.Size = New System.Drawing.Size(45, 20)
        Me.txtInput1.TabIndex = 0
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GroupBox3.Controls.Add(Me.txtRecInfo)
        Me.GroupBox3.Controls.Add(Me.btnPrev)
        Me.GroupBox3.Controls.Add(Me.btnNext)
        Me.GroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(136, 363)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(159, 55)
        Me.GroupBox3.TabIndex = 57
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Выбор анализов"
        '
        'txtRecInfo
        '
        Me.txtRecInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtRecInfo.Location = New System.Drawing.Point(23, 25)
        Me.txtRecInfo.Name = "txtRecInfo"
        Me.txtRecInfo.Size = New System.Drawing.Size(109, 20)
        Me.txtRecInfo.TabIndex = 47
        '
        'btnPrev
        '
        Me.btnPrev.Image = CType(resources.GetObject("btnPrev.Image"), System.Drawing.Image)
        Me.btnPrev.Location = New System.Drawing.Point(4, 25)
        Me.btnPrev.Name = "btnPrev"
        Me.btnPrev.Size = New System.Drawing.Size(20, 20)
        Me.btnPrev.TabIndex = 45
        Me.btnPrev.UseVisualStyleBackColor = True
        '
        'btnNext
        '
        Me.btnNext.Image = CType(resources.GetObject("btnNext.Image"), System.Drawing.Image)
        Me.btnNext.Location = New System.Drawing.Point(130, 25)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(20, 20)
        Me.btnNext.TabIndex = 46
        Me.btnNext.UseVisualStyleBackColor = True
        '
        'lblNameBrowsFile
        '
        Me.lblNameBrowsFile.AutoSize = True
        Me.lblNameBrowsFile.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblNameBrowsFile.Location = New System.Drawing.Point(176, 69)
        Me.lblNameBrowsFile.Name = "lblNameBrowsFile"
        Me.lblNameBrowsFile.Size = New System.Drawing.Size(294, 13)
        Me.lblNameBrowsFile.TabIndex = 59
        Me.lblNameBrowsFile.Text = "Просмотр содержимого импортируемого файла"
        '
        'grdImp
        '
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.grdImp.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.grdImp.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.NullValue = Nothing
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.grdImp.DefaultCellStyle = DataGridViewCellStyle2
        Me.grdImp.Location = New System.Drawing.Point(136, 89)
        Me.grdImp.Name = "grdImp"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.NullValue = Nothing
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdImp.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.grdImp.Size = New System.Drawing.Size(389, 164)
        Me.grdImp.TabIndex = 58
        '
        'btnClose
        '
        Me.btnClose.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnClose.Location = New System.Drawing.Point(446, 386)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(78, 21)
        Me.btnClose.TabIndex = 60
        Me.btnClose.Text = "Закрыть"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.btnNoname)
        Me.GroupBox2.Controls.Add(Me.btnMic)
        Me.GroupBox2.Controls.Add(Me.btnFs)
        Me.GroupBox2.Controls.Add(Me.btnPyr)
        Me.GroupBox2.Controls.Add(Me.btnAmf)
        Me.GroupBox2.Controls.Add(Me.btnGrt)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(138, 267)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(386, 90)
        Me.GroupBox2.TabIndex = 61
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Импортировать как..."
        '
        'btnNoname
        '
        Me.btnNoname.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnNoname.Location = New System.Drawing.Point(271, 48)
        Me.btnNoname.Name = "btnNoname"
        Me.btnNoname.Size = New System.Drawing.Size(115, 40)
        Me.btnNoname.TabIndex = 6
        Me.btnNoname.Text = "Произвольный минерал"
        Me.btnNoname.UseVisualStyleBackColor = True
        '
        'btnMic
        '
        Me.btnMic.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnMic.Location = New System.Drawing.Point(206, 14)
        Me.btnMic.Name = "btnMic"
        Me.btnMic.Size = New System.Drawing.Size(66, 25)
        Me.btnMic.TabIndex = 5
        Me.btnMic.Text = "Слюда"
        Me.btnMic.UseVisualStyleBackColor = True
        '
        'btnFs
        '
        Me.btnFs.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnFs.Location = New System.Drawing.Point(90, 45)
        Me.btnFs.Name = "btnFs"
        Me.btnFs.Size = New System.Drawing.Size(110, 25)
        Me.btnFs.TabIndex = 4
        Me.btnFs.Text = "Полевой шпат"
        Me.btnFs.UseVisualStyleBackColor = True
        '
        'btnPyr
        '
        Me.btnPyr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnPyr.Location = New System.Drawing.Point(90, 14)
        Me.btnPyr.Name = "btnPyr"
        Me.btnPyr.Size = New System.Drawing.Size(110, 25)
        Me.btnPyr.TabIndex = 3
        Me.btnPyr.Text = "Пироксен"
        Me.btnPyr.UseVisualStyleBackColor = True
        '
        'btnAmf
        '
        Me.btnAmf.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnAmf.Location = New System.Drawing.Point(6, 45)
        Me.btnAmf.Name = "btnAmf"
        Me.btnAmf.Size = New System.Drawing.Size(78, 25)
        Me.btnAmf.TabIndex = 2
        Me.btnAmf.Text = "Амфибол"
        Me.btnAmf.UseVisualStyleBackColor = True
        '
        'btnGrt
        '
        Me.btnGrt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnGrt.Location = New System.Drawing.Point(6, 14)
        Me.btnGrt.Name = "btnGrt"
        Me.btnGrt.Size = New System.Drawing.Size(78, 25)
        Me.btnGrt.TabIndex = 1
        Me.btnGrt.Text = "Гранат"
        Me.btnGrt.UseVisualStyleBackColor = True
        '
        'lblDescr2
        '
        Me.lblDescr2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblDescr2.Location = New System.Drawing.Point(166, 22)
        Me.lblDescr2.Name = "lblDescr2"
        Me.lblDescr2.Size = New System.Drawing.Size(74, 28)
        Me.lblDescr2.TabIndex = 63
        Me.lblDescr2.Text = "Описание анализа"
        '
        'txtDescr2
        '
        Me.txtDescr2.Location = New System.Drawing.Point(246, 19)
        Me.txtDescr2.Multiline = True
        Me.txtDescr2.Name = "txtDescr2"
        Me.txtDescr2.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtDescr2.Size = New System.Drawing.Size(278, 32)
        Me.txtDescr2.TabIndex = 62
        '
        'frmImp
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(531, 423)
        Me.Controls.Add(Me.lblDescr2)
        Me.Controls.Add(Me.txtDescr2)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.lblNameBrowsFile)
        Me.Controls.Add(Me.grdImp)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.lblSampName)
        Me.Controls.Add(Me.txtSampNo)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmImp"
        Me.Text = "Импорт данных"
        CType(Me.dsImp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.grdImp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents dlgOpenFile As System.Windows.Forms.OpenFileDialog
    Friend WithEvents dsImp As System.Data.DataSet
    Friend WithEvents lblSampName As System.Windows.Forms.Label
    Friend WithEvents txtSampNo As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtSum As System.Windows.Forms.TextBox
    Friend WithEvents lblSum As System.Windows.Forms.Label
    Friend WithEvents lblInput12 As System.Windows.Forms.Label
    Friend WithEvents txtInput12 As System.Windows.Forms.TextBox
    Friend WithEvents lblInput11 As System.Windows.Forms.Label
    Friend WithEvents lblInput10 As System.Windows.Forms.Label
    Friend WithEvents lblInput9 As System.Windows.Forms.Label
    Friend WithEvents lblInput8 As System.Windows.Forms.Label
    Friend WithEvents lblInput7 As System.Windows.Forms.Label
    Friend WithEvents lblInput6 As System.Windows.Forms.Label
    Friend WithEvents lblInput5 As System.Windows.Forms.Label
    Friend WithEvents lblInput4 As System.Windows.Forms.Label
    Friend WithEvents lblInput3 As System.Windows.Forms.Label
    Friend WithEvents lblInput2 As System.Windows.Forms.Label
    Friend WithEvents lblInput1 As System.Windows.Forms.Label
    Friend WithEvents lblInp As System.Windows.Forms.Label
    Friend WithEvents txtInput11 As System.Windows.Forms.TextBox
    Friend WithEvents txtInput10 As System.Windows.Forms.TextBox
    Friend WithEvents txtInput9 As System.Windows.Forms.TextBox
    Friend WithEvents txtInput8 As System.Windows.Forms.TextBox
    Friend WithEvents txtInput7 As System.Windows.Forms.TextBox
    Friend WithEvents txtInput6 As System.Windows.Forms.TextBox
    Friend WithEvents txtInput5 As System.Windows.Forms.TextBox
    Friend WithEvents txtInput4 As System.Windows.Forms.TextBox
    Friend WithEvents txtInput3 As System.Windows.Forms.TextBox
    Friend WithEvents txtInput2 As System.Windows.Forms.TextBox
    Friend WithEvents txtInput1 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents txtRecInfo As System.Windows.Forms.TextBox
    Friend WithEvents btnPrev As System.Windows.Forms.Button
    Friend WithEvents btnNext As System.Windows.Forms.Button
    Friend WithEvents lblNameBrowsFile As System.Windows.Forms.Label
    Friend WithEvents grdImp As System.Windows.Forms.DataGridView
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents btnGrt As System.Windows.Forms.Button
    Friend WithEvents lblDescr2 As System.Windows.Forms.Label
    Friend WithEvents txtDescr2 As System.Windows.Forms.TextBox
    Friend WithEvents btnAmf As System.Windows.Forms.Button
    Friend WithEvents btnPyr As System.Windows.Forms.Button
    Friend WithEvents btnFs As System.Windows.Forms.Button
    Friend WithEvents btnMic As System.Windows.Forms.Button
    Friend WithEvents btnNoname As System.Windows.Forms.Button
End Class
