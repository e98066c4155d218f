Option Strict Off
Option Explicit On

Partial Public Class frmPyr
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPyr))
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.btnClose = New System.Windows.Forms.Button
        Me.txtRecPos = New System.Windows.Forms.TextBox
        Me.btnPrev = New System.Windows.Forms.Button
        Me.btnNext = New System.Windows.Forms.Button
        Me.btnAdNew = New System.Windows.Forms.Button
        Me.btnDel = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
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
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.lblFe2 = New System.Windows.Forms.Label
        Me.lblFe1 = New System.Windows.Forms.Label
        Me.lblAlvi = New System.Windows.Forms.Label
        Me.lblAliv = New System.Windows.Forms.Label
        Me.txtFe2 = New System.Windows.Forms.TextBox
        Me.txtFe1 = New System.Windows.Forms.TextBox
        Me.txtAlvi = New System.Windows.Forms.TextBox
        Me.txtAliv = New System.Windows.Forms.TextBox
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.lblXca = New System.Windows.Forms.Label
        Me.lblXmn = New System.Windows.Forms.Label
        Me.lblXmg = New System.Windows.Forms.Label
        Me.lblXfe = New System.Windows.Forms.Label
        Me.txtXca = New System.Windows.Forms.TextBox
        Me.txtXmn = New System.Windows.Forms.TextBox
        Me.txtXmg = New System.Windows.Forms.TextBox
        Me.txtXfe = New System.Windows.Forms.TextBox
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.lblDif = New System.Windows.Forms.Label
        Me.txtSummin = New System.Windows.Forms.TextBox
        Me.lblMin9 = New System.Windows.Forms.Label
        Me.txtMin9 = New System.Windows.Forms.TextBox
        Me.lblMin8 = New System.Windows.Forms.Label
        Me.txtMin8 = New System.Windows.Forms.TextBox
        Me.lblMin7 = New System.Windows.Forms.Label
        Me.txtMin7 = New System.Windows.Forms.TextBox
        Me.lblSummin = New System.Windows.Forms.Label
        Me.lblMin6 = New System.Windows.Forms.Label
        Me.lblMin5 = New System.Windows.Forms.Label
        Me.lblMin4 = New System.Windows.Forms.Label
        Me.lblMin3 = New System.Windows.Forms.Label
        Me.lblMin2 = New System.Windows.Forms.Label
        Me.lblMin1 = New System.Windows.Forms.Label
        Me.txtDif = New System.Windows.Forms.TextBox
        Me.txtMin5 = New System.Windows.Forms.TextBox
        Me.txtMin6 = New System.Windows.Forms.TextBox
        Me.txtMin4 = New System.Windows.Forms.TextBox
        Me.txtMin3 = New System.Windows.Forms.TextBox
        Me.txtMin2 = New System.Windows.Forms.TextBox
        Me.txtMin1 = New System.Windows.Forms.TextBox
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.lblTd = New System.Windows.Forms.Label
        Me.txtTd = New System.Windows.Forms.TextBox
        Me.lblQ = New System.Windows.Forms.Label
        Me.txtQ = New System.Windows.Forms.TextBox
        Me.lblJ = New System.Windows.Forms.Label
        Me.lblCmf = New System.Windows.Forms.Label
        Me.lblEgir = New System.Windows.Forms.Label
        Me.lblJad = New System.Windows.Forms.Label
        Me.lblWoll = New System.Windows.Forms.Label
        Me.lblFslt = New System.Windows.Forms.Label
        Me.lblEnst = New System.Windows.Forms.Label
        Me.txtJ = New System.Windows.Forms.TextBox
        Me.txtEgir = New System.Windows.Forms.TextBox
        Me.txtCmf = New System.Windows.Forms.TextBox
        Me.txtJad = New System.Windows.Forms.TextBox
        Me.txtWoll = New System.Windows.Forms.TextBox
        Me.txtFslt = New System.Windows.Forms.TextBox
        Me.txtEnst = New System.Windows.Forms.TextBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.btnKlassif = New System.Windows.Forms.Button
        Me.btnOk = New System.Windows.Forms.Button
        Me.btnCalc = New System.Windows.Forms.Button
        Me.txtSum = New System.Windows.Forms.TextBox
        Me.lblSum = New System.Windows.Forms.Label
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.btnDraw = New System.Windows.Forms.Button
        Me.btnDgrm = New System.Windows.Forms.Button
        Me.txtSort = New System.Windows.Forms.TextBox
        Me.lblSort = New System.Windows.Forms.Label
        Me.txtGroup = New System.Windows.Forms.TextBox
        Me.lblGroup = New System.Windows.Forms.Label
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
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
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
        Me.GroupBox6.Location = New System.Drawing.Point(235, 399)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(184, 105)
        Me.GroupBox6.TabIndex = 40
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "База данных"
        '
        'btnClose
        '
        Me.btnClose.BackColor = System.Drawing.SystemColors.Control
        Me.btnClose.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnClose.Location = New System.Drawing.Point(120, 61)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(48, 24)
        Me.btnClose.TabIndex = 21
        Me.btnClose.Text = "Close"
        Me.btnClose.UseVisualStyleBackColor = False
        '
        'txtRecPos
        '
        Me.txtRecPos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtRecPos.Location = New System.Drawing.Point(32, 16)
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
        Me.btnPrev.Location = New System.Drawing.Point(8, 16)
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
        Me.btnNext.Location = New System.Drawing.Point(152, 16)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(24, 24)
        Me.btnNext.TabIndex = 18
        Me.btnNext.UseVisualStyleBackColor = False
        '
        'btnAdNew
        '
        Me.btnAdNew.BackColor = System.Drawing.SystemColors.Control
        Me.btnAdNew.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnAdNew.Location = New System.Drawing.Point(32, 61)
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
        Me.btnDel.Location = New System.Drawing.Point(80, 61)
        Me.btnDel.Name = "btnDel"
        Me.btnDel.Size = New System.Drawing.Size(32, 24)
        Me.btnDel.TabIndex = 20
        Me.btnDel.Text = "Del"
        Me.btnDel.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.SystemColors.Info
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
        Me.GroupBox1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox1.Location = New System.Drawing.Point(2, 97)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(136, 296)
        Me.GroupBox1.TabIndex = 43
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Введите:"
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
        Me.lblInp.Location = New System.Drawing.Point(72, 16)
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
        Me.txtInput11.Size = New System.Drawing.Size(56, 20)
        Me.txtInput11.TabIndex = 10
        '
        'txtInput10
        '
        Me.txtInput10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtInput10.Location = New System.Drawing.Point(72, 248)
        Me.txtInput10.Name = "txtInput10"
        Me.txtInput10.Size = New System.Drawing.Size(56, 20)
        Me.txtInput10.TabIndex = 9
        '
        'txtInput9
        '
        Me.txtInput9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtInput9.Location = New System.Drawing.Point(72, 224)
        Me.txtInput9.Name = "txtInput9"
        Me.txtInput9.Size = New System.Drawing.Size(56, 20)
        Me.txtInput9.TabIndex = 8
        '
        'txtInput8
        '
        Me.txtInput8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtInput8.Location = New System.Drawing.Point(72, 200)
        Me.txtInput8.Name = "txtInput8"
        Me.txtInput8.Size = New System.Drawing.Size(56, 20)
        Me.txtInput8.TabIndex = 7
        '
        'txtInput7
        '
        Me.txtInput7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtInput7.Location = New System.Drawing.Point(72, 176)
        Me.txtInput7.Name = "txtInput7"
        Me.txtInput7.Size = New System.Drawing.Size(56, 20)
        Me.txtInput7.TabIndex = 6
        '
        'txtInput6
        '
        Me.txtInput6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtInput6.Location = New System.Drawing.Point(72, 152)
        Me.txtInput6.Name = "txtInput6"
        Me.txtInput6.Size = New System.Drawing.Size(56, 20)
        Me.txtInput6.TabIndex = 5
        '
        'txtInput5
        '
        Me.txtInput5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtInput5.Location = New System.Drawing.Point(72, 128)
        Me.txtInput5.Name = "txtInput5"
        Me.txtInput5.Size = New System.Drawing.Size(56, 20)
        Me.txtInput5.TabIndex = 4
        '
        'txtInput4
        '
        Me.txtInput4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtInput4.Location = New System.Drawing.Point(72, 104)
        Me.txtInput4.Name = "txtInput4"
        Me.txtInput4.Size = New System.Drawing.Size(56, 20)
        Me.txtInput4.TabIndex = 3
        '
        'txtInput3
        '
        Me.txtInput3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtInput3.Location = New System.Drawing.Point(72, 80)
        Me.txtInput3.Name = "txtInput3"
        Me.txtInput3.Size = New System.Drawing.Size(56, 20)
        Me.txtInput3.TabIndex = 2
        '
        'txtInput2
        '
        Me.txtInput2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtInput2.Location = New System.Drawing.Point(72, 56)
        Me.txtInput2.Name = "txtInput2"
        Me.txtInput2.Size = New System.Drawing.Size(56, 20)
        Me.txtInput2.TabIndex = 1
        '
        'txtInput1
        '
        Me.txtInput1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtInput1.Location = New System.Drawing.Point(72, 32)
        Me.txtInput1.Name = "txtInput1"
        Me.txtInput1.Size = New System.Drawing.Size(56, 20)
        Me.txtInput1.TabIndex = 0
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.SystemColors.ControlLight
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
        Me.GroupBox2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox2.Location = New System.Drawing.Point(144, 97)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(104, 296)
        Me.GroupBox2.TabIndex = 44
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Ф.к."
        '
        'lblK
        '
        Me.lblK.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblK.Location = New System.Drawing.Point(8, 264)
        Me.lblK.Name = "lblK"
        Me.lblK.Size = New System.Drawing.Size(32, 16)
        Me.lblK.TabIndex = 21
        Me.lblK.Text = "K"
        '
        'lblNa
        '
        Me.lblNa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblNa.Location = New System.Drawing.Point(8, 240)
        Me.lblNa.Name = "lblNa"
        Me.lblNa.Size = New System.Drawing.Size(32, 16)
        Me.lblNa.TabIndex = 20
        Me.lblNa.Text = "Na"
        '
        'lblCa
        '
        Me.lblCa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblCa.Location = New System.Drawing.Point(8, 216)
        Me.lblCa.Name = "lblCa"
        Me.lblCa.Size = New System.Drawing.Size(32, 16)
        Me.lblCa.TabIndex = 19
        Me.lblCa.Text = "Ca"
        '
        'lblMg
        '
        Me.lblMg.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblMg.Location = New System.Drawing.Point(8, 192)
        Me.lblMg.Name = "lblMg"
        Me.lblMg.Size = New System.Drawing.Size(32, 16)
        Me.lblMg.TabIndex = 18
        Me.lblMg.Text = "Mg"
        '
        'lblMn
        '
        Me.lblMn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblMn.Location = New System.Drawing.Point(8, 168)
        Me.lblMn.Name = "lblMn"
        Me.lblMn.Size = New System.Drawing.Size(32, 16)
        Me.lblMn.TabIndex = 17
        Me.lblMn.Text = "Mn"
        '
        'lblFe
        '
        Me.lblFe.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblFe.Location = New System.Drawing.Point(8, 144)
        Me.lblFe.Name = "lblFe"
        Me.lblFe.Size = New System.Drawing.Size(32, 16)
        Me.lblFe.TabIndex = 16
        Me.lblFe.Text = "Fe"
        '
        'lblFei
        '
        Me.lblFei.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblFei.Location = New System.Drawing.Point(8, 120)
        Me.lblFei.Name = "lblFei"
        Me.lblFei.Size = New System.Drawing.Size(32, 16)
        Me.lblFei.TabIndex = 15
        Me.lblFei.Text = "Fe3+"
        '
        'lblCr
        '
        Me.lblCr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblCr.Location = New System.Drawing.Point(8, 96)
        Me.lblCr.Name = "lblCr"
        Me.lblCr.Size = New System.Drawing.Size(32, 16)
        Me.lblCr.TabIndex = 14
        Me.lblCr.Text = "Cr"
        '
        'lblAl
        '
        Me.lblAl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblAl.Location = New System.Drawing.Point(8, 72)
        Me.lblAl.Name = "lblAl"
        Me.lblAl.Size = New System.Drawing.Size(32, 16)
        Me.lblAl.TabIndex = 13
        Me.lblAl.Text = "Al"
        '
        'lblTi
        '
        Me.lblTi.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblTi.Location = New System.Drawing.Point(8, 48)
        Me.lblTi.Name = "lblTi"
        Me.lblTi.Size = New System.Drawing.Size(32, 16)
        Me.lblTi.TabIndex = 12
        Me.lblTi.Text = "Ti"
        '
        'lblSi
        '
        Me.lblSi.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblSi.Location = New System.Drawing.Point(8, 24)
        Me.lblSi.Name = "lblSi"
        Me.lblSi.Size = New System.Drawing.Size(32, 16)
        Me.lblSi.TabIndex = 11
        Me.lblSi.Text = "Si"
        '
        'txtK
        '
        Me.txtK.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtK.Location = New System.Drawing.Point(48, 264)
        Me.txtK.Name = "txtK"
        Me.txtK.ReadOnly = True
        Me.txtK.Size = New System.Drawing.Size(48, 20)
        Me.txtK.TabIndex = 10
        '
        'txtNa
        '
        Me.txtNa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtNa.Location = New System.Drawing.Point(48, 240)
        Me.txtNa.Name = "txtNa"
        Me.txtNa.ReadOnly = True
        Me.txtNa.Size = New System.Drawing.Size(48, 20)
        Me.txtNa.TabIndex = 9
        '
        'txtCa
        '
        Me.txtCa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtCa.Location = New System.Drawing.Point(48, 216)
        Me.txtCa.Name = "txtCa"
        Me.txtCa.ReadOnly = True
        Me.txtCa.Size = New System.Drawing.Size(48, 20)
        Me.txtCa.TabIndex = 8
        '
        'txtMg
        '
        Me.txtMg.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtMg.Location = New System.Drawing.Point(48, 192)
        Me.txtMg.Name = "txtMg"
        Me.txtMg.ReadOnly = True
        Me.txtMg.Size = New System.Drawing.Size(48, 20)
        Me.txtMg.TabIndex = 7
        '
        'txtMn
        '
        Me.txtMn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtMn.Location = New System.Drawing.Point(48, 168)
        Me.txtMn.Name = "txtMn"
        Me.txtMn.ReadOnly = True
        Me.txtMn.Size = New System.Drawing.Size(48, 20)
        Me.txtMn.TabIndex = 6
        '
        'txtFe
        '
        Me.txtFe.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtFe.Location = New System.Drawing.Point(48, 144)
        Me.txtFe.Name = "txtFe"
        Me.txtFe.ReadOnly = True
        Me.txtFe.Size = New System.Drawing.Size(48, 20)
        Me.txtFe.TabIndex = 5
        '
        'txtFei
        '
        Me.txtFei.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtFei.Location = New System.Drawing.Point(48, 120)
        Me.txtFei.Name = "txtFei"
        Me.txtFei.ReadOnly = True
        Me.txtFei.Size = New System.Drawing.Size(48, 20)
        Me.txtFei.TabIndex = 4
        '
        'txtCr
        '
        Me.txtCr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtCr.Location = New System.Drawing.Point(48, 96)
        Me.txtCr.Name = "txtCr"
        Me.txtCr.ReadOnly = True
        Me.txtCr.Size = New System.Drawing.Size(48, 20)
        Me.txtCr.TabIndex = 3
        '
        'txtAl
        '
        Me.txtAl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtAl.Location = New System.Drawing.Point(48, 72)
        Me.txtAl.Name = "txtAl"
        Me.txtAl.ReadOnly = True
        Me.txtAl.Size = New System.Drawing.Size(48, 20)
        Me.txtAl.TabIndex = 2
        '
        'txtTi
        '
        Me.txtTi.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtTi.Location = New System.Drawing.Point(48, 48)
        Me.txtTi.Name = "txtTi"
        Me.txtTi.ReadOnly = True
        Me.txtTi.Size = New System.Drawing.Size(48, 20)
        Me.txtTi.TabIndex = 1
        '
        'txtSi
        '
        Me.txtSi.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtSi.Location = New System.Drawing.Point(48, 24)
        Me.txtSi.Name = "txtSi"
        Me.txtSi.ReadOnly = True
        Me.txtSi.Size = New System.Drawing.Size(48, 20)
        Me.txtSi.TabIndex = 0
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GroupBox3.Controls.Add(Me.lblFe2)
        Me.GroupBox3.Controls.Add(Me.lblFe1)
        Me.GroupBox3.Controls.Add(Me.lblAlvi)
        Me.GroupBox3.Controls.Add(Me.lblAliv)
        Me.GroupBox3.Controls.Add(Me.txtFe2)
        Me.GroupBox3.Controls.Add(Me.txtFe1)
        Me.GroupBox3.Controls.Add(Me.txtAlvi)
        Me.GroupBox3.Controls.Add(Me.txtAliv)
        Me.GroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.GroupBox3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox3.Location = New System.Drawing.Point(254, 97)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(124, 144)
        Me.GroupBox3.TabIndex = 45
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "По позиц.:"
        '
        'lblFe2
        '
        Me.lblFe2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblFe2.Location = New System.Drawing.Point(1, 86)
        Me.lblFe2.Name = "lblFe2"
        Me.lblFe2.Size = New System.Drawing.Size(54, 16)
        Me.lblFe2.TabIndex = 38
        Me.lblFe2.Text = "Fe3(M1)"
        '
        'lblFe1
        '
        Me.lblFe1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblFe1.Location = New System.Drawing.Point(6, 62)
        Me.lblFe1.Name = "lblFe1"
        Me.lblFe1.Size = New System.Drawing.Size(44, 16)
        Me.lblFe1.TabIndex = 37
        Me.lblFe1.Text = "Fe3(T)"
        '
        'lblAlvi
        '
        Me.lblAlvi.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblAlvi.Location = New System.Drawing.Point(12, 38)
        Me.lblAlvi.Name = "lblAlvi"
        Me.lblAlvi.Size = New System.Drawing.Size(38, 16)
        Me.lblAlvi.TabIndex = 36
        Me.lblAlvi.Text = "Al(VI)"
        '
        'lblAliv
        '
        Me.lblAliv.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblAliv.Location = New System.Drawing.Point(12, 14)
        Me.lblAliv.Name = "lblAliv"
        Me.lblAliv.Size = New System.Drawing.Size(38, 16)
        Me.lblAliv.TabIndex = 35
        Me.lblAliv.Text = "Al(IV)"
        '
        'txtFe2
        '
        Me.txtFe2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtFe2.Location = New System.Drawing.Point(61, 86)
        Me.txtFe2.Name = "txtFe2"
        Me.txtFe2.ReadOnly = True
        Me.txtFe2.Size = New System.Drawing.Size(48, 20)
        Me.txtFe2.TabIndex = 29
        '
        'txtFe1
        '
        Me.txtFe1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtFe1.Location = New System.Drawing.Point(61, 62)
        Me.txtFe1.Name = "txtFe1"
        Me.txtFe1.ReadOnly = True
        Me.txtFe1.Size = New System.Drawing.Size(48, 20)
        Me.txtFe1.TabIndex = 28
        '
        'txtAlvi
        '
        Me.txtAlvi.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtAlvi.Location = New System.Drawing.Point(61, 38)
        Me.txtAlvi.Name = "txtAlvi"
        Me.txtAlvi.ReadOnly = True
        Me.txtAlvi.Size = New System.Drawing.Size(48, 20)
        Me.txtAlvi.TabIndex = 27
        '
        'txtAliv
        '
        Me.txtAliv.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtAliv.Location = New System.Drawing.Point(61, 14)
        Me.txtAliv.Name = "txtAliv"
        Me.txtAliv.ReadOnly = True
        Me.txtAliv.Size = New System.Drawing.Size(48, 20)
        Me.txtAliv.TabIndex = 26
        '
        'GroupBox5
        '
        Me.GroupBox5.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GroupBox5.Controls.Add(Me.lblXca)
        Me.GroupBox5.Controls.Add(Me.lblXmn)
        Me.GroupBox5.Controls.Add(Me.lblXmg)
        Me.GroupBox5.Controls.Add(Me.lblXfe)
        Me.GroupBox5.Controls.Add(Me.txtXca)
        Me.GroupBox5.Controls.Add(Me.txtXmn)
        Me.GroupBox5.Controls.Add(Me.txtXmg)
        Me.GroupBox5.Controls.Add(Me.txtXfe)
        Me.GroupBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.GroupBox5.Location = New System.Drawing.Point(254, 249)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(124, 144)
        Me.GroupBox5.TabIndex = 46
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Модули"
        '
        'lblXca
        '
        Me.lblXca.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblXca.Location = New System.Drawing.Point(11, 101)
        Me.lblXca.Name = "lblXca"
        Me.lblXca.Size = New System.Drawing.Size(39, 16)
        Me.lblXca.TabIndex = 9
        Me.lblXca.Text = "X(Ca)"
        '
        'lblXmn
        '
        Me.lblXmn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblXmn.Location = New System.Drawing.Point(11, 49)
        Me.lblXmn.Name = "lblXmn"
        Me.lblXmn.Size = New System.Drawing.Size(44, 16)
        Me.lblXmn.TabIndex = 8
        Me.lblXmn.Text = "X(Mn)"
        '
        'lblXmg
        '
        Me.lblXmg.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblXmg.Location = New System.Drawing.Point(11, 75)
        Me.lblXmg.Name = "lblXmg"
        Me.lblXmg.Size = New System.Drawing.Size(44, 16)
        Me.lblXmg.TabIndex = 6
        Me.lblXmg.Text = "X(Mg)"
        '
        'lblXfe
        '
        Me.lblXfe.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblXfe.Location = New System.Drawing.Point(11, 24)
        Me.lblXfe.Name = "lblXfe"
        Me.lblXfe.Size = New System.Drawing.Size(39, 16)
        Me.lblXfe.TabIndex = 5
        Me.lblXfe.Text = "X(Fe)"
        '
        'txtXca
        '
        Me.txtXca.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtXca.Location = New System.Drawing.Point(61, 102)
        Me.txtXca.Name = "txtXca"
        Me.txtXca.ReadOnly = True
        Me.txtXca.Size = New System.Drawing.Size(48, 20)
        Me.txtXca.TabIndex = 4
        '
        'txtXmn
        '
        Me.txtXmn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtXmn.Location = New System.Drawing.Point(61, 50)
        Me.txtXmn.Name = "txtXmn"
        Me.txtXmn.ReadOnly = True
        Me.txtXmn.Size = New System.Drawing.Size(48, 20)
        Me.txtXmn.TabIndex = 3
        '
        'txtXmg
        '
        Me.txtXmg.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtXmg.Location = New System.Drawing.Point(61, 76)
        Me.txtXmg.Name = "txtXmg"
        Me.txtXmg.ReadOnly = True
        Me.txtXmg.Size = New System.Drawing.Size(48, 20)
        Me.txtXmg.TabIndex = 1
        '
        'txtXfe
        '
        Me.txtXfe.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtXfe.Location = New System.Drawing.Point(61, 24)
        Me.txtXfe.Name = "txtXfe"
        Me.txtXfe.ReadOnly = True
        Me.txtXfe.Size = New System.Drawing.Size(48, 20)
        Me.txtXfe.TabIndex = 0
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GroupBox4.Controls.Add(Me.lblDif)
        Me.GroupBox4.Controls.Add(Me.txtSummin)
        Me.GroupBox4.Controls.Add(Me.lblMin9)
        Me.GroupBox4.Controls.Add(Me.txtMin9)
        Me.GroupBox4.Controls.Add(Me.lblMin8)
        Me.GroupBox4.Controls.Add(Me.txtMin8)
        Me.GroupBox4.Controls.Add(Me.lblMin7)
        Me.GroupBox4.Controls.Add(Me.txtMin7)
        Me.GroupBox4.Controls.Add(Me.lblSummin)
        Me.GroupBox4.Controls.Add(Me.lblMin6)
        Me.GroupBox4.Controls.Add(Me.lblMin5)
        Me.GroupBox4.Controls.Add(Me.lblMin4)
        Me.GroupBox4.Controls.Add(Me.lblMin3)
        Me.GroupBox4.Controls.Add(Me.lblMin2)
        Me.GroupBox4.Controls.Add(Me.lblMin1)
        Me.GroupBox4.Controls.Add(Me.txtDif)
        Me.GroupBox4.Controls.Add(Me.txtMin5)
        Me.GroupBox4.Controls.Add(Me.txtMin6)
        Me.GroupBox4.Controls.Add(Me.txtMin4)
        Me.GroupBox4.Controls.Add(Me.txtMin3)
        Me.GroupBox4.Controls.Add(Me.txtMin2)
        Me.GroupBox4.Controls.Add(Me.txtMin1)
        Me.GroupBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.GroupBox4.Location = New System.Drawing.Point(384, 97)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(160, 296)
        Me.GroupBox4.TabIndex = 47
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Миналы"
        '
        'lblDif
        '
        Me.lblDif.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblDif.Location = New System.Drawing.Point(6, 272)
        Me.lblDif.Name = "lblDif"
        Me.lblDif.Size = New System.Drawing.Size(93, 16)
        Me.lblDif.TabIndex = 22
        Me.lblDif.Text = "Разность Si"
        '
        'txtSummin
        '
        Me.txtSummin.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtSummin.Location = New System.Drawing.Point(105, 247)
        Me.txtSummin.Name = "txtSummin"
        Me.txtSummin.ReadOnly = True
        Me.txtSummin.Size = New System.Drawing.Size(48, 20)
        Me.txtSummin.TabIndex = 21
        '
        'lblMin9
        '
        Me.lblMin9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblMin9.Location = New System.Drawing.Point(6, 221)
        Me.lblMin9.Name = "lblMin9"
        Me.lblMin9.Size = New System.Drawing.Size(93, 16)
        Me.lblMin9.TabIndex = 20
        Me.lblMin9.Text = "Mg2Si2O6"
        '
        'txtMin9
        '
        Me.txtMin9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtMin9.Location = New System.Drawing.Point(105, 221)
        Me.txtMin9.Name = "txtMin9"
        Me.txtMin9.ReadOnly = True
        Me.txtMin9.Size = New System.Drawing.Size(48, 20)
        Me.txtMin9.TabIndex = 19
        '
        'lblMin8
        '
        Me.lblMin8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblMin8.Location = New System.Drawing.Point(6, 195)
        Me.lblMin8.Name = "lblMin8"
        Me.lblMin8.Size = New System.Drawing.Size(93, 16)
        Me.lblMin8.TabIndex = 18
        Me.lblMin8.Text = "CaMgSi2O6"
        '
        'txtMin8
        '
        Me.txtMin8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtMin8.Location = New System.Drawing.Point(105, 195)
        Me.txtMin8.Name = "txtMin8"
        Me.txtMin8.ReadOnly = True
        Me.txtMin8.Size = New System.Drawing.Size(48, 20)
        Me.txtMin8.TabIndex = 17
        '
        'lblMin7
        '
        Me.lblMin7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblMin7.Location = New System.Drawing.Point(6, 169)
        Me.lblMin7.Name = "lblMin7"
        Me.lblMin7.Size = New System.Drawing.Size(93, 16)
        Me.lblMin7.TabIndex = 16
        Me.lblMin7.Text = "CaFe(2+)Si2O6"
        '
        'txtMin7
        '
        Me.txtMin7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtMin7.Location = New System.Drawing.Point(105, 169)
        Me.txtMin7.Name = "txtMin7"
        Me.txtMin7.ReadOnly = True
        Me.txtMin7.Size = New System.Drawing.Size(48, 20)
        Me.txtMin7.TabIndex = 15
        '
        'lblSummin
        '
        Me.lblSummin.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblSummin.Location = New System.Drawing.Point(8, 247)
        Me.lblSummin.Name = "lblSummin"
        Me.lblSummin.Size = New System.Drawing.Size(91, 16)
        Me.lblSummin.TabIndex = 14
        Me.lblSummin.Text = "Сумма"
        '
        'lblMin6
        '
        Me.lblMin6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblMin6.Location = New System.Drawing.Point(6, 143)
        Me.lblMin6.Name = "lblMin6"
        Me.lblMin6.Size = New System.Drawing.Size(93, 16)
        Me.lblMin6.TabIndex = 13
        Me.lblMin6.Text = "CaMnSi2O6"
        '
        'lblMin5
        '
        Me.lblMin5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblMin5.Location = New System.Drawing.Point(6, 117)
        Me.lblMin5.Name = "lblMin5"
        Me.lblMin5.Size = New System.Drawing.Size(93, 16)
        Me.lblMin5.TabIndex = 12
        Me.lblMin5.Text = "CaFe(3+)2SiO6"
        '
        'lblMin4
        '
        Me.lblMin4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblMin4.Location = New System.Drawing.Point(6, 91)
        Me.lblMin4.Name = "lblMin4"
        Me.lblMin4.Size = New System.Drawing.Size(93, 16)
        Me.lblMin4.TabIndex = 11
        Me.lblMin4.Text = "CaAl(VI+IV)2SiO6"
        '
        'lblMin3
        '
        Me.lblMin3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblMin3.Location = New System.Drawing.Point(6, 65)
        Me.lblMin3.Name = "lblMin3"
        Me.lblMin3.Size = New System.Drawing.Size(93, 16)
        Me.lblMin3.TabIndex = 10
        Me.lblMin3.Text = "Ca0.5Al(VI)Si2O6"
        '
        'lblMin2
        '
        Me.lblMin2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblMin2.Location = New System.Drawing.Point(6, 40)
        Me.lblMin2.Name = "lblMin2"
        Me.lblMin2.Size = New System.Drawing.Size(93, 16)
        Me.lblMin2.TabIndex = 9
        Me.lblMin2.Text = "CaTiAl(VI)SiO6"
        '
        'lblMin1
        '
        Me.lblMin1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblMin1.Location = New System.Drawing.Point(8, 14)
        Me.lblMin1.Name = "lblMin1"
        Me.lblMin1.Size = New System.Drawing.Size(93, 16)
        Me.lblMin1.TabIndex = 8
        Me.lblMin1.Text = "(Na,K)Al(VI)Si2O6"
        '
        'txtDif
        '
        Me.txtDif.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtDif.Location = New System.Drawing.Point(105, 272)
        Me.txtDif.Name = "txtDif"
        Me.txtDif.ReadOnly = True
        Me.txtDif.Size = New System.Drawing.Size(48, 20)
        Me.txtDif.TabIndex = 7
        '
        'txtMin5
        '
        Me.txtMin5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtMin5.Location = New System.Drawing.Point(105, 117)
        Me.txtMin5.Name = "txtMin5"
        Me.txtMin5.ReadOnly = True
        Me.txtMin5.Size = New System.Drawing.Size(48, 20)
        Me.txtMin5.TabIndex = 6
        '
        'txtMin6
        '
        Me.txtMin6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtMin6.Location = New System.Drawing.Point(105, 143)
        Me.txtMin6.Name = "txtMin6"
        Me.txtMin6.ReadOnly = True
        Me.txtMin6.Size = New System.Drawing.Size(48, 20)
        Me.txtMin6.TabIndex = 5
        '
        'txtMin4
        '
        Me.txtMin4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtMin4.Location = New System.Drawing.Point(105, 91)
        Me.txtMin4.Name = "txtMin4"
        Me.txtMin4.ReadOnly = True
        Me.txtMin4.Size = New System.Drawing.Size(48, 20)
        Me.txtMin4.TabIndex = 4
        '
        'txtMin3
        '
        Me.txtMin3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtMin3.Location = New System.Drawing.Point(105, 65)
        Me.txtMin3.Name = "txtMin3"
        Me.txtMin3.ReadOnly = True
        Me.txtMin3.Size = New System.Drawing.Size(48, 20)
        Me.txtMin3.TabIndex = 3
        '
        'txtMin2
        '
        Me.txtMin2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtMin2.Location = New System.Drawing.Point(105, 40)
        Me.txtMin2.Name = "txtMin2"
        Me.txtMin2.ReadOnly = True
        Me.txtMin2.Size = New System.Drawing.Size(48, 20)
        Me.txtMin2.TabIndex = 2
        '
        'txtMin1
        '
        Me.txtMin1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtMin1.Location = New System.Drawing.Point(105, 14)
        Me.txtMin1.Name = "txtMin1"
        Me.txtMin1.ReadOnly = True
        Me.txtMin1.Size = New System.Drawing.Size(48, 20)
        Me.txtMin1.TabIndex = 1
        '
        'GroupBox7
        '
        Me.GroupBox7.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GroupBox7.Controls.Add(Me.lblTd)
        Me.GroupBox7.Controls.Add(Me.txtTd)
        Me.GroupBox7.Controls.Add(Me.lblQ)
        Me.GroupBox7.Controls.Add(Me.txtQ)
        Me.GroupBox7.Controls.Add(Me.lblJ)
        Me.GroupBox7.Controls.Add(Me.lblCmf)
        Me.GroupBox7.Controls.Add(Me.lblEgir)
        Me.GroupBox7.Controls.Add(Me.lblJad)
        Me.GroupBox7.Controls.Add(Me.lblWoll)
        Me.GroupBox7.Controls.Add(Me.lblFslt)
        Me.GroupBox7.Controls.Add(Me.lblEnst)
        Me.GroupBox7.Controls.Add(Me.txtJ)
        Me.GroupBox7.Controls.Add(Me.txtEgir)
        Me.GroupBox7.Controls.Add(Me.txtCmf)
        Me.GroupBox7.Controls.Add(Me.txtJad)
        Me.GroupBox7.Controls.Add(Me.txtWoll)
        Me.GroupBox7.Controls.Add(Me.txtFslt)
        Me.GroupBox7.Controls.Add(Me.txtEnst)
        Me.GroupBox7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.GroupBox7.Location = New System.Drawing.Point(550, 97)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(107, 296)
        Me.GroupBox7.TabIndex = 48
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Миналы2."
        '
        'lblTd
        '
        Me.lblTd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblTd.Location = New System.Drawing.Point(6, 237)
        Me.lblTd.Name = "lblTd"
        Me.lblTd.Size = New System.Drawing.Size(67, 16)
        Me.lblTd.TabIndex = 18
        Me.lblTd.Text = "Диаграмма"
        '
        'txtTd
        '
        Me.txtTd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtTd.Location = New System.Drawing.Point(79, 237)
        Me.txtTd.Name = "txtTd"
        Me.txtTd.ReadOnly = True
        Me.txtTd.Size = New System.Drawing.Size(20, 20)
        Me.txtTd.TabIndex = 17
        '
        'lblQ
        '
        Me.lblQ.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblQ.Location = New System.Drawing.Point(8, 184)
        Me.lblQ.Name = "lblQ"
        Me.lblQ.Size = New System.Drawing.Size(27, 16)
        Me.lblQ.TabIndex = 16
        Me.lblQ.Text = "Q"
        '
        'txtQ
        '
        Me.txtQ.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtQ.Location = New System.Drawing.Point(51, 184)
        Me.txtQ.Name = "txtQ"
        Me.txtQ.ReadOnly = True
        Me.txtQ.Size = New System.Drawing.Size(48, 20)
        Me.txtQ.TabIndex = 15
        '
        'lblJ
        '
        Me.lblJ.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblJ.Location = New System.Drawing.Point(8, 160)
        Me.lblJ.Name = "lblJ"
        Me.lblJ.Size = New System.Drawing.Size(27, 16)
        Me.lblJ.TabIndex = 14
        Me.lblJ.Text = "J"
        '
        'lblCmf
        '
        Me.lblCmf.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblCmf.Location = New System.Drawing.Point(8, 136)
        Me.lblCmf.Name = "lblCmf"
        Me.lblCmf.Size = New System.Drawing.Size(37, 16)
        Me.lblCmf.TabIndex = 13
        Me.lblCmf.Text = "Cmf"
        '
        'lblEgir
        '
        Me.lblEgir.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblEgir.Location = New System.Drawing.Point(8, 112)
        Me.lblEgir.Name = "lblEgir"
        Me.lblEgir.Size = New System.Drawing.Size(37, 16)
        Me.lblEgir.TabIndex = 12
        Me.lblEgir.Text = "Aeg"
        '
        'lblJad
        '
        Me.lblJad.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblJad.Location = New System.Drawing.Point(8, 88)
        Me.lblJad.Name = "lblJad"
        Me.lblJad.Size = New System.Drawing.Size(37, 16)
        Me.lblJad.TabIndex = 11
        Me.lblJad.Text = "Jad"
        '
        'lblWoll
        '
        Me.lblWoll.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblWoll.Location = New System.Drawing.Point(8, 64)
        Me.lblWoll.Name = "lblWoll"
        Me.lblWoll.Size = New System.Drawing.Size(37, 16)
        Me.lblWoll.TabIndex = 10
        Me.lblWoll.Text = "Woll"
        '
        'lblFslt
        '
        Me.lblFslt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblFslt.Location = New System.Drawing.Point(8, 40)
        Me.lblFslt.Name = "lblFslt"
        Me.lblFslt.Size = New System.Drawing.Size(37, 16)
        Me.lblFslt.TabIndex = 9
        Me.lblFslt.Text = "Fslt"
        '
        'lblEnst
        '
        Me.lblEnst.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblEnst.Location = New System.Drawing.Point(8, 16)
        Me.lblEnst.Name = "lblEnst"
        Me.lblEnst.Size = New System.Drawing.Size(37, 16)
        Me.lblEnst.TabIndex = 8
        Me.lblEnst.Text = "Enst"
        '
        'txtJ
        '
        Me.txtJ.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtJ.Location = New System.Drawing.Point(51, 160)
        Me.txtJ.Name = "txtJ"
        Me.txtJ.ReadOnly = True
        Me.txtJ.Size = New System.Drawing.Size(48, 20)
        Me.txtJ.TabIndex = 7
        '
        'txtEgir
        '
        Me.txtEgir.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtEgir.Location = New System.Drawing.Point(51, 112)
        Me.txtEgir.Name = "txtEgir"
        Me.txtEgir.ReadOnly = True
        Me.txtEgir.Size = New System.Drawing.Size(48, 20)
        Me.txtEgir.TabIndex = 6
        '
        'txtCmf
        '
        Me.txtCmf.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtCmf.Location = New System.Drawing.Point(51, 136)
        Me.txtCmf.Name = "txtCmf"
        Me.txtCmf.ReadOnly = True
        Me.txtCmf.Size = New System.Drawing.Size(48, 20)
        Me.txtCmf.TabIndex = 5
        '
        'txtJad
        '
        Me.txtJad.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtJad.Location = New System.Drawing.Point(51, 88)
        Me.txtJad.Name = "txtJad"
        Me.txtJad.ReadOnly = True
        Me.txtJad.Size = New System.Drawing.Size(48, 20)
        Me.txtJad.TabIndex = 4
        '
        'txtWoll
        '
        Me.txtWoll.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtWoll.Location = New System.Drawing.Point(51, 64)
        Me.txtWoll.Name = "txtWoll"
        Me.txtWoll.ReadOnly = True
        Me.txtWoll.Size = New System.Drawing.Size(48, 20)
        Me.txtWoll.TabIndex = 3
        '
        'txtFslt
        '
        Me.txtFslt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtFslt.Location = New System.Drawing.Point(51, 40)
        Me.txtFslt.Name = "txtFslt"
        Me.txtFslt.ReadOnly = True
        Me.txtFslt.Size = New System.Drawing.Size(48, 20)
        Me.txtFslt.TabIndex = 2
        '
        'txtEnst
        '
        Me.txtEnst.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtEnst.Location = New System.Drawing.Point(51, 16)
        Me.txtEnst.Name = "txtEnst"
        Me.txtEnst.ReadOnly = True
        Me.txtEnst.Size = New System.Drawing.Size(48, 20)
        Me.txtEnst.TabIndex = 1
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.Control
        Me.Panel1.Controls.Add(Me.btnKlassif)
        Me.Panel1.Controls.Add(Me.btnOk)
        Me.Panel1.Controls.Add(Me.btnCalc)
        Me.Panel1.Location = New System.Drawing.Point(2, 423)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(232, 24)
        Me.Panel1.TabIndex = 49
        '
        'btnKlassif
        '
        Me.btnKlassif.Location = New System.Drawing.Point(144, 0)
        Me.btnKlassif.Name = "btnKlassif"
        Me.btnKlassif.Size = New System.Drawing.Size(88, 23)
        Me.btnKlassif.TabIndex = 17
        Me.btnKlassif.Text = "Определить"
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
        Me.btnCalc.Location = New System.Drawing.Point(48, 0)
        Me.btnCalc.Name = "btnCalc"
        Me.btnCalc.Size = New System.Drawing.Size(80, 24)
        Me.btnCalc.TabIndex = 16
        Me.btnCalc.Text = "Считать"
        Me.btnCalc.UseVisualStyleBackColor = False
        '
        'txtSum
        '
        Me.txtSum.Location = New System.Drawing.Point(74, 396)
        Me.txtSum.Name = "txtSum"
        Me.txtSum.ReadOnly = True
        Me.txtSum.Size = New System.Drawing.Size(56, 20)
        Me.txtSum.TabIndex = 51
        '
        'lblSum
        '
        Me.lblSum.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblSum.Location = New System.Drawing.Point(10, 396)
        Me.lblSum.Name = "lblSum"
        Me.lblSum.Size = New System.Drawing.Size(56, 16)
        Me.lblSum.TabIndex = 50
        Me.lblSum.Text = "Сумма"
        '
        'GroupBox8
        '
        Me.GroupBox8.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GroupBox8.Controls.Add(Me.btnDraw)
        Me.GroupBox8.Controls.Add(Me.btnDgrm)
        Me.GroupBox8.Controls.Add(Me.txtSort)
        Me.GroupBox8.Controls.Add(Me.lblSort)
        Me.GroupBox8.Controls.Add(Me.txtGroup)
        Me.GroupBox8.Controls.Add(Me.lblGroup)
        Me.GroupBox8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.GroupBox8.Location = New System.Drawing.Point(425, 399)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(232, 105)
        Me.GroupBox8.TabIndex = 52
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Классификация"
        '
        'btnDraw
        '
        Me.btnDraw.BackColor = System.Drawing.SystemColors.Control
        Me.btnDraw.Image = CType(resources.GetObject("btnDraw.Image"), System.Drawing.Image)
        Me.btnDraw.Location = New System.Drawing.Point(197, 74)
        Me.btnDraw.Name = "btnDraw"
        Me.btnDraw.Size = New System.Drawing.Size(24, 24)
        Me.btnDraw.TabIndex = 5
        Me.btnDraw.UseVisualStyleBackColor = False
        '
        'btnDgrm
        '
        Me.btnDgrm.BackColor = System.Drawing.SystemColors.Control
        Me.btnDgrm.Image = CType(resources.GetObject("btnDgrm.Image"), System.Drawing.Image)
        Me.btnDgrm.Location = New System.Drawing.Point(165, 74)
        Me.btnDgrm.Name = "btnDgrm"
        Me.btnDgrm.Size = New System.Drawing.Size(24, 24)
        Me.btnDgrm.TabIndex = 4
        Me.btnDgrm.UseVisualStyleBackColor = False
        '
        'txtSort
        '
        Me.txtSort.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtSort.Location = New System.Drawing.Point(64, 48)
        Me.txtSort.Name = "txtSort"
        Me.txtSort.ReadOnly = True
        Me.txtSort.Size = New System.Drawing.Size(160, 20)
        Me.txtSort.TabIndex = 3
        '
        'lblSort
        '
        Me.lblSort.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblSort.Location = New System.Drawing.Point(6, 48)
        Me.lblSort.Name = "lblSort"
        Me.lblSort.Size = New System.Drawing.Size(32, 16)
        Me.lblSort.TabIndex = 2
        Me.lblSort.Text = "Вид"
        '
        'txtGroup
        '
        Me.txtGroup.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtGroup.Location = New System.Drawing.Point(64, 24)
        Me.txtGroup.Name = "txtGroup"
        Me.txtGroup.ReadOnly = True
        Me.txtGroup.Size = New System.Drawing.Size(160, 20)
        Me.txtGroup.TabIndex = 1
        '
        'lblGroup
        '
        Me.lblGroup.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblGroup.Location = New System.Drawing.Point(6, 24)
        Me.lblGroup.Name = "lblGroup"
        Me.lblGroup.Size = New System.Drawing.Size(52, 16)
        Me.lblGroup.TabIndex = 0
        Me.lblGroup.Text = "Группа"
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
        Me.GroupBox9.Location = New System.Drawing.Point(2, 42)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(655, 51)
        Me.GroupBox9.TabIndex = 54
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "Анализ"
        '
        'lblAnlNo
        '
        Me.lblAnlNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblAnlNo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAnlNo.Location = New System.Drawing.Point(6, 12)
        Me.lblAnlNo.Name = "lblAnlNo"
        Me.lblAnlNo.Size = New System.Drawing.Size(83, 17)
        Me.lblAnlNo.TabIndex = 12
        Me.lblAnlNo.Text = "Код анализа"
        '
        'txtAnlNo
        '
        Me.txtAnlNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtAnlNo.Location = New System.Drawing.Point(95, 9)
        Me.txtAnlNo.Name = "txtAnlNo"
        Me.txtAnlNo.Size = New System.Drawing.Size(132, 20)
        Me.txtAnlNo.TabIndex = 11
        '
        'lblDescr2
        '
        Me.lblDescr2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblDescr2.Location = New System.Drawing.Point(246, 9)
        Me.lblDescr2.Name = "lblDescr2"
        Me.lblDescr2.Size = New System.Drawing.Size(48, 16)
        Me.lblDescr2.TabIndex = 10
        Me.lblDescr2.Text = "Descr2"
        '
        'txtDescr2
        '
        Me.txtDescr2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtDescr2.Location = New System.Drawing.Point(300, 9)
        Me.txtDescr2.Multiline = True
        Me.txtDescr2.Name = "txtDescr2"
        Me.txtDescr2.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtDescr2.Size = New System.Drawing.Size(347, 32)
        Me.txtDescr2.TabIndex = 9
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Panel2.Controls.Add(Me.lblDescr1)
        Me.Panel2.Controls.Add(Me.txtDescr1)
        Me.Panel2.Controls.Add(Me.lblSampNo)
        Me.Panel2.Controls.Add(Me.txtSampNo)
        Me.Panel2.Location = New System.Drawing.Point(2, 1)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(655, 38)
        Me.Panel2.TabIndex = 53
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
        Me.txtDescr1.Size = New System.Drawing.Size(394, 32)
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
        Me.GroupBox10.Location = New System.Drawing.Point(2, 460)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(232, 44)
        Me.GroupBox10.TabIndex = 55
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "Печать"
        '
        'btnSetPrint
        '
        Me.btnSetPrint.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnSetPrint.Image = CType(resources.GetObject("btnSetPrint.Image"), System.Drawing.Image)
        Me.btnSetPrint.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSetPrint.Location = New System.Drawing.Point(153, 19)
        Me.btnSetPrint.Name = "btnSetPrint"
        Me.btnSetPrint.Size = New System.Drawing.Size(74, 23)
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
        Me.btnPrevPrint.Location = New System.Drawing.Point(74, 19)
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
        Me.cbxSelect.Location = New System.Drawing.Point(11, 32)
        Me.cbxSelect.Name = "cbxSelect"
        Me.cbxSelect.Size = New System.Drawing.Size(78, 17)
        Me.cbxSelect.TabIndex = 14
        Me.cbxSelect.Text = "Выборка"
        Me.cbxSelect.UseVisualStyleBackColor = True
        '
        'frmPyr
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(661, 507)
        Me.Controls.Add(Me.GroupBox10)
        Me.Controls.Add(Me.GroupBox9)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.GroupBox8)
        Me.Controls.Add(Me.txtSum)
        Me.Controls.Add(Me.lblSum)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.GroupBox7)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox6)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmPyr"
        Me.Text = "Расчет пироксенов"
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region 

    End Class
