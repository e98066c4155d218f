<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBrouser
    Inherits System.Windows.Forms.Form

    'Форма переопределяет dispose для очистки списка компонентов.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmBrouser))
        Me.Label40 = New System.Windows.Forms.Label
        Me.txtDescr1 = New System.Windows.Forms.TextBox
        Me.txtLoc = New System.Windows.Forms.TextBox
        Me.Label39 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.txtSampNo = New System.Windows.Forms.TextBox
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.btnFirst = New System.Windows.Forms.Button
        Me.btnLast = New System.Windows.Forms.Button
        Me.btnPrev = New System.Windows.Forms.Button
        Me.btnClose = New System.Windows.Forms.Button
        Me.txtRecPos = New System.Windows.Forms.TextBox
        Me.btnNext = New System.Windows.Forms.Button
        Me.btnAdNew = New System.Windows.Forms.Button
        Me.btnDel = New System.Windows.Forms.Button
        Me.txtNGarn = New System.Windows.Forms.TextBox
        Me.btnGarn = New System.Windows.Forms.Button
        Me.btnOk = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.txtNnoname = New System.Windows.Forms.TextBox
        Me.btnNoname = New System.Windows.Forms.Button
        Me.txtNRocks = New System.Windows.Forms.TextBox
        Me.btnRocks = New System.Windows.Forms.Button
        Me.btnMic = New System.Windows.Forms.Button
        Me.txtNMic = New System.Windows.Forms.TextBox
        Me.btnFs = New System.Windows.Forms.Button
        Me.txtNFs = New System.Windows.Forms.TextBox
        Me.btnPyr = New System.Windows.Forms.Button
        Me.txtNPyr = New System.Windows.Forms.TextBox
        Me.btnAmf = New System.Windows.Forms.Button
        Me.txtNAmf = New System.Windows.Forms.TextBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.cbxSelect = New System.Windows.Forms.CheckBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.btnSens = New System.Windows.Forms.Button
        Me.cmbTerm = New System.Windows.Forms.ComboBox
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.btnImp = New System.Windows.Forms.Button
        Me.rbtRem = New System.Windows.Forms.RadioButton
        Me.txtSearch = New System.Windows.Forms.TextBox
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.btnSearch = New System.Windows.Forms.Button
        Me.btnFilt = New System.Windows.Forms.Button
        Me.lblSearch = New System.Windows.Forms.Label
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label40
        '
        Me.Label40.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label40.Location = New System.Drawing.Point(8, 78)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(48, 16)
        Me.Label40.TabIndex = 8
        Me.Label40.Text = "Descr1"
        '
        'txtDescr1
        '
        Me.txtDescr1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtDescr1.Location = New System.Drawing.Point(85, 78)
        Me.txtDescr1.Multiline = True
        Me.txtDescr1.Name = "txtDescr1"
        Me.txtDescr1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtDescr1.Size = New System.Drawing.Size(283, 34)
        Me.txtDescr1.TabIndex = 3
        '
        'txtLoc
        '
        Me.txtLoc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtLoc.Location = New System.Drawing.Point(85, 48)
        Me.txtLoc.Multiline = True
        Me.txtLoc.Name = "txtLoc"
        Me.txtLoc.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtLoc.Size = New System.Drawing.Size(283, 24)
        Me.txtLoc.TabIndex = 2
        '
        'Label39
        '
        Me.Label39.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label39.Location = New System.Drawing.Point(8, 48)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(71, 16)
        Me.Label39.TabIndex = 5
        Me.Label39.Text = "Привязка"
        '
        'Label38
        '
        Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label38.Location = New System.Drawing.Point(8, 24)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(56, 16)
        Me.Label38.TabIndex = 2
        Me.Label38.Text = "Проба №"
        '
        'txtSampNo
        '
        Me.txtSampNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtSampNo.Location = New System.Drawing.Point(85, 24)
        Me.txtSampNo.Name = "txtSampNo"
        Me.txtSampNo.Size = New System.Drawing.Size(109, 20)
        Me.txtSampNo.TabIndex = 0
        '
        'GroupBox6
        '
        Me.GroupBox6.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GroupBox6.Controls.Add(Me.btnFirst)
        Me.GroupBox6.Controls.Add(Me.btnLast)
        Me.GroupBox6.Controls.Add(Me.btnPrev)
        Me.GroupBox6.Controls.Add(Me.btnClose)
        Me.GroupBox6.Controls.Add(Me.txtRecPos)
        Me.GroupBox6.Controls.Add(Me.btnNext)
        Me.GroupBox6.Controls.Add(Me.btnAdNew)
        Me.GroupBox6.Controls.Add(Me.btnDel)
        Me.GroupBox6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.GroupBox6.Location = New System.Drawing.Point(8, 195)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(184, 89)
        Me.GroupBox6.TabIndex = 2
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "База данных"
        '
        'btnFirst
        '
        Me.btnFirst.BackColor = System.Drawing.SystemColors.Control
        Me.btnFirst.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnFirst.Image = CType(resources.GetObject("btnFirst.Image"), System.Drawing.Image)
        Me.btnFirst.Location = New System.Drawing.Point(4, 19)
        Me.btnFirst.Name = "btnFirst"
        Me.btnFirst.Size = New System.Drawing.Size(21, 24)
        Me.btnFirst.TabIndex = 24
        Me.btnFirst.UseVisualStyleBackColor = False
        '
        'btnLast
        '
        Me.btnLast.BackColor = System.Drawing.SystemColors.Control
        Me.btnLast.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnLast.Image = CType(resources.GetObject("btnLast.Image"), System.Drawing.Image)
        Me.btnLast.Location = New System.Drawing.Point(159, 20)
        Me.btnLast.Name = "btnLast"
        Me.btnLast.Size = New System.Drawing.Size(21, 24)
        Me.btnLast.TabIndex = 23
        Me.btnLast.UseVisualStyleBackColor = False
        '
        'btnPrev
        '
        Me.btnPrev.BackColor = System.Drawing.SystemColors.Control
        Me.btnPrev.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnPrev.Image = CType(resources.GetObject("btnPrev.Image"), System.Drawing.Image)
        Me.btnPrev.Location = New System.Drawing.Point(24, 19)
        Me.btnPrev.Name = "btnPrev"
        Me.btnPrev.Size = New System.Drawing.Size(15, 24)
        Me.btnPrev.TabIndex = 22
        Me.btnPrev.UseVisualStyleBackColor = False
        '
        'btnClose
        '
        Me.btnClose.BackColor = System.Drawing.SystemColors.Control
        Me.btnClose.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnClose.Location = New System.Drawing.Point(112, 48)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(48, 24)
        Me.btnClose.TabIndex = 21
        Me.btnClose.Text = "Close"
        Me.btnClose.UseVisualStyleBackColor = False
        '
        'txtRecPos
        '
        Me.txtRecPos.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.txtRecPos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtRecPos.Location = New System.Drawing.Point(39, 22)
        Me.txtRecPos.Name = "txtRecPos"
        Me.txtRecPos.ReadOnly = True
        Me.txtRecPos.Size = New System.Drawing.Size(106, 20)
        Me.txtRecPos.TabIndex = 16
        Me.txtRecPos.TabStop = False
        Me.txtRecPos.Text = "Запись"
        '
        'btnNext
        '
        Me.btnNext.BackColor = System.Drawing.SystemColors.Control
        Me.btnNext.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnNext.Image = CType(resources.GetObject("btnNext.Image"), System.Drawing.Image)
        Me.btnNext.Location = New System.Drawing.Point(145, 20)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(15, 24)
        Me.btnNext.TabIndex = 18
        Me.btnNext.UseVisualStyleBackColor = False
        '
        'btnAdNew
        '
        Me.btnAdNew.BackColor = System.Drawing.SystemColors.Control
        Me.btnAdNew.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnAdNew.Location = New System.Drawing.Point(24, 48)
        Me.btnAdNew.Name = "btnAdNew"
        Me.btnAdNew.Size = New System.Drawing.Size(40, 24)
        Me.btnAdNew.TabIndex = 19
        Me.btnAdNew.Text = "New"
        Me.btnAdNew.UseVisualStyleBackColor = False
        '
        'btnDel
        '
        Me.btnDel.BackColor = System.Drawing.SystemColors.Control
        Me.btnDel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnDel.Location = New System.Drawing.Point(72, 48)
        Me.btnDel.Name = "btnDel"
        Me.btnDel.Size = New System.Drawing.Size(32, 24)
        Me.btnDel.TabIndex = 20
        Me.btnDel.Text = "Del"
        Me.btnDel.UseVisualStyleBackColor = False
        '
        'txtNGarn
        '
        Me.txtNGarn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtNGarn.Location = New System.Drawing.Point(112, 16)
        Me.txtNGarn.Name = "txtNGarn"
        Me.txtNGarn.ReadOnly = True
        Me.txtNGarn.Size = New System.Drawing.Size(28, 20)
        Me.txtNGarn.TabIndex = 32
        '
        'btnGarn
        '
        Me.btnGarn.BackColor = System.Drawing.SystemColors.Control
        Me.btnGarn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnGarn.Image = CType(resources.GetObject("btnGarn.Image"), System.Drawing.Image)
        Me.btnGarn.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnGarn.Location = New System.Drawing.Point(8, 16)
        Me.btnGarn.Name = "btnGarn"
        Me.btnGarn.Size = New System.Drawing.Size(96, 24)
        Me.btnGarn.TabIndex = 34
        Me.btnGarn.Text = "Гранаты"
        Me.btnGarn.UseVisualStyleBackColor = False
        '
        'btnOk
        '
        Me.btnOk.BackColor = System.Drawing.SystemColors.Control
        Me.btnOk.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnOk.Location = New System.Drawing.Point(336, 117)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(32, 24)
        Me.btnOk.TabIndex = 4
        Me.btnOk.Text = "Ok"
        Me.btnOk.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GroupBox1.Controls.Add(Me.txtNnoname)
        Me.GroupBox1.Controls.Add(Me.btnNoname)
        Me.GroupBox1.Controls.Add(Me.txtNRocks)
        Me.GroupBox1.Controls.Add(Me.btnRocks)
        Me.GroupBox1.Controls.Add(Me.btnMic)
        Me.GroupBox1.Controls.Add(Me.txtNMic)
        Me.GroupBox1.Controls.Add(Me.btnFs)
        Me.GroupBox1.Controls.Add(Me.txtNFs)
        Me.GroupBox1.Controls.Add(Me.btnPyr)
        Me.GroupBox1.Controls.Add(Me.txtNPyr)
        Me.GroupBox1.Controls.Add(Me.btnAmf)
        Me.GroupBox1.Controls.Add(Me.txtNAmf)
        Me.GroupBox1.Controls.Add(Me.btnGarn)
        Me.GroupBox1.Controls.Add(Me.txtNGarn)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(392, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(148, 276)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Анализы"
        '
        'txtNnoname
        '
        Me.txtNnoname.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtNnoname.Location = New System.Drawing.Point(112, 184)
        Me.txtNnoname.Name = "txtNnoname"
        Me.txtNnoname.ReadOnly = True
        Me.txtNnoname.Size = New System.Drawing.Size(28, 20)
        Me.txtNnoname.TabIndex = 46
        '
        'btnNoname
        '
        Me.btnNoname.BackColor = System.Drawing.SystemColors.Control
        Me.btnNoname.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnNoname.Image = CType(resources.GetObject("btnNoname.Image"), System.Drawing.Image)
        Me.btnNoname.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnNoname.Location = New System.Drawing.Point(8, 184)
        Me.btnNoname.Name = "btnNoname"
        Me.btnNoname.Size = New System.Drawing.Size(96, 24)
        Me.btnNoname.TabIndex = 45
        Me.btnNoname.Text = "Другие..."
        Me.btnNoname.UseVisualStyleBackColor = False
        '
        'txtNRocks
        '
        Me.txtNRocks.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtNRocks.Location = New System.Drawing.Point(112, 216)
        Me.txtNRocks.Name = "txtNRocks"
        Me.txtNRocks.ReadOnly = True
        Me.txtNRocks.Size = New System.Drawing.Size(28, 20)
        Me.txtNRocks.TabIndex = 44
        '
        'btnRocks
        '
        Me.btnRocks.BackColor = System.Drawing.SystemColors.Control
        Me.btnRocks.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnRocks.Image = CType(resources.GetObject("btnRocks.Image"), System.Drawing.Image)
        Me.btnRocks.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnRocks.Location = New System.Drawing.Point(8, 216)
        Me.btnRocks.Name = "btnRocks"
        Me.btnRocks.Size = New System.Drawing.Size(96, 24)
        Me.btnRocks.TabIndex = 43
        Me.btnRocks.Text = "Породы"
        Me.btnRocks.UseVisualStyleBackColor = False
        '
        'btnMic
        '
        Me.btnMic.BackColor = System.Drawing.SystemColors.Control
        Me.btnMic.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnMic.Image = CType(resources.GetObject("btnMic.Image"), System.Drawing.Image)
        Me.btnMic.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnMic.Location = New System.Drawing.Point(8, 152)
        Me.btnMic.Name = "btnMic"
        Me.btnMic.Size = New System.Drawing.Size(96, 24)
        Me.btnMic.TabIndex = 42
        Me.btnMic.Text = "Слюды"
        Me.btnMic.UseVisualStyleBackColor = False
        '
        'txtNMic
        '
        Me.txtNMic.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtNMic.Location = New System.Drawing.Point(112, 152)
        Me.txtNMic.Name = "txtNMic"
        Me.txtNMic.ReadOnly = True
        Me.txtNMic.Size = New System.Drawing.Size(28, 20)
        Me.txtNMic.TabIndex = 41
        '
        'btnFs
        '
        Me.btnFs.BackColor = System.Drawing.SystemColors.Control
        Me.btnFs.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnFs.Image = CType(resources.GetObject("btnFs.Image"), System.Drawing.Image)
        Me.btnFs.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnFs.Location = New System.Drawing.Point(8, 112)
        Me.btnFs.Name = "btnFs"
        Me.btnFs.Size = New System.Drawing.Size(96, 34)
        Me.btnFs.TabIndex = 40
        Me.btnFs.Text = "Полевые шпаты"
        Me.btnFs.UseVisualStyleBackColor = False
        '
        'txtNFs
        '
        Me.txtNFs.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtNFs.Location = New System.Drawing.Point(112, 112)
        Me.txtNFs.Name = "txtNFs"
        Me.txtNFs.ReadOnly = True
        Me.txtNFs.Size = New System.Drawing.Size(28, 20)
        Me.txtNFs.TabIndex = 39
        '
        'btnPyr
        '
        Me.btnPyr.BackColor = System.Drawing.SystemColors.Control
        Me.btnPyr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnPyr.Image = CType(resources.GetObject("btnPyr.Image"), System.Drawing.Image)
        Me.btnPyr.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnPyr.Location = New System.Drawing.Point(8, 80)
        Me.btnPyr.Name = "btnPyr"
        Me.btnPyr.Size = New System.Drawing.Size(96, 24)
        Me.btnPyr.TabIndex = 38
        Me.btnPyr.Text = "Пироксены"
        Me.btnPyr.UseVisualStyleBackColor = False
        '
        'txtNPyr
        '
        Me.txtNPyr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtNPyr.Location = New System.Drawing.Point(112, 80)
        Me.txtNPyr.Name = "txtNPyr"
        Me.txtNPyr.ReadOnly = True
        Me.txtNPyr.Size = New System.Drawing.Size(28, 20)
        Me.txtNPyr.TabIndex = 37
        '
        'btnAmf
        '
        Me.btnAmf.BackColor = System.Drawing.SystemColors.Control
        Me.btnAmf.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnAmf.Image = CType(resources.GetObject("btnAmf.Image"), System.Drawing.Image)
        Me.btnAmf.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAmf.Location = New System.Drawing.Point(8, 48)
        Me.btnAmf.Name = "btnAmf"
        Me.btnAmf.Size = New System.Drawing.Size(96, 24)
        Me.btnAmf.TabIndex = 36
        Me.btnAmf.Text = "Амфиболы"
        Me.btnAmf.UseVisualStyleBackColor = False
        '
        'txtNAmf
        '
        Me.txtNAmf.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtNAmf.Location = New System.Drawing.Point(112, 48)
        Me.txtNAmf.Name = "txtNAmf"
        Me.txtNAmf.ReadOnly = True
        Me.txtNAmf.Size = New System.Drawing.Size(28, 20)
        Me.txtNAmf.TabIndex = 35
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.SystemColors.Info
        Me.GroupBox2.Controls.Add(Me.cbxSelect)
        Me.GroupBox2.Controls.Add(Me.txtSampNo)
        Me.GroupBox2.Controls.Add(Me.Label38)
        Me.GroupBox2.Controls.Add(Me.Label39)
        Me.GroupBox2.Controls.Add(Me.txtLoc)
        Me.GroupBox2.Controls.Add(Me.txtDescr1)
        Me.GroupBox2.Controls.Add(Me.Label40)
        Me.GroupBox2.Controls.Add(Me.btnOk)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(376, 146)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Образцы"
        '
        'cbxSelect
        '
        Me.cbxSelect.AutoSize = True
        Me.cbxSelect.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.cbxSelect.Location = New System.Drawing.Point(11, 122)
        Me.cbxSelect.Name = "cbxSelect"
        Me.cbxSelect.Size = New System.Drawing.Size(78, 17)
        Me.cbxSelect.TabIndex = 9
        Me.cbxSelect.Text = "Выборка"
        Me.cbxSelect.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GroupBox3.Controls.Add(Me.btnSens)
        Me.GroupBox3.Controls.Add(Me.cmbTerm)
        Me.GroupBox3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.GroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(198, 197)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(186, 44)
        Me.GroupBox3.TabIndex = 4
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Сенсоры"
        '
        'btnSens
        '
        Me.btnSens.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnSens.Location = New System.Drawing.Point(146, 15)
        Me.btnSens.Name = "btnSens"
        Me.btnSens.Size = New System.Drawing.Size(30, 22)
        Me.btnSens.TabIndex = 1
        Me.btnSens.Text = "Ok"
        Me.btnSens.UseVisualStyleBackColor = True
        '
        'cmbTerm
        '
        Me.cmbTerm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.cmbTerm.FormattingEnabled = True
        Me.cmbTerm.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmbTerm.Location = New System.Drawing.Point(9, 15)
        Me.cmbTerm.Name = "cmbTerm"
        Me.cmbTerm.Size = New System.Drawing.Size(132, 21)
        Me.cmbTerm.TabIndex = 0
        Me.cmbTerm.Text = "Доступные сенсоры"
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GroupBox4.Controls.Add(Me.btnImp)
        Me.GroupBox4.Controls.Add(Me.rbtRem)
        Me.GroupBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.GroupBox4.Location = New System.Drawing.Point(198, 243)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(186, 41)
        Me.GroupBox4.TabIndex = 5
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Импорт данных"
        '
        'btnImp
        '
        Me.btnImp.Image = CType(resources.GetObject("btnImp.Image"), System.Drawing.Image)
        Me.btnImp.Location = New System.Drawing.Point(153, 11)
        Me.btnImp.Name = "btnImp"
        Me.btnImp.Size = New System.Drawing.Size(24, 24)
        Me.btnImp.TabIndex = 4
        Me.btnImp.UseMnemonic = False
        Me.btnImp.UseVisualStyleBackColor = True
        '
        'rbtRem
        '
        Me.rbtRem.AutoSize = True
        Me.rbtRem.Checked = True
        Me.rbtRem.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.rbtRem.Location = New System.Drawing.Point(5, 15)
        Me.rbtRem.Name = "rbtRem"
        Me.rbtRem.Size = New System.Drawing.Size(121, 17)
        Me.rbtRem.TabIndex = 3
        Me.rbtRem.TabStop = True
        Me.rbtRem.Text = "в формате РЭММА"
        Me.rbtRem.UseVisualStyleBackColor = True
        '
        'txtSearch
        '
        Me.txtSearch.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtSearch.Location = New System.Drawing.Point(112, 14)
        Me.txtSearch.Name = "txtSearch"
        Me.txtSearch.Size = New System.Drawing.Size(193, 20)
        Me.txtSearch.TabIndex = 10
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.lblSearch)
        Me.GroupBox5.Controls.Add(Me.btnFilt)
        Me.GroupBox5.Controls.Add(Me.btnSearch)
        Me.GroupBox5.Controls.Add(Me.txtSearch)
        Me.GroupBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.GroupBox5.Location = New System.Drawing.Point(8, 155)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(376, 39)
        Me.GroupBox5.TabIndex = 11
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Поиск"
        '
        'btnSearch
        '
        Me.btnSearch.Image = CType(resources.GetObject("btnSearch.Image"), System.Drawing.Image)
        Me.btnSearch.Location = New System.Drawing.Point(311, 11)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(25, 25)
        Me.btnSearch.TabIndex = 11
        Me.btnSearch.UseVisualStyleBackColor = True
        '
        'btnFilt
        '
        Me.btnFilt.Image = CType(resources.GetObject("btnFilt.Image"), System.Drawing.Image)
        Me.btnFilt.Location = New System.Drawing.Point(342, 11)
        Me.btnFilt.Name = "btnFilt"
        Me.btnFilt.Size = New System.Drawing.Size(24, 25)
        Me.btnFilt.TabIndex = 12
        Me.btnFilt.UseVisualStyleBackColor = True
        '
        'lblSearch
        '
        Me.lblSearch.AutoSize = True
        Me.lblSearch.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblSearch.Location = New System.Drawing.Point(52, 17)
        Me.lblSearch.Name = "lblSearch"
        Me.lblSearch.Size = New System.Drawing.Size(54, 13)
        Me.lblSearch.TabIndex = 13
        Me.lblSearch.Text = "Искать:"
        '
        'frmBrouser
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(544, 286)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox6)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmBrouser"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Каталог образцов"
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents txtDescr1 As System.Windows.Forms.TextBox
    Friend WithEvents txtLoc As System.Windows.Forms.TextBox
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents txtSampNo As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents txtRecPos As System.Windows.Forms.TextBox
    Friend WithEvents btnNext As System.Windows.Forms.Button
    Friend WithEvents btnAdNew As System.Windows.Forms.Button
    Friend WithEvents btnDel As System.Windows.Forms.Button
    Friend WithEvents txtNGarn As System.Windows.Forms.TextBox
    Friend WithEvents btnGarn As System.Windows.Forms.Button
    Friend WithEvents btnOk As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents btnAmf As System.Windows.Forms.Button
    Friend WithEvents txtNAmf As System.Windows.Forms.TextBox
    Friend WithEvents btnPyr As System.Windows.Forms.Button
    Friend WithEvents txtNPyr As System.Windows.Forms.TextBox
    Friend WithEvents btnFs As System.Windows.Forms.Button
    Friend WithEvents txtNFs As System.Windows.Forms.TextBox
    Friend WithEvents btnMic As System.Windows.Forms.Button
    Friend WithEvents txtNMic As System.Windows.Forms.TextBox
    Friend WithEvents btnRocks As System.Windows.Forms.Button
    Friend WithEvents txtNRocks As System.Windows.Forms.TextBox
    Friend WithEvents btnNoname As System.Windows.Forms.Button
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents cmbTerm As System.Windows.Forms.ComboBox
    Friend WithEvents btnSens As System.Windows.Forms.Button
    Friend WithEvents btnPrev As System.Windows.Forms.Button
    Friend WithEvents btnFirst As System.Windows.Forms.Button
    Friend WithEvents btnLast As System.Windows.Forms.Button
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents btnImp As System.Windows.Forms.Button
    Friend WithEvents rbtRem As System.Windows.Forms.RadioButton
    Friend WithEvents cbxSelect As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents txtSearch As System.Windows.Forms.TextBox
    Friend WithEvents btnSearch As System.Windows.Forms.Button
    Friend WithEvents btnFilt As System.Windows.Forms.Button
    Friend WithEvents lblSearch As System.Windows.Forms.Label
    Friend WithEvents txtNnoname As System.Windows.Forms.TextBox
End Class
