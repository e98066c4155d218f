Partial Class frmNoname
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmNoname))
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.btnClose = New System.Windows.Forms.Button
        Me.txtRecPos = New System.Windows.Forms.TextBox
        Me.btnPrev = New System.Windows.Forms.Button
        Me.btnNext = New System.Windows.Forms.Button
        Me.btnAdNew = New System.Windows.Forms.Button
        Me.btnDel = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.txtOcalc = New System.Windows.Forms.TextBox
        Me.lblOcalc = New System.Windows.Forms.Label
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
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.lblOH = New System.Windows.Forms.Label
        Me.txtOH = New System.Windows.Forms.TextBox
        Me.lblK = New System.Windows.Forms.Label
        Me.lblNa = New System.Windows.Forms.Label
        Me.lblCa = New System.Windows.Forms.Label
        Me.lblMg = New System.Windows.Forms.Label
        Me.lblMn = New System.Windows.Forms.Label
        Me.lblFe = New System.Windows.Forms.Label
        Me.lblFei = New System.Windows.Forms.Label
        Me.lblCr = New System.Windows.Forms.Label
        Me.lblAl = New System.Windows.Forms.Label
        Me.lblTi = New System.Windows.Forms.Label
        Me.lblSi = New System.Windows.Forms.Label
        Me.txtK = New System.Windows.Forms.TextBox
        Me.txtNa = New System.Windows.Forms.TextBox
        Me.txtCa = New System.Windows.Forms.TextBox
        Me.txtMg = New System.Windows.Forms.TextBox
        Me.txtMn = New System.Windows.Forms.TextBox
        Me.txtFe = New System.Windows.Forms.TextBox
        Me.txtFei = New System.Windows.Forms.TextBox
        Me.txtCr = New System.Windows.Forms.TextBox
        Me.txtAl = New System.Windows.Forms.TextBox
        Me.txtTi = New System.Windows.Forms.TextBox
        Me.txtSi = New System.Windows.Forms.TextBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.btnOk = New System.Windows.Forms.Button
        Me.btnCalc = New System.Windows.Forms.Button
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.lblXca = New System.Windows.Forms.Label
        Me.lblXmn = New System.Windows.Forms.Label
        Me.lblXfe = New System.Windows.Forms.Label
        Me.txtXca = New System.Windows.Forms.TextBox
        Me.txtXmn = New System.Windows.Forms.TextBox
        Me.txtXfe = New System.Windows.Forms.TextBox
        Me.lblXmg = New System.Windows.Forms.Label
        Me.txtXmg = New System.Windows.Forms.TextBox
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.btnMic = New System.Windows.Forms.Button
        Me.btnFs = New System.Windows.Forms.Button
        Me.btnPyr = New System.Windows.Forms.Button
        Me.btnAmf = New System.Windows.Forms.Button
        Me.btnGart = New System.Windows.Forms.Button
        Me.GroupBox9 = New System.Windows.Forms.GroupBox
        Me.lblAnlNo = New System.Windows.Forms.Label
        Me.txtAnlNo = New System.Windows.Forms.TextBox
        Me.lblDescr2 = New System.Windows.Forms.Label
        Me.txtDescr2 = New System.Windows.Forms.TextBox
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.lblDescr1 = New System.Windows.Forms.Label
        Me.txtDescr1 = New System.Windows.Forms.TextBox
        Me.lblSampNo = New System.Windows.Forms.Label
        Me.txtSampNo = New System.Windows.Forms.TextBox
        Me.GroupBox10 = New System.Windows.Forms.GroupBox
        Me.btnSetPrint = New System.Windows.Forms.Button
        Me.btnPrevPrint = New System.Windows.Forms.Button
        Me.btnPrint = New System.Windows.Forms.Button
        Me.cbxSelect = New System.Windows.Forms.CheckBox
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox6
        '
        Me.GroupBox6.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GroupBox6.Controls.Add(Me.btnClose)
        Me.GroupBox6.Controls.Add(Me.txtRecPos)
        Me.GroupBox6.Controls.Add(Me.btnPrev)
        Me.GroupBox6.Controls.Add(Me.btnNext)
        Me.GroupBox6.Controls.Add(Me.btnAdNew)
        Me.GroupBox6.Controls.Add(Me.btnDel)
        Me.GroupBox6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.GroupBox6.Location = New System.Drawing.Point(126, 431)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(206, 80)
        Me.GroupBox6.TabIndex = 40
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "База данных"
        '
        'btnClose
        '
        Me.btnClose.BackColor = System.Drawing.SystemColors.Control
        Me.btnClose.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnClose.Location = New System.Drawing.Point(127, 54)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(51, 24)
        Me.btnClose.TabIndex = 21
        Me.btnClose.Text = "Close"
        Me.btnClose.UseVisualStyleBackColor = False
        '
        'txtRecPos
        '
        Me.txtRecPos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtRecPos.Location = New System.Drawing.Point(48, 19)
        Me.txtRecPos.Name = "txtRecPos"
        Me.txtRecPos.ReadOnly = True
        Me.txtRecPos.Size = New System.Drawing.Size(120, 20)
        Me.txtRecPos.TabIndex = 16
        Me.txtRecPos.Text = "Запись"
        '
        'btnPrev
        '
        Me.btnPrev.BackColor = System.Drawing.SystemColors.Control
        Me.btnPrev.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnPrev.Image = CType(resources.GetObject("btnPrev.Image"), System.Drawing.Image)
        Me.btnPrev.Location = New System.Drawing.Point(24, 19)
        Me.btnPrev.Name = "btnPrev"
        Me.btnPrev.Size = New System.Drawing.Size(24, 24)
        Me.btnPrev.TabIndex = 17
        Me.btnPrev.UseVisualStyleBackColor = False
        '
        'btnNext
        '
        Me.btnNext.BackColor = System.Drawing.SystemColors.Control
        Me.btnNext.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnNext.Image = CType(resources.GetObject("btnNext.Image"), System.Drawing.Image)
        Me.btnNext.Location = New System.Drawing.Point(168, 19)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(24, 24)
        Me.btnNext.TabIndex = 18
        Me.btnNext.UseVisualStyleBackColor = False
        '
        'btnAdNew
        '
        Me.btnAdNew.BackColor = System.Drawing.SystemColors.Control
        Me.btnAdNew.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnAdNew.Location = New System.Drawing.Point(39, 54)
        Me.btnAdNew.Name = "btnAdNew"
        Me.btnAdNew.Size = New System.Drawing.Size(43, 24)
        Me.btnAdNew.TabIndex = 19
        Me.btnAdNew.Text = "New"
        Me.btnAdNew.UseVisualStyleBackColor = False
        '
        'btnDel
        '
        Me.btnDel.BackColor = System.Drawing.SystemColors.Control
        Me.btnDel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnDel.Location = New System.Drawing.Point(87, 54)
        Me.btnDel.Name = "btnDel"
        Me.btnDel.Size = New System.Drawing.Size(35, 24)
        Me.btnDel.TabIndex = 20
        Me.btnDel.Text = "Del"
        Me.btnDel.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.SystemColors.Info
        Me.GroupBox1.Controls.Add(Me.txtOcalc)
        Me.GroupBox1.Controls.Add(Me.lblOcalc)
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
        Me.GroupBox1.Location = New System.Drawing.Point(0, 94)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(124, 387)
        Me.GroupBox1.TabIndex = 42
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Введите:"
        '
        'txtOcalc
        '
        Me.txtOcalc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtOcalc.Location = New System.Drawing.Point(72, 361)
        Me.txtOcalc.Name = "txtOcalc"
        Me.txtOcalc.Size = New System.Drawing.Size(45, 20)
        Me.txtOcalc.TabIndex = 28
        Me.txtOcalc.Text = "24"
        '
        'lblOcalc
        '
        Me.lblOcalc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblOcalc.Location = New System.Drawing.Point(8, 364)
        Me.lblOcalc.Name = "lblOcalc"
        Me.lblOcalc.Size = New System.Drawing.Size(55, 15)
        Me.lblOcalc.TabIndex = 27
        Me.lblOcalc.Text = "О расч."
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
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GroupBox2.Controls.Add(Me.lblOH)
        Me.GroupBox2.Controls.Add(Me.txtOH)
        Me.GroupBox2.Controls.Add(Me.lblK)
        Me.GroupBox2.Controls.Add(Me.lblNa)
        Me.GroupBox2.Controls.Add(Me.lblCa)
        Me.GroupBox2.Controls.Add(Me.lblMg)
        Me.GroupBox2.Controls.Add(Me.lblMn)
        Me.GroupBox2.Controls.Add(Me.lblFe)
        Me.GroupBox2.Controls.Add(Me.lblFei)
        Me.GroupBox2.Controls.Add(Me.lblCr)
        Me.GroupBox2.Controls.Add(Me.lblAl)
        Me.GroupBox2.Controls.Add(Me.lblTi)
        Me.GroupBox2.Controls.Add(Me.lblSi)
        Me.GroupBox2.Controls.Add(Me.txtK)
        Me.GroupBox2.Controls.Add(Me.txtNa)
        Me.GroupBox2.Controls.Add(Me.txtCa)
        Me.GroupBox2.Controls.Add(Me.txtMg)
        Me.GroupBox2.Controls.Add(Me.txtMn)
        Me.GroupBox2.Controls.Add(Me.txtFe)
        Me.GroupBox2.Controls.Add(Me.txtFei)
        Me.GroupBox2.Controls.Add(Me.txtCr)
        Me.GroupBox2.Controls.Add(Me.txtAl)
        Me.GroupBox2.Controls.Add(Me.txtTi)
        Me.GroupBox2.Controls.Add(Me.txtSi)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(126, 94)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(104, 339)
        Me.GroupBox2.TabIndex = 43
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Ф.к."
        '
        'lblOH
        '
        Me.lblOH.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblOH.Location = New System.Drawing.Point(10, 298)
        Me.lblOH.Name = "lblOH"
        Me.lblOH.Size = New System.Drawing.Size(32, 16)
        Me.lblOH.TabIndex = 23
        Me.lblOH.Text = "OH"
        '
        'txtOH
        '
        Me.txtOH.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtOH.Location = New System.Drawing.Point(50, 298)
        Me.txtOH.Name = "txtOH"
        Me.txtOH.ReadOnly = True
        Me.txtOH.Size = New System.Drawing.Size(48, 20)
        Me.txtOH.TabIndex = 22
        '
        'lblK
        '
        Me.lblK.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblK.Location = New System.Drawing.Point(10, 272)
        Me.lblK.Name = "lblK"
        Me.lblK.Size = New System.Drawing.Size(32, 16)
        Me.lblK.TabIndex = 21
        Me.lblK.Text = "K"
        '
        'lblNa
        '
        Me.lblNa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblNa.Location = New System.Drawing.Point(10, 248)
        Me.lblNa.Name = "lblNa"
        Me.lblNa.Size = New System.Drawing.Size(32, 16)
        Me.lblNa.TabIndex = 20
        Me.lblNa.Text = "Na"
        '
        'lblCa
        '
        Me.lblCa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblCa.Location = New System.Drawing.Point(10, 224)
        Me.lblCa.Name = "lblCa"
        Me.lblCa.Size = New System.Drawing.Size(32, 16)
        Me.lblCa.TabIndex = 19
        Me.lblCa.Text = "Ca"
        '
        'lblMg
        '
        Me.lblMg.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblMg.Location = New System.Drawing.Point(10, 200)
        Me.lblMg.Name = "lblMg"
        Me.lblMg.Size = New System.Drawing.Size(32, 16)
        Me.lblMg.TabIndex = 18
        Me.lblMg.Text = "Mg"
        '
        'lblMn
        '
        Me.lblMn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblMn.Location = New System.Drawing.Point(10, 176)
        Me.lblMn.Name = "lblMn"
        Me.lblMn.Size = New System.Drawing.Size(32, 16)
        Me.lblMn.TabIndex = 17
        Me.lblMn.Text = "Mn"
        '
        'lblFe
        '
        Me.lblFe.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblFe.Location = New System.Drawing.Point(10, 152)
        Me.lblFe.Name = "lblFe"
        Me.lblFe.Size = New System.Drawing.Size(32, 16)
        Me.lblFe.TabIndex = 16
        Me.lblFe.Text = "Fe"
        '
        'lblFei
        '
        Me.lblFei.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblFei.Location = New System.Drawing.Point(10, 128)
        Me.lblFei.Name = "lblFei"
        Me.lblFei.Size = New System.Drawing.Size(32, 16)
        Me.lblFei.TabIndex = 15
        Me.lblFei.Text = "Fe3+"
        '
        'lblCr
        '
        Me.lblCr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblCr.Location = New System.Drawing.Point(10, 104)
        Me.lblCr.Name = "lblCr"
        Me.lblCr.Size = New System.Drawing.Size(32, 16)
        Me.lblCr.TabIndex = 14
        Me.lblCr.Text = "Cr"
        '
        'lblAl
        '
        Me.lblAl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblAl.Location = New System.Drawing.Point(10, 80)
        Me.lblAl.Name = "lblAl"
        Me.lblAl.Size = New System.Drawing.Size(32, 16)
        Me.lblAl.TabIndex = 13
        Me.lblAl.Text = "Al"
        '
        'lblTi
        '
        Me.lblTi.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblTi.Location = New System.Drawing.Point(10, 56)
        Me.lblTi.Name = "lblTi"
        Me.lblTi.Size = New System.Drawing.Size(32, 16)
        Me.lblTi.TabIndex = 12
        Me.lblTi.Text = "Ti"
        '
        'lblSi
        '
        Me.lblSi.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblSi.Location = New System.Drawing.Point(10, 32)
        Me.lblSi.Name = "lblSi"
        Me.lblSi.Size = New System.Drawing.Size(32, 16)
        Me.lblSi.TabIndex = 11
        Me.lblSi.Text = "Si"
        '
        'txtK
        '
        Me.txtK.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtK.Location = New System.Drawing.Point(50, 272)
        Me.txtK.Name = "txtK"
        Me.txtK.ReadOnly = True
        Me.txtK.Size = New System.Drawing.Size(48, 20)
        Me.txtK.TabIndex = 10
        '
        'txtNa
        '
        Me.txtNa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtNa.Location = New System.Drawing.Point(50, 248)
        Me.txtNa.Name = "txtNa"
        Me.txtNa.ReadOnly = True
        Me.txtNa.Size = New System.Drawing.Size(48, 20)
        Me.txtNa.TabIndex = 9
        '
        'txtCa
        '
        Me.txtCa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtCa.Location = New System.Drawing.Point(50, 224)
        Me.txtCa.Name = "txtCa"
        Me.txtCa.ReadOnly = True
        Me.txtCa.Size = New System.Drawing.Size(48, 20)
        Me.txtCa.TabIndex = 8
        '
        'txtMg
        '
        Me.txtMg.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtMg.Location = New System.Drawing.Point(50, 200)
        Me.txtMg.Name = "txtMg"
        Me.txtMg.ReadOnly = True
        Me.txtMg.Size = New System.Drawing.Size(48, 20)
        Me.txtMg.TabIndex = 7
        '
        'txtMn
        '
        Me.txtMn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtMn.Location = New System.Drawing.Point(50, 176)
        Me.txtMn.Name = "txtMn"
        Me.txtMn.ReadOnly = True
        Me.txtMn.Size = New System.Drawing.Size(48, 20)
        Me.txtMn.TabIndex = 6
        '
        'txtFe
        '
        Me.txtFe.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtFe.Location = New System.Drawing.Point(50, 152)
        Me.txtFe.Name = "txtFe"
        Me.txtFe.ReadOnly = True
        Me.txtFe.Size = New System.Drawing.Size(48, 20)
        Me.txtFe.TabIndex = 5
        '
        'txtFei
        '
        Me.txtFei.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtFei.Location = New System.Drawing.Point(50, 128)
        Me.txtFei.Name = "txtFei"
        Me.txtFei.ReadOnly = True
        Me.txtFei.Size = New System.Drawing.Size(48, 20)
        Me.txtFei.TabIndex = 4
        '
        'txtCr
        '
        Me.txtCr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtCr.Location = New System.Drawing.Point(50, 104)
        Me.txtCr.Name = "txtCr"
        Me.txtCr.ReadOnly = True
        Me.txtCr.Size = New System.Drawing.Size(48, 20)
        Me.txtCr.TabIndex = 3
        '
        'txtAl
        '
        Me.txtAl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtAl.Location = New System.Drawing.Point(50, 80)
        Me.txtAl.Name = "txtAl"
        Me.txtAl.ReadOnly = True
        Me.txtAl.Size = New System.Drawing.Size(48, 20)
        Me.txtAl.TabIndex = 2
        '
        'txtTi
        '
        Me.txtTi.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtTi.Location = New System.Drawing.Point(50, 56)
        Me.txtTi.Name = "txtTi"
        Me.txtTi.ReadOnly = True
        Me.txtTi.Size = New System.Drawing.Size(48, 20)
        Me.txtTi.TabIndex = 1
        '
        'txtSi
        '
        Me.txtSi.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtSi.Location = New System.Drawing.Point(50, 32)
        Me.txtSi.Name = "txtSi"
        Me.txtSi.ReadOnly = True
        Me.txtSi.Size = New System.Drawing.Size(48, 20)
        Me.txtSi.TabIndex = 0
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.Control
        Me.Panel1.Controls.Add(Me.btnOk)
        Me.Panel1.Controls.Add(Me.btnCalc)
        Me.Panel1.Location = New System.Drawing.Point(8, 487)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(116, 24)
        Me.Panel1.TabIndex = 44
        '
        'btnOk
        '
        Me.btnOk.BackColor = System.Drawing.SystemColors.Control
        Me.btnOk.Location = New System.Drawing.Point(0, 0)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(32, 24)
        Me.btnOk.TabIndex = 15
        Me.btnOk.Text = "Ok"
        Me.btnOk.UseVisualStyleBackColor = False
        '
        'btnCalc
        '
        Me.btnCalc.BackColor = System.Drawing.SystemColors.Control
        Me.btnCalc.Enabled = False
        Me.btnCalc.Location = New System.Drawing.Point(56, -1)
        Me.btnCalc.Name = "btnCalc"
        Me.btnCalc.Size = New System.Drawing.Size(60, 24)
        Me.btnCalc.TabIndex = 16
        Me.btnCalc.Text = "Считать"
        Me.btnCalc.UseVisualStyleBackColor = False
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GroupBox3.Controls.Add(Me.lblXca)
        Me.GroupBox3.Controls.Add(Me.lblXmn)
        Me.GroupBox3.Controls.Add(Me.lblXfe)
        Me.GroupBox3.Controls.Add(Me.txtXca)
        Me.GroupBox3.Controls.Add(Me.txtXmn)
        Me.GroupBox3.Controls.Add(Me.txtXfe)
        Me.GroupBox3.Controls.Add(Me.lblXmg)
        Me.GroupBox3.Controls.Add(Me.txtXmg)
        Me.GroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(230, 95)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(102, 338)
        Me.GroupBox3.TabIndex = 45
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Модули"
        '
        'lblXca
        '
        Me.lblXca.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblXca.Location = New System.Drawing.Point(6, 109)
        Me.lblXca.Name = "lblXca"
        Me.lblXca.Size = New System.Drawing.Size(38, 16)
        Me.lblXca.TabIndex = 45
        Me.lblXca.Text = "XCa"
        '
        'lblXmn
        '
        Me.lblXmn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblXmn.Location = New System.Drawing.Point(6, 83)
        Me.lblXmn.Name = "lblXmn"
        Me.lblXmn.Size = New System.Drawing.Size(38, 16)
        Me.lblXmn.TabIndex = 44
        Me.lblXmn.Text = "XMn"
        '
        'lblXfe
        '
        Me.lblXfe.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblXfe.Location = New System.Drawing.Point(6, 31)
        Me.lblXfe.Name = "lblXfe"
        Me.lblXfe.Size = New System.Drawing.Size(38, 16)
        Me.lblXfe.TabIndex = 43
        Me.lblXfe.Text = "XFe"
        '
        'txtXca
        '
        Me.txtXca.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtXca.Location = New System.Drawing.Point(50, 103)
        Me.txtXca.Name = "txtXca"
        Me.txtXca.ReadOnly = True
        Me.txtXca.Size = New System.Drawing.Size(46, 20)
        Me.txtXca.TabIndex = 42
        '
        'txtXmn
        '
        Me.txtXmn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtXmn.Location = New System.Drawing.Point(50, 79)
        Me.txtXmn.Name = "txtXmn"
        Me.txtXmn.ReadOnly = True
        Me.txtXmn.Size = New System.Drawing.Size(46, 20)
        Me.txtXmn.TabIndex = 41
        '
        'txtXfe
        '
        Me.txtXfe.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtXfe.Location = New System.Drawing.Point(50, 31)
        Me.txtXfe.Name = "txtXfe"
        Me.txtXfe.ReadOnly = True
        Me.txtXfe.Size = New System.Drawing.Size(46, 20)
        Me.txtXfe.TabIndex = 40
        '
        'lblXmg
        '
        Me.lblXmg.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblXmg.Location = New System.Drawing.Point(6, 59)
        Me.lblXmg.Name = "lblXmg"
        Me.lblXmg.Size = New System.Drawing.Size(38, 16)
        Me.lblXmg.TabIndex = 39
        Me.lblXmg.Text = "XMg"
        '
        'txtXmg
        '
        Me.txtXmg.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtXmg.Location = New System.Drawing.Point(50, 55)
        Me.txtXmg.Name = "txtXmg"
        Me.txtXmg.ReadOnly = True
        Me.txtXmg.Size = New System.Drawing.Size(46, 20)
        Me.txtXmg.TabIndex = 38
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GroupBox4.Controls.Add(Me.btnMic)
        Me.GroupBox4.Controls.Add(Me.btnFs)
        Me.GroupBox4.Controls.Add(Me.btnPyr)
        Me.GroupBox4.Controls.Add(Me.btnAmf)
        Me.GroupBox4.Controls.Add(Me.btnGart)
        Me.GroupBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.GroupBox4.Location = New System.Drawing.Point(332, 94)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(202, 367)
        Me.GroupBox4.TabIndex = 46
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Пересчитать как..."
        '
        'btnMic
        '
        Me.btnMic.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnMic.Location = New System.Drawing.Point(25, 159)
        Me.btnMic.Name = "btnMic"
        Me.btnMic.Size = New System.Drawing.Size(153, 25)
        Me.btnMic.TabIndex = 4
        Me.btnMic.Text = "Слюда"
        Me.btnMic.UseVisualStyleBackColor = True
        '
        'btnFs
        '
        Me.btnFs.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnFs.Location = New System.Drawing.Point(25, 128)
        Me.btnFs.Name = "btnFs"
        Me.btnFs.Size = New System.Drawing.Size(153, 25)
        Me.btnFs.TabIndex = 3
        Me.btnFs.Text = "Полевой шпат"
        Me.btnFs.UseVisualStyleBackColor = True
        '
        'btnPyr
        '
        Me.btnPyr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnPyr.Location = New System.Drawing.Point(25, 97)
        Me.btnPyr.Name = "btnPyr"
        Me.btnPyr.Size = New System.Drawing.Size(153, 25)
        Me.btnPyr.TabIndex = 2
        Me.btnPyr.Text = "Пироксен"
        Me.btnPyr.UseVisualStyleBackColor = True
        '
        'btnAmf
        '
        Me.btnAmf.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnAmf.Location = New System.Drawing.Point(25, 66)
        Me.btnAmf.Name = "btnAmf"
        Me.btnAmf.Size = New System.Drawing.Size(153, 25)
        Me.btnAmf.TabIndex = 1
        Me.btnAmf.Text = "Амфибол"
        Me.btnAmf.UseVisualStyleBackColor = True
        '
        'btnGart
        '
        Me.btnGart.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnGart.Location = New System.Drawing.Point(25, 35)
        Me.btnGart.Name = "btnGart"
        Me.btnGart.Size = New System.Drawing.Size(153, 25)
        Me.btnGart.TabIndex = 0
        Me.btnGart.Text = "Гранат"
        Me.btnGart.UseVisualStyleBackColor = True
        '
        'GroupBox9
        '
        Me.GroupBox9.BackColor = System.Drawing.SystemColors.Info
        Me.GroupBox9.Controls.Add(Me.cbxSelect)
        Me.GroupBox9.Controls.Add(Me.lblAnlNo)
        Me.GroupBox9.Controls.Add(Me.txtAnlNo)
        Me.GroupBox9.Controls.Add(Me.lblDescr2)
        Me.GroupBox9.Controls.Add(Me.txtDescr2)
        Me.GroupBox9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.GroupBox9.Location = New System.Drawing.Point(0, 41)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(534, 51)
        Me.GroupBox9.TabIndex = 53
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "Анализ"
        '
        'lblAnlNo
        '
        Me.lblAnlNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblAnlNo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAnlNo.Location = New System.Drawing.Point(5, 13)
        Me.lblAnlNo.Name = "lblAnlNo"
        Me.lblAnlNo.Size = New System.Drawing.Size(82, 20)
        Me.lblAnlNo.TabIndex = 12
        Me.lblAnlNo.Text = "Код анализа"
        '
        'txtAnlNo
        '
        Me.txtAnlNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtAnlNo.Location = New System.Drawing.Point(93, 10)
        Me.txtAnlNo.Name = "txtAnlNo"
        Me.txtAnlNo.Size = New System.Drawing.Size(115, 20)
        Me.txtAnlNo.TabIndex = 11
        '
        'lblDescr2
        '
        Me.lblDescr2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblDescr2.Location = New System.Drawing.Point(227, 13)
        Me.lblDescr2.Name = "lblDescr2"
        Me.lblDescr2.Size = New System.Drawing.Size(48, 16)
        Me.lblDescr2.TabIndex = 10
        Me.lblDescr2.Text = "Descr2"
        '
        'txtDescr2
        '
        Me.txtDescr2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtDescr2.Location = New System.Drawing.Point(280, 10)
        Me.txtDescr2.Multiline = True
        Me.txtDescr2.Name = "txtDescr2"
        Me.txtDescr2.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtDescr2.Size = New System.Drawing.Size(251, 32)
        Me.txtDescr2.TabIndex = 9
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Panel2.Controls.Add(Me.lblDescr1)
        Me.Panel2.Controls.Add(Me.txtDescr1)
        Me.Panel2.Controls.Add(Me.lblSampNo)
        Me.Panel2.Controls.Add(Me.txtSampNo)
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(534, 38)
        Me.Panel2.TabIndex = 52
        '
        'lblDescr1
        '
        Me.lblDescr1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblDescr1.Location = New System.Drawing.Point(203, 11)
        Me.lblDescr1.Name = "lblDescr1"
        Me.lblDescr1.Size = New System.Drawing.Size(48, 16)
        Me.lblDescr1.TabIndex = 8
        Me.lblDescr1.Text = "Descr1"
        '
        'txtDescr1
        '
        Me.txtDescr1.Location = New System.Drawing.Point(253, 3)
        Me.txtDescr1.Multiline = True
        Me.txtDescr1.Name = "txtDescr1"
        Me.txtDescr1.ReadOnly = True
        Me.txtDescr1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtDescr1.Size = New System.Drawing.Size(278, 32)
        Me.txtDescr1.TabIndex = 7
        '
        'lblSampNo
        '
        Me.lblSampNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblSampNo.Location = New System.Drawing.Point(8, 8)
        Me.lblSampNo.Name = "lblSampNo"
        Me.lblSampNo.Size = New System.Drawing.Size(56, 16)
        Me.lblSampNo.TabIndex = 2
        Me.lblSampNo.Text = "Проба №"
        '
        'txtSampNo
        '
        Me.txtSampNo.Location = New System.Drawing.Point(64, 8)
        Me.txtSampNo.Name = "txtSampNo"
        Me.txtSampNo.ReadOnly = True
        Me.txtSampNo.Size = New System.Drawing.Size(128, 20)
        Me.txtSampNo.TabIndex = 0
        '
        'GroupBox10
        '
        Me.GroupBox10.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GroupBox10.Controls.Add(Me.btnSetPrint)
        Me.GroupBox10.Controls.Add(Me.btnPrevPrint)
        Me.GroupBox10.Controls.Add(Me.btnPrint)
        Me.GroupBox10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.GroupBox10.Location = New System.Drawing.Point(332, 467)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(202, 44)
        Me.GroupBox10.TabIndex = 56
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "Печать"
        '
        'btnSetPrint
        '
        Me.btnSetPrint.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnSetPrint.Image = CType(resources.GetObject("btnSetPrint.Image"), System.Drawing.Image)
        Me.btnSetPrint.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSetPrint.Location = New System.Drawing.Point(132, 19)
        Me.btnSetPrint.Name = "btnSetPrint"
        Me.btnSetPrint.Size = New System.Drawing.Size(67, 23)
        Me.btnSetPrint.TabIndex = 54
        Me.btnSetPrint.Text = "Settings"
        Me.btnSetPrint.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSetPrint.UseVisualStyleBackColor = True
        '
        'btnPrevPrint
        '
        Me.btnPrevPrint.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnPrevPrint.Image = CType(resources.GetObject("btnPrevPrint.Image"), System.Drawing.Image)
        Me.btnPrevPrint.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnPrevPrint.Location = New System.Drawing.Point(67, 19)
        Me.btnPrevPrint.Name = "btnPrevPrint"
        Me.btnPrevPrint.Size = New System.Drawing.Size(62, 23)
        Me.btnPrevPrint.TabIndex = 53
        Me.btnPrevPrint.Text = "Prevew"
        Me.btnPrevPrint.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnPrevPrint.UseVisualStyleBackColor = True
        '
        'btnPrint
        '
        Me.btnPrint.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnPrint.Image = CType(resources.GetObject("btnPrint.Image"), System.Drawing.Image)
        Me.btnPrint.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnPrint.Location = New System.Drawing.Point(6, 19)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(57, 23)
        Me.btnPrint.TabIndex = 52
        Me.btnPrint.Text = "Print"
        Me.btnPrint.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnPrint.UseVisualStyleBackColor = True
        '
        'cbxSelect
        '
        Me.cbxSelect.AutoSize = True
        Me.cbxSelect.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.cbxSelect.Location = New System.Drawing.Point(8, 30)
        Me.cbxSelect.Name = "cbxSelect"
        Me.cbxSelect.Size = New System.Drawing.Size(78, 17)
        Me.cbxSelect.TabIndex = 14
        Me.cbxSelect.Text = "Выборка"
        Me.cbxSelect.UseVisualStyleBackColor = True
        '
        'frmNoname
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(535, 514)
        Me.Controls.Add(Me.GroupBox10)
        Me.Controls.Add(Me.GroupBox9)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox6)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmNoname"
        Me.Text = "Расчет произвольного минерала"
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
