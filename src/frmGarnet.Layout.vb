Partial Public Class frmGarnet
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmGarnet))
    Me.txtSampNo = New System.Windows.Forms.TextBox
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
    Me.lblSum = New System.Windows.Forms.Label
    Me.txtSum = New System.Windows.Forms.TextBox
    Me.btnOk = New System.Windows.Forms.Button
    Me.txtRecPos = New System.Windows.Forms.TextBox
    Me.btnAdNew = New System.Windows.Forms.Button
    Me.btnDel = New System.Windows.Forms.Button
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
    Me.Panel1 = New System.Windows.Forms.Panel
    Me.btnCalc = New System.Windows.Forms.Button
    Me.GroupBox3 = New System.Windows.Forms.GroupBox
    Me.lblSummin = New System.Windows.Forms.Label
    Me.lblUvar = New System.Windows.Forms.Label
    Me.lblGross = New System.Windows.Forms.Label
    Me.lblAndr = New System.Windows.Forms.Label
    Me.lblSpess = New System.Windows.Forms.Label
    Me.lblAlm = New System.Windows.Forms.Label
    Me.lblPyrop = New System.Windows.Forms.Label
    Me.txtSummin = New System.Windows.Forms.TextBox
    Me.txtGross = New System.Windows.Forms.TextBox
    Me.txtUvar = New System.Windows.Forms.TextBox
    Me.txtAndr = New System.Windows.Forms.TextBox
    Me.txtSpess = New System.Windows.Forms.TextBox
    Me.txtAlm = New System.Windows.Forms.TextBox
    Me.txtPyrop = New System.Windows.Forms.TextBox
    Me.GroupBox4 = New System.Windows.Forms.GroupBox
    Me.lblA0 = New System.Windows.Forms.Label
    Me.lblNg = New System.Windows.Forms.Label
    Me.txtA0 = New System.Windows.Forms.TextBox
    Me.txtNg = New System.Windows.Forms.TextBox
    Me.GroupBox5 = New System.Windows.Forms.GroupBox
    Me.lblXca = New System.Windows.Forms.Label
    Me.lblXmn = New System.Windows.Forms.Label
    Me.lblModmg = New System.Windows.Forms.Label
    Me.lblXmg = New System.Windows.Forms.Label
    Me.lblXfe = New System.Windows.Forms.Label
    Me.txtXca = New System.Windows.Forms.TextBox
    Me.txtXmn = New System.Windows.Forms.TextBox
    Me.txtModmg = New System.Windows.Forms.TextBox
    Me.txtXmg = New System.Windows.Forms.TextBox
    Me.txtXfe = New System.Windows.Forms.TextBox
    Me.GroupBox6 = New System.Windows.Forms.GroupBox
    Me.btnClose = New System.Windows.Forms.Button
    Me.btnPrev = New System.Windows.Forms.Button
    Me.btnNext = New System.Windows.Forms.Button
    Me.GroupBox7 = New System.Windows.Forms.GroupBox
    Me.optSob = New System.Windows.Forms.RadioButton
    Me.optBelk2 = New System.Windows.Forms.RadioButton
    Me.optBelk1 = New System.Windows.Forms.RadioButton
    Me.GroupBox8 = New System.Windows.Forms.GroupBox
    Me.btnDraw = New System.Windows.Forms.Button
    Me.btnDgrm = New System.Windows.Forms.Button
    Me.Panel2 = New System.Windows.Forms.Panel
    Me.lblDescr1 = New System.Windows.Forms.Label
    Me.txtDescr1 = New System.Windows.Forms.TextBox
    Me.lblSampNo = New System.Windows.Forms.Label
    Me.lblDescr2 = New System.Windows.Forms.Label
    Me.txtDescr2 = New System.Windows.Forms.TextBox
    Me.GroupBox9 = New System.Windows.Forms.GroupBox
    Me.cbxSelect = New System.Windows.Forms.CheckBox
    Me.lblAnlNo = New System.Windows.Forms.Label
    Me.txtAnlNo = New System.Windows.Forms.TextBox
    Me.GroupBox10 = New System.Windows.Forms.GroupBox
    Me.btnSetPrint = New System.Windows.Forms.Button
    Me.btnPrevPrint = New System.Windows.Forms.Button
    Me.btnPrint = New System.Windows.Forms.Button
    Me.GroupBox1.SuspendLayout()
    Me.GroupBox2.SuspendLayout()
    Me.Panel1.SuspendLayout()
    Me.GroupBox3.SuspendLayout()
    Me.GroupBox4.SuspendLayout()
    Me.GroupBox5.SuspendLayout()
    Me.GroupBox6.SuspendLayout()
    Me.GroupBox7.SuspendLayout()
    Me.GroupBox8.SuspendLayout()
    Me.Panel2.SuspendLayout()
    Me.GroupBox9.SuspendLayout()
    Me.GroupBox10.SuspendLayout()
    Me.SuspendLayout()
    '
    'txtSampNo
    '
    Me.txtSampNo.Location = New System.Drawing.Point(64, 8)
    Me.txtSampNo.Name = "txtSampNo"
    Me.txtSampNo.ReadOnly = True
    Me.txtSampNo.Size = New System.Drawing.Size(128, 20)
    Me.txtSampNo.TabIndex = 0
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
    Me.GroupBox1.Location = New System.Drawing.Point(0, 100)
    Me.GroupBox1.Name = "GroupBox1"
    Me.GroupBox1.Size = New System.Drawing.Size(136, 296)
    Me.GroupBox1.TabIndex = 2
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
    'lblSum
    '
    Me.lblSum.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
    Me.lblSum.Location = New System.Drawing.Point(6, 404)
    Me.lblSum.Name = "lblSum"
    Me.lblSum.Size = New System.Drawing.Size(56, 16)
    Me.lblSum.TabIndex = 13
    Me.lblSum.Text = "Сумма"
    '
    'txtSum
    '
    Me.txtSum.Location = New System.Drawing.Point(72, 404)
    Me.txtSum.Name = "txtSum"
    Me.txtSum.ReadOnly = True
    Me.txtSum.Size = New System.Drawing.Size(56, 20)
    Me.txtSum.TabIndex = 14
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
    'btnAdNew
    '
    Me.btnAdNew.BackColor = System.Drawing.SystemColors.Control
    Me.btnAdNew.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
    Me.btnAdNew.Location = New System.Drawing.Point(32, 48)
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
    Me.btnDel.Location = New System.Drawing.Point(80, 48)
    Me.btnDel.Name = "btnDel"
    Me.btnDel.Size = New System.Drawing.Size(32, 24)
    Me.btnDel.TabIndex = 20
    Me.btnDel.Text = "Del"
    Me.btnDel.UseVisualStyleBackColor = False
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
    Me.GroupBox2.Location = New System.Drawing.Point(134, 100)
    Me.GroupBox2.Name = "GroupBox2"
    Me.GroupBox2.Size = New System.Drawing.Size(104, 296)
    Me.GroupBox2.TabIndex = 21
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
    'Panel1
    '
    Me.Panel1.BackColor = System.Drawing.SystemColors.Control
    Me.Panel1.Controls.Add(Me.btnOk)
    Me.Panel1.Controls.Add(Me.btnCalc)
    Me.Panel1.Location = New System.Drawing.Point(9, 430)
    Me.Panel1.Name = "Panel1"
    Me.Panel1.Size = New System.Drawing.Size(119, 24)
    Me.Panel1.TabIndex = 22
    '
    'btnCalc
    '
    Me.btnCalc.BackColor = System.Drawing.SystemColors.Control
    Me.btnCalc.Enabled = False
    Me.btnCalc.Location = New System.Drawing.Point(63, 0)
    Me.btnCalc.Name = "btnCalc"
    Me.btnCalc.Size = New System.Drawing.Size(56, 24)
    Me.btnCalc.TabIndex = 16
    Me.btnCalc.Text = "Считать"
    Me.btnCalc.UseVisualStyleBackColor = False
    '
    'GroupBox3
    '
    Me.GroupBox3.BackColor = System.Drawing.SystemColors.ControlLight
    Me.GroupBox3.Controls.Add(Me.lblSummin)
    Me.GroupBox3.Controls.Add(Me.lblUvar)
    Me.GroupBox3.Controls.Add(Me.lblGross)
    Me.GroupBox3.Controls.Add(Me.lblAndr)
    Me.GroupBox3.Controls.Add(Me.lblSpess)
    Me.GroupBox3.Controls.Add(Me.lblAlm)
    Me.GroupBox3.Controls.Add(Me.lblPyrop)
    Me.GroupBox3.Controls.Add(Me.txtSummin)
    Me.GroupBox3.Controls.Add(Me.txtGross)
    Me.GroupBox3.Controls.Add(Me.txtUvar)
    Me.GroupBox3.Controls.Add(Me.txtAndr)
    Me.GroupBox3.Controls.Add(Me.txtSpess)
    Me.GroupBox3.Controls.Add(Me.txtAlm)
    Me.GroupBox3.Controls.Add(Me.txtPyrop)
    Me.GroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(204, Byte))
    Me.GroupBox3.Location = New System.Drawing.Point(236, 100)
    Me.GroupBox3.Name = "GroupBox3"
    Me.GroupBox3.Size = New System.Drawing.Size(138, 208)
    Me.GroupBox3.TabIndex = 23
    Me.GroupBox3.TabStop = False
    Me.GroupBox3.Text = "Миналы"
    '
    'lblSummin
    '
    Me.lblSummin.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
    Me.lblSummin.Location = New System.Drawing.Point(4, 168)
    Me.lblSummin.Name = "lblSummin"
    Me.lblSummin.Size = New System.Drawing.Size(78, 16)
    Me.lblSummin.TabIndex = 14
    Me.lblSummin.Text = "Сумма мин."
    '
    'lblUvar
    '
    Me.lblUvar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
    Me.lblUvar.Location = New System.Drawing.Point(4, 144)
    Me.lblUvar.Name = "lblUvar"
    Me.lblUvar.Size = New System.Drawing.Size(64, 16)
    Me.lblUvar.TabIndex = 13
    Me.lblUvar.Text = "Уваровит"
    '
    'lblGross
    '
    Me.lblGross.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
    Me.lblGross.Location = New System.Drawing.Point(4, 120)
    Me.lblGross.Name = "lblGross"
    Me.lblGross.Size = New System.Drawing.Size(74, 16)
    Me.lblGross.TabIndex = 12
    Me.lblGross.Text = "Гроссуляр"
    '
    'lblAndr
    '
    Me.lblAndr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
    Me.lblAndr.Location = New System.Drawing.Point(4, 96)
    Me.lblAndr.Name = "lblAndr"
    Me.lblAndr.Size = New System.Drawing.Size(64, 16)
    Me.lblAndr.TabIndex = 11
    Me.lblAndr.Text = "Андрадит"
    '
    'lblSpess
    '
    Me.lblSpess.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
    Me.lblSpess.Location = New System.Drawing.Point(4, 72)
    Me.lblSpess.Name = "lblSpess"
    Me.lblSpess.Size = New System.Drawing.Size(78, 16)
    Me.lblSpess.TabIndex = 10
    Me.lblSpess.Text = "Спессартин"
    '
    'lblAlm
    '
    Me.lblAlm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
    Me.lblAlm.Location = New System.Drawing.Point(4, 48)
    Me.lblAlm.Name = "lblAlm"
    Me.lblAlm.Size = New System.Drawing.Size(74, 16)
    Me.lblAlm.TabIndex = 9
    Me.lblAlm.Text = "Альмандин"
    '
    'lblPyrop
    '
    Me.lblPyrop.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
    Me.lblPyrop.Location = New System.Drawing.Point(4, 24)
    Me.lblPyrop.Name = "lblPyrop"
    Me.lblPyrop.Size = New System.Drawing.Size(64, 16)
    Me.lblPyrop.TabIndex = 8
    Me.lblPyrop.Text = "Пироп"
    '
    'txtSummin
    '
    Me.txtSummin.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
    Me.txtSummin.Location = New System.Drawing.Point(84, 168)
    Me.txtSummin.Name = "txtSummin"
    Me.txtSummin.ReadOnly = True
    Me.txtSummin.Size = New System.Drawing.Size(48, 20)
    Me.txtSummin.TabIndex = 7
    '
    'txtGross
    '
    Me.txtGross.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
    Me.txtGross.Location = New System.Drawing.Point(84, 120)
    Me.txtGross.Name = "txtGross"
    Me.txtGross.ReadOnly = True
    Me.txtGross.Size = New System.Drawing.Size(48, 20)
    Me.txtGross.TabIndex = 6
    '
    'txtUvar
    '
    Me.txtUvar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
    Me.txtUvar.Location = New System.Drawing.Point(84, 144)
    Me.txtUvar.Name = "txtUvar"
    Me.txtUvar.ReadOnly = True
    Me.txtUvar.Size = New System.Drawing.Size(48, 20)
    Me.txtUvar.TabIndex = 5
    '
    'txtAndr
    '
    Me.txtAndr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
    Me.txtAndr.Location = New System.Drawing.Point(84, 96)
    Me.txtAndr.Name = "txtAndr"
    Me.txtAndr.ReadOnly = True
    Me.txtAndr.Size = New System.Drawing.Size(48, 20)
    Me.txtAndr.TabIndex = 4
    '
    'txtSpess
    '
    Me.txtSpess.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
    Me.txtSpess.Location = New System.Drawing.Point(84, 72)
    Me.txtSpess.Name = "txtSpess"
    Me.txtSpess.ReadOnly = True
    Me.txtSpess.Size = New System.Drawing.Size(48, 20)
    Me.txtSpess.TabIndex = 3
    '
    'txtAlm
    '
    Me.txtAlm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
    Me.txtAlm.Location = New System.Drawing.Point(84, 48)
    Me.txtAlm.Name = "txtAlm"
    Me.txtAlm.ReadOnly = True
    Me.txtAlm.Size = New System.Drawing.Size(48, 20)
    Me.txtAlm.TabIndex = 2
    '
    'txtPyrop
    '
    Me.txtPyrop.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
    Me.txtPyrop.Location = New System.Drawing.Point(84, 24)
    Me.txtPyrop.Name = "txtPyrop"
    Me.txtPyrop.ReadOnly = True
    Me.txtPyrop.Size = New System.Drawing.Size(48, 20)
    Me.txtPyrop.TabIndex = 1
    '
    'GroupBox4
    '
    Me.GroupBox4.BackColor = System.Drawing.SystemColors.ControlLight
    Me.GroupBox4.Controls.Add(Me.lblA0)
    Me.GroupBox4.Controls.Add(Me.lblNg)
    Me.GroupBox4.Controls.Add(Me.txtA0)
    Me.GroupBox4.Controls.Add(Me.txtNg)
    Me.GroupBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(204, Byte))
    Me.GroupBox4.Location = New System.Drawing.Point(236, 308)
    Me.GroupBox4.Name = "GroupBox4"
    Me.GroupBox4.Size = New System.Drawing.Size(138, 88)
    Me.GroupBox4.TabIndex = 24
    Me.GroupBox4.TabStop = False
    Me.GroupBox4.Text = "Параметры"
    '
    'lblA0
    '
    Me.lblA0.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
    Me.lblA0.Location = New System.Drawing.Point(8, 40)
    Me.lblA0.Name = "lblA0"
    Me.lblA0.Size = New System.Drawing.Size(48, 16)
    Me.lblA0.TabIndex = 3
    Me.lblA0.Text = "a0"
    '
    'lblNg
    '
    Me.lblNg.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
    Me.lblNg.Location = New System.Drawing.Point(8, 16)
    Me.lblNg.Name = "lblNg"
    Me.lblNg.Size = New System.Drawing.Size(48, 16)
    Me.lblNg.TabIndex = 2
    Me.lblNg.Text = "n"
    '
    'txtA0
    '
    Me.txtA0.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
    Me.txtA0.Location = New System.Drawing.Point(64, 40)
    Me.txtA0.Name = "txtA0"
    Me.txtA0.ReadOnly = True
    Me.txtA0.Size = New System.Drawing.Size(64, 20)
    Me.txtA0.TabIndex = 1
    '
    'txtNg
    '
    Me.txtNg.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
    Me.txtNg.Location = New System.Drawing.Point(64, 16)
    Me.txtNg.Name = "txtNg"
    Me.txtNg.ReadOnly = True
    Me.txtNg.Size = New System.Drawing.Size(64, 20)
    Me.txtNg.TabIndex = 0
    '
    'GroupBox5
    '
    Me.GroupBox5.BackColor = System.Drawing.SystemColors.ControlLight
    Me.GroupBox5.Controls.Add(Me.lblXca)
    Me.GroupBox5.Controls.Add(Me.lblXmn)
    Me.GroupBox5.Controls.Add(Me.lblModmg)
    Me.GroupBox5.Controls.Add(Me.lblXmg)
    Me.GroupBox5.Controls.Add(Me.lblXfe)
    Me.GroupBox5.Controls.Add(Me.txtXca)
    Me.GroupBox5.Controls.Add(Me.txtXmn)
    Me.GroupBox5.Controls.Add(Me.txtModmg)
    Me.GroupBox5.Controls.Add(Me.txtXmg)
    Me.GroupBox5.Controls.Add(Me.txtXfe)
    Me.GroupBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(204, Byte))
    Me.GroupBox5.Location = New System.Drawing.Point(374, 100)
    Me.GroupBox5.Name = "GroupBox5"
    Me.GroupBox5.Size = New System.Drawing.Size(160, 208)
    Me.GroupBox5.TabIndex = 25
    Me.GroupBox5.TabStop = False
    Me.GroupBox5.Text = "Модули"
    '
    'lblXca
    '
    Me.lblXca.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
    Me.lblXca.Location = New System.Drawing.Point(16, 102)
    Me.lblXca.Name = "lblXca"
    Me.lblXca.Size = New System.Drawing.Size(80, 16)
    Me.lblXca.TabIndex = 9
    Me.lblXca.Text = "X(Ca)"
    '
    'lblXmn
    '
    Me.lblXmn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
    Me.lblXmn.Location = New System.Drawing.Point(16, 50)
    Me.lblXmn.Name = "lblXmn"
    Me.lblXmn.Size = New System.Drawing.Size(80, 16)
    Me.lblXmn.TabIndex = 8
    Me.lblXmn.Text = "X(Mn)"
    '
    'lblModmg
    '
    Me.lblModmg.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
    Me.lblModmg.Location = New System.Drawing.Point(6, 128)
    Me.lblModmg.Name = "lblModmg"
    Me.lblModmg.Size = New System.Drawing.Size(92, 16)
    Me.lblModmg.TabIndex = 7
    Me.lblModmg.Text = "X(Mg)/1-X(Mg)"
    '
    'lblXmg
    '
    Me.lblXmg.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
    Me.lblXmg.Location = New System.Drawing.Point(16, 76)
    Me.lblXmg.Name = "lblXmg"
    Me.lblXmg.Size = New System.Drawing.Size(80, 16)
    Me.lblXmg.TabIndex = 6
    Me.lblXmg.Text = "X(Mg)"
    '
    'lblXfe
    '
    Me.lblXfe.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
    Me.lblXfe.Location = New System.Drawing.Point(16, 24)
    Me.lblXfe.Name = "lblXfe"
    Me.lblXfe.Size = New System.Drawing.Size(80, 16)
    Me.lblXfe.TabIndex = 5
    Me.lblXfe.Text = "X(Fe)"
    '
    'txtXca
    '
    Me.txtXca.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
    Me.txtXca.Location = New System.Drawing.Point(104, 102)
    Me.txtXca.Name = "txtXca"
    Me.txtXca.ReadOnly = True
    Me.txtXca.Size = New System.Drawing.Size(48, 20)
    Me.txtXca.TabIndex = 4
    '
    'txtXmn
    '
    Me.txtXmn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
    Me.txtXmn.Location = New System.Drawing.Point(104, 50)
    Me.txtXmn.Name = "txtXmn"
    Me.txtXmn.ReadOnly = True
    Me.txtXmn.Size = New System.Drawing.Size(48, 20)
    Me.txtXmn.TabIndex = 3
    '
    'txtModmg
    '
    Me.txtModmg.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
    Me.txtModmg.Location = New System.Drawing.Point(104, 128)
    Me.txtModmg.Name = "txtModmg"
    Me.txtModmg.ReadOnly = True
    Me.txtModmg.Size = New System.Drawing.Size(48, 20)
    Me.txtModmg.TabIndex = 2
    '
    'txtXmg
    '
    Me.txtXmg.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
    Me.txtXmg.Location = New System.Drawing.Point(104, 76)
    Me.txtXmg.Name = "txtXmg"
    Me.txtXmg.ReadOnly = True
    Me.txtXmg.Size = New System.Drawing.Size(48, 20)
    Me.txtXmg.TabIndex = 1
    '
    'txtXfe
    '
    Me.txtXfe.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
    Me.txtXfe.Location = New System.Drawing.Point(104, 24)
    Me.txtXfe.Name = "txtXfe"
    Me.txtXfe.ReadOnly = True
    Me.txtXfe.Size = New System.Drawing.Size(48, 20)
    Me.txtXfe.TabIndex = 0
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
    Me.GroupBox6.Location = New System.Drawing.Point(134, 398)
    Me.GroupBox6.Name = "GroupBox6"
    Me.GroupBox6.Size = New System.Drawing.Size(184, 90)
    Me.GroupBox6.TabIndex = 26
    Me.GroupBox6.TabStop = False
    Me.GroupBox6.Text = "База данных"
    '
    'btnClose
    '
    Me.btnClose.BackColor = System.Drawing.SystemColors.Control
    Me.btnClose.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
    Me.btnClose.Location = New System.Drawing.Point(120, 48)
    Me.btnClose.Name = "btnClose"
    Me.btnClose.Size = New System.Drawing.Size(48, 24)
    Me.btnClose.TabIndex = 21
    Me.btnClose.Text = "Close"
    Me.btnClose.UseVisualStyleBackColor = False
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
    'GroupBox7
    '
    Me.GroupBox7.BackColor = System.Drawing.SystemColors.ControlLight
    Me.GroupBox7.Controls.Add(Me.optSob)
    Me.GroupBox7.Controls.Add(Me.optBelk2)
    Me.GroupBox7.Controls.Add(Me.optBelk1)
    Me.GroupBox7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(204, Byte))
    Me.GroupBox7.Location = New System.Drawing.Point(374, 308)
    Me.GroupBox7.Name = "GroupBox7"
    Me.GroupBox7.Size = New System.Drawing.Size(160, 88)
    Me.GroupBox7.TabIndex = 27
    Me.GroupBox7.TabStop = False
    Me.GroupBox7.Text = "Тип  диаграммы"
    '
    'optSob
    '
    Me.optSob.BackColor = System.Drawing.SystemColors.Control
    Me.optSob.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
    Me.optSob.Location = New System.Drawing.Point(8, 48)
    Me.optSob.Name = "optSob"
    Me.optSob.Size = New System.Drawing.Size(144, 16)
    Me.optSob.TabIndex = 2
    Me.optSob.Text = "Н.В.Соболева"
    Me.optSob.UseVisualStyleBackColor = False
    '
    'optBelk2
    '
    Me.optBelk2.BackColor = System.Drawing.SystemColors.Control
    Me.optBelk2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
    Me.optBelk2.Location = New System.Drawing.Point(8, 32)
    Me.optBelk2.Name = "optBelk2"
    Me.optBelk2.Size = New System.Drawing.Size(144, 16)
    Me.optBelk2.TabIndex = 1
    Me.optBelk2.Text = "(Alm+Pyr)-Gros-Spes"
    Me.optBelk2.UseVisualStyleBackColor = False
    '
    'optBelk1
    '
    Me.optBelk1.BackColor = System.Drawing.SystemColors.Control
    Me.optBelk1.Checked = True
    Me.optBelk1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
    Me.optBelk1.Location = New System.Drawing.Point(8, 16)
    Me.optBelk1.Name = "optBelk1"
    Me.optBelk1.Size = New System.Drawing.Size(144, 16)
    Me.optBelk1.TabIndex = 0
    Me.optBelk1.TabStop = True
    Me.optBelk1.Text = "(Alm+Spes)-Gros-Pyr"
    Me.optBelk1.UseVisualStyleBackColor = False
    '
    'GroupBox8
    '
    Me.GroupBox8.BackColor = System.Drawing.SystemColors.ControlLight
    Me.GroupBox8.Controls.Add(Me.btnDraw)
    Me.GroupBox8.Controls.Add(Me.btnDgrm)
    Me.GroupBox8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(204, Byte))
    Me.GroupBox8.Location = New System.Drawing.Point(324, 398)
    Me.GroupBox8.Name = "GroupBox8"
    Me.GroupBox8.Size = New System.Drawing.Size(210, 40)
    Me.GroupBox8.TabIndex = 28
    Me.GroupBox8.TabStop = False
    Me.GroupBox8.Text = "Классификация"
    '
    'btnDraw
    '
    Me.btnDraw.BackColor = System.Drawing.SystemColors.Control
    Me.btnDraw.Image = CType(resources.GetObject("btnDraw.Image"), System.Drawing.Image)
    Me.btnDraw.Location = New System.Drawing.Point(178, 12)
    Me.btnDraw.Name = "btnDraw"
    Me.btnDraw.Size = New System.Drawing.Size(24, 24)
    Me.btnDraw.TabIndex = 1
    Me.btnDraw.UseVisualStyleBackColor = False
    '
    'btnDgrm
    '
    Me.btnDgrm.BackColor = System.Drawing.SystemColors.Control
    Me.btnDgrm.Image = CType(resources.GetObject("btnDgrm.Image"), System.Drawing.Image)
    Me.btnDgrm.Location = New System.Drawing.Point(148, 12)
    Me.btnDgrm.Name = "btnDgrm"
    Me.btnDgrm.Size = New System.Drawing.Size(24, 24)
    Me.btnDgrm.TabIndex = 0
    Me.btnDgrm.UseVisualStyleBackColor = False
    '
    'Panel2
    '
    Me.Panel2.BackColor = System.Drawing.SystemColors.ControlLight
    Me.Panel2.Controls.Add(Me.lblDescr1)
    Me.Panel2.Controls.Add(Me.txtDescr1)
    Me.Panel2.Controls.Add(Me.lblSampNo)
    Me.Panel2.Controls.Add(Me.txtSampNo)
    Me.Panel2.Location = New System.Drawing.Point(0, 2)
    Me.Panel2.Name = "Panel2"
    Me.Panel2.Size = New System.Drawing.Size(534, 40)
    Me.Panel2.TabIndex = 29
    '
    'lblDescr1
    '
    Me.lblDescr1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
    Me.lblDescr1.Location = New System.Drawing.Point(230, 11)
    Me.lblDescr1.Name = "lblDescr1"
    Me.lblDescr1.Size = New System.Drawing.Size(50, 16)
    Me.lblDescr1.TabIndex = 8
    Me.lblDescr1.Text = "Descr1"
    '
    'txtDescr1
    '
    Me.txtDescr1.Location = New System.Drawing.Point(286, 3)
    Me.txtDescr1.Multiline = True
    Me.txtDescr1.Name = "txtDescr1"
    Me.txtDescr1.ReadOnly = True
    Me.txtDescr1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
    Me.txtDescr1.Size = New System.Drawing.Size(239, 32)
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
    'lblDescr2
    '
    Me.lblDescr2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
    Me.lblDescr2.Location = New System.Drawing.Point(234, 21)
    Me.lblDescr2.Name = "lblDescr2"
    Me.lblDescr2.Size = New System.Drawing.Size(48, 16)
    Me.lblDescr2.TabIndex = 10
    Me.lblDescr2.Text = "Descr2"
    '
    'txtDescr2
    '
    Me.txtDescr2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
    Me.txtDescr2.Location = New System.Drawing.Point(284, 13)
    Me.txtDescr2.Multiline = True
    Me.txtDescr2.Name = "txtDescr2"
    Me.txtDescr2.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
    Me.txtDescr2.Size = New System.Drawing.Size(240, 32)
    Me.txtDescr2.TabIndex = 9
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
    Me.GroupBox9.Location = New System.Drawing.Point(0, 43)
    Me.GroupBox9.Name = "GroupBox9"
    Me.GroupBox9.Size = New System.Drawing.Size(534, 51)
    Me.GroupBox9.TabIndex = 30
    Me.GroupBox9.TabStop = False
    Me.GroupBox9.Text = "Анализ"
    '
    'cbxSelect
    '
    Me.cbxSelect.AutoSize = True
    Me.cbxSelect.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
    Me.cbxSelect.Location = New System.Drawing.Point(9, 33)
    Me.cbxSelect.Name = "cbxSelect"
    Me.cbxSelect.Size = New System.Drawing.Size(78, 17)
    Me.cbxSelect.TabIndex = 13
    Me.cbxSelect.Text = "Выборка"
    Me.cbxSelect.UseVisualStyleBackColor = True
    '
    'lblAnlNo
    '
    Me.lblAnlNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
    Me.lblAnlNo.ForeColor = System.Drawing.SystemColors.ControlText
    Me.lblAnlNo.Location = New System.Drawing.Point(6, 13)
    Me.lblAnlNo.Name = "lblAnlNo"
    Me.lblAnlNo.Size = New System.Drawing.Size(88, 17)
    Me.lblAnlNo.TabIndex = 12
    Me.lblAnlNo.Text = "Код анализа"
    '
    'txtAnlNo
    '
    Me.txtAnlNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
    Me.txtAnlNo.Location = New System.Drawing.Point(100, 13)
    Me.txtAnlNo.Name = "txtAnlNo"
    Me.txtAnlNo.Size = New System.Drawing.Size(128, 20)
    Me.txtAnlNo.TabIndex = 11
    '
    'GroupBox10
    '
    Me.GroupBox10.BackColor = System.Drawing.SystemColors.ControlLight
    Me.GroupBox10.Controls.Add(Me.btnSetPrint)
    Me.GroupBox10.Controls.Add(Me.btnPrevPrint)
    Me.GroupBox10.Controls.Add(Me.btnPrint)
    Me.GroupBox10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(204, Byte))
    Me.GroupBox10.Location = New System.Drawing.Point(324, 444)
    Me.GroupBox10.Name = "GroupBox10"
    Me.GroupBox10.Size = New System.Drawing.Size(210, 44)
    Me.GroupBox10.TabIndex = 54
    Me.GroupBox10.TabStop = False
    Me.GroupBox10.Text = "Печать"
    '
    'btnSetPrint
    '
    Me.btnSetPrint.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
    Me.btnSetPrint.Image = CType(resources.GetObject("btnSetPrint.Image"), System.Drawing.Image)
    Me.btnSetPrint.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.btnSetPrint.Location = New System.Drawing.Point(137, 15)
    Me.btnSetPrint.Name = "btnSetPrint"
    Me.btnSetPrint.Size = New System.Drawing.Size(67, 23)
    Me.btnSetPrint.TabIndex = 57
    Me.btnSetPrint.Text = "Settings"
    Me.btnSetPrint.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.btnSetPrint.UseVisualStyleBackColor = True
    '
    'btnPrevPrint
    '
    Me.btnPrevPrint.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
    Me.btnPrevPrint.Image = CType(resources.GetObject("btnPrevPrint.Image"), System.Drawing.Image)
    Me.btnPrevPrint.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.btnPrevPrint.Location = New System.Drawing.Point(69, 15)
    Me.btnPrevPrint.Name = "btnPrevPrint"
    Me.btnPrevPrint.Size = New System.Drawing.Size(62, 23)
    Me.btnPrevPrint.TabIndex = 56
    Me.btnPrevPrint.Text = "Prevew"
    Me.btnPrevPrint.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.btnPrevPrint.UseVisualStyleBackColor = True
    '
    'btnPrint
    '
    Me.btnPrint.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
    Me.btnPrint.Image = CType(resources.GetObject("btnPrint.Image"), System.Drawing.Image)
    Me.btnPrint.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.btnPrint.Location = New System.Drawing.Point(6, 15)
    Me.btnPrint.Name = "btnPrint"
    Me.btnPrint.Size = New System.Drawing.Size(57, 23)
    Me.btnPrint.TabIndex = 55
    Me.btnPrint.Text = "Print"
    Me.btnPrint.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.btnPrint.UseVisualStyleBackColor = True
    '
    'frmGarnet
    '
    Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
    Me.ClientSize = New System.Drawing.Size(537, 490)
    Me.Controls.Add(Me.GroupBox10)
    Me.Controls.Add(Me.GroupBox9)
    Me.Controls.Add(Me.Panel2)
    Me.Controls.Add(Me.GroupBox8)
    Me.Controls.Add(Me.GroupBox7)
    Me.Controls.Add(Me.GroupBox6)
    Me.Controls.Add(Me.GroupBox5)
    Me.Controls.Add(Me.GroupBox4)
    Me.Controls.Add(Me.GroupBox3)
    Me.Controls.Add(Me.Panel1)
    Me.Controls.Add(Me.GroupBox2)
    Me.Controls.Add(Me.GroupBox1)
    Me.Controls.Add(Me.txtSum)
    Me.Controls.Add(Me.lblSum)
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
    Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
    Me.MaximizeBox = False
    Me.Name = "frmGarnet"
    Me.Text = "Расчет гранатов"
    Me.GroupBox1.ResumeLayout(False)
    Me.GroupBox1.PerformLayout()
    Me.GroupBox2.ResumeLayout(False)
    Me.GroupBox2.PerformLayout()
    Me.Panel1.ResumeLayout(False)
    Me.GroupBox3.ResumeLayout(False)
    Me.GroupBox3.PerformLayout()
    Me.GroupBox4.ResumeLayout(False)
    Me.GroupBox4.PerformLayout()
    Me.GroupBox5.ResumeLayout(False)
    Me.GroupBox5.PerformLayout()
    Me.GroupBox6.ResumeLayout(False)
    Me.GroupBox6.PerformLayout()
    Me.GroupBox7.ResumeLayout(False)
    Me.GroupBox8.ResumeLayout(False)
    Me.Panel2.ResumeLayout(False)
    Me.Panel2.PerformLayout()
    Me.GroupBox9.ResumeLayout(False)
    Me.GroupBox9.PerformLayout()
    Me.GroupBox10.ResumeLayout(False)
    Me.ResumeLayout(False)
    Me.PerformLayout()

    End Sub

#End Region


End Class
