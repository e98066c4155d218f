Partial Class frmAmf
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAmf))
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.lblDescr1 = New System.Windows.Forms.Label
        Me.txtDescr1 = New System.Windows.Forms.TextBox
        Me.lblSampNo = New System.Windows.Forms.Label
        Me.txtSampNo = New System.Windows.Forms.TextBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.lblInput17 = New System.Windows.Forms.Label
        Me.lblInput16 = New System.Windows.Forms.Label
        Me.lblInput15 = New System.Windows.Forms.Label
        Me.lblInput14 = New System.Windows.Forms.Label
        Me.txtSum = New System.Windows.Forms.TextBox
        Me.lblInput11 = New System.Windows.Forms.Label
        Me.lblSum = New System.Windows.Forms.Label
        Me.lblInput5 = New System.Windows.Forms.Label
        Me.txtInput17 = New System.Windows.Forms.TextBox
        Me.txtInput16 = New System.Windows.Forms.TextBox
        Me.txtInput15 = New System.Windows.Forms.TextBox
        Me.txtInput14 = New System.Windows.Forms.TextBox
        Me.txtInput13 = New System.Windows.Forms.TextBox
        Me.txtInput12 = New System.Windows.Forms.TextBox
        Me.lblInput13 = New System.Windows.Forms.Label
        Me.lblInput12 = New System.Windows.Forms.Label
        Me.lblInput10 = New System.Windows.Forms.Label
        Me.lblInput9 = New System.Windows.Forms.Label
        Me.lblInput8 = New System.Windows.Forms.Label
        Me.lblInput7 = New System.Windows.Forms.Label
        Me.lblInput6 = New System.Windows.Forms.Label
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
        Me.Label61 = New System.Windows.Forms.Label
        Me.lblXca = New System.Windows.Forms.Label
        Me.lblXmn = New System.Windows.Forms.Label
        Me.lblXfe = New System.Windows.Forms.Label
        Me.txtXca = New System.Windows.Forms.TextBox
        Me.txtXmn = New System.Windows.Forms.TextBox
        Me.txtXfe = New System.Windows.Forms.TextBox
        Me.lblXmg = New System.Windows.Forms.Label
        Me.lblOH = New System.Windows.Forms.Label
        Me.lblCl = New System.Windows.Forms.Label
        Me.lblF = New System.Windows.Forms.Label
        Me.txtOH = New System.Windows.Forms.TextBox
        Me.txtCl = New System.Windows.Forms.TextBox
        Me.txtF = New System.Windows.Forms.TextBox
        Me.lblBa = New System.Windows.Forms.Label
        Me.txtXmg = New System.Windows.Forms.TextBox
        Me.txtBa = New System.Windows.Forms.TextBox
        Me.lblV = New System.Windows.Forms.Label
        Me.txtV = New System.Windows.Forms.TextBox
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
        Me.lblMn1 = New System.Windows.Forms.Label
        Me.txtMn1 = New System.Windows.Forms.TextBox
        Me.lblNa2 = New System.Windows.Forms.Label
        Me.lblNa1 = New System.Windows.Forms.Label
        Me.lblMg2 = New System.Windows.Forms.Label
        Me.lblMg1 = New System.Windows.Forms.Label
        Me.lblMn2 = New System.Windows.Forms.Label
        Me.lblFe2 = New System.Windows.Forms.Label
        Me.lblFe1 = New System.Windows.Forms.Label
        Me.lblAlvi = New System.Windows.Forms.Label
        Me.lblAliv = New System.Windows.Forms.Label
        Me.txtNa2 = New System.Windows.Forms.TextBox
        Me.txtNa1 = New System.Windows.Forms.TextBox
        Me.txtMg2 = New System.Windows.Forms.TextBox
        Me.txtMg1 = New System.Windows.Forms.TextBox
        Me.txtMn2 = New System.Windows.Forms.TextBox
        Me.txtFe2 = New System.Windows.Forms.TextBox
        Me.txtFe1 = New System.Windows.Forms.TextBox
        Me.txtAlvi = New System.Windows.Forms.TextBox
        Me.txtAliv = New System.Windows.Forms.TextBox
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.lblModMg = New System.Windows.Forms.Label
        Me.txtModMg = New System.Windows.Forms.TextBox
        Me.lblTot = New System.Windows.Forms.Label
        Me.lblSumz = New System.Windows.Forms.Label
        Me.lblSumA = New System.Windows.Forms.Label
        Me.lblSumb = New System.Windows.Forms.Label
        Me.lblSumc = New System.Windows.Forms.Label
        Me.lblSumt = New System.Windows.Forms.Label
        Me.txtSumz = New System.Windows.Forms.TextBox
        Me.txtTot = New System.Windows.Forms.TextBox
        Me.txtSumA = New System.Windows.Forms.TextBox
        Me.txtSumb = New System.Windows.Forms.TextBox
        Me.txtSumc = New System.Windows.Forms.TextBox
        Me.txtSumt = New System.Windows.Forms.TextBox
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.optSing2 = New System.Windows.Forms.RadioButton
        Me.optSing1 = New System.Windows.Forms.RadioButton
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.btnKlassif = New System.Windows.Forms.Button
        Me.btnOk = New System.Windows.Forms.Button
        Me.btnCalc = New System.Windows.Forms.Button
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.btnClose = New System.Windows.Forms.Button
        Me.txtRecPos = New System.Windows.Forms.TextBox
        Me.btnPrev = New System.Windows.Forms.Button
        Me.btnNext = New System.Windows.Forms.Button
        Me.btnAdNew = New System.Windows.Forms.Button
        Me.btnDel = New System.Windows.Forms.Button
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.txtSort = New System.Windows.Forms.TextBox
        Me.lblSort = New System.Windows.Forms.Label
        Me.txtGroup = New System.Windows.Forms.TextBox
        Me.lblGroup = New System.Windows.Forms.Label
        Me.GroupBox9 = New System.Windows.Forms.GroupBox
        Me.cbxSelect = New System.Windows.Forms.CheckBox
        Me.lblAnlNo = New System.Windows.Forms.Label
        Me.txtAnlNo = New System.Windows.Forms.TextBox
        Me.lblDescr2 = New System.Windows.Forms.Label
        Me.txtDescr2 = New System.Windows.Forms.TextBox
        Me.GroupBox10 = New System.Windows.Forms.GroupBox
        Me.btnSetPrint = New System.Windows.Forms.Button
        Me.btnPrevPrint = New System.Windows.Forms.Button
        Me.btnPrint = New System.Windows.Forms.Button
        Me.Panel2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Panel2.Controls.Add(Me.lblDescr1)
        Me.Panel2.Controls.Add(Me.txtDescr1)
        Me.Panel2.Controls.Add(Me.lblSampNo)
        Me.Panel2.Controls.Add(Me.txtSampNo)
        Me.Panel2.Location = New System.Drawing.Point(8, 8)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(656, 41)
        Me.Panel2.TabIndex = 30
        '
        'lblDescr1
        '
        Me.lblDescr1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblDescr1.Location = New System.Drawing.Point(272, 13)
        Me.lblDescr1.Name = "lblDescr1"
        Me.lblDescr1.Size = New System.Drawing.Size(48, 16)
        Me.lblDescr1.TabIndex = 8
        Me.lblDescr1.Text = "Descr1"
        '
        'txtDescr1
        '
        Me.txtDescr1.Location = New System.Drawing.Point(328, 5)
        Me.txtDescr1.Multiline = True
        Me.txtDescr1.Name = "txtDescr1"
        Me.txtDescr1.ReadOnly = True
        Me.txtDescr1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtDescr1.Size = New System.Drawing.Size(320, 32)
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
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.SystemColors.Info
        Me.GroupBox1.Controls.Add(Me.lblInput17)
        Me.GroupBox1.Controls.Add(Me.lblInput16)
        Me.GroupBox1.Controls.Add(Me.lblInput15)
        Me.GroupBox1.Controls.Add(Me.lblInput14)
        Me.GroupBox1.Controls.Add(Me.txtSum)
        Me.GroupBox1.Controls.Add(Me.lblInput11)
        Me.GroupBox1.Controls.Add(Me.lblSum)
        Me.GroupBox1.Controls.Add(Me.lblInput5)
        Me.GroupBox1.Controls.Add(Me.txtInput17)
        Me.GroupBox1.Controls.Add(Me.txtInput16)
        Me.GroupBox1.Controls.Add(Me.txtInput15)
        Me.GroupBox1.Controls.Add(Me.txtInput14)
        Me.GroupBox1.Controls.Add(Me.txtInput13)
        Me.GroupBox1.Controls.Add(Me.txtInput12)
        Me.GroupBox1.Controls.Add(Me.lblInput13)
        Me.GroupBox1.Controls.Add(Me.lblInput12)
        Me.GroupBox1.Controls.Add(Me.lblInput10)
        Me.GroupBox1.Controls.Add(Me.lblInput9)
        Me.GroupBox1.Controls.Add(Me.lblInput8)
        Me.GroupBox1.Controls.Add(Me.lblInput7)
        Me.GroupBox1.Controls.Add(Me.lblInput6)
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
        Me.GroupBox1.Location = New System.Drawing.Point(8, 104)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(232, 296)
        Me.GroupBox1.TabIndex = 31
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Введите:"
        '
        'lblInput17
        '
        Me.lblInput17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblInput17.Location = New System.Drawing.Point(120, 152)
        Me.lblInput17.Name = "lblInput17"
        Me.lblInput17.Size = New System.Drawing.Size(40, 16)
        Me.lblInput17.TabIndex = 34
        Me.lblInput17.Text = "H2O"
        '
        'lblInput16
        '
        Me.lblInput16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblInput16.Location = New System.Drawing.Point(120, 128)
        Me.lblInput16.Name = "lblInput16"
        Me.lblInput16.Size = New System.Drawing.Size(40, 16)
        Me.lblInput16.TabIndex = 33
        Me.lblInput16.Text = "H2O+"
        '
        'lblInput15
        '
        Me.lblInput15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblInput15.Location = New System.Drawing.Point(120, 104)
        Me.lblInput15.Name = "lblInput15"
        Me.lblInput15.Size = New System.Drawing.Size(40, 16)
        Me.lblInput15.TabIndex = 32
        Me.lblInput15.Text = "Cl"
        '
        'lblInput14
        '
        Me.lblInput14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblInput14.Location = New System.Drawing.Point(120, 80)
        Me.lblInput14.Name = "lblInput14"
        Me.lblInput14.Size = New System.Drawing.Size(40, 16)
        Me.lblInput14.TabIndex = 31
        Me.lblInput14.Text = "F"
        '
        'txtSum
        '
        Me.txtSum.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtSum.Location = New System.Drawing.Point(168, 271)
        Me.txtSum.Name = "txtSum"
        Me.txtSum.ReadOnly = True
        Me.txtSum.Size = New System.Drawing.Size(56, 20)
        Me.txtSum.TabIndex = 37
        '
        'lblInput11
        '
        Me.lblInput11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblInput11.Location = New System.Drawing.Point(8, 272)
        Me.lblInput11.Name = "lblInput11"
        Me.lblInput11.Size = New System.Drawing.Size(40, 16)
        Me.lblInput11.TabIndex = 30
        Me.lblInput11.Text = "BaO"
        '
        'lblSum
        '
        Me.lblSum.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblSum.Location = New System.Drawing.Point(120, 271)
        Me.lblSum.Name = "lblSum"
        Me.lblSum.Size = New System.Drawing.Size(49, 16)
        Me.lblSum.TabIndex = 36
        Me.lblSum.Text = "Сумма"
        '
        'lblInput5
        '
        Me.lblInput5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblInput5.Location = New System.Drawing.Point(8, 128)
        Me.lblInput5.Name = "lblInput5"
        Me.lblInput5.Size = New System.Drawing.Size(40, 16)
        Me.lblInput5.TabIndex = 29
        Me.lblInput5.Text = "V2O3"
        '
        'txtInput17
        '
        Me.txtInput17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtInput17.Location = New System.Drawing.Point(168, 152)
        Me.txtInput17.Name = "txtInput17"
        Me.txtInput17.Size = New System.Drawing.Size(56, 20)
        Me.txtInput17.TabIndex = 28
        '
        'txtInput16
        '
        Me.txtInput16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtInput16.Location = New System.Drawing.Point(168, 128)
        Me.txtInput16.Name = "txtInput16"
        Me.txtInput16.Size = New System.Drawing.Size(56, 20)
        Me.txtInput16.TabIndex = 27
        '
        'txtInput15
        '
        Me.txtInput15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtInput15.Location = New System.Drawing.Point(168, 104)
        Me.txtInput15.Name = "txtInput15"
        Me.txtInput15.Size = New System.Drawing.Size(56, 20)
        Me.txtInput15.TabIndex = 26
        '
        'txtInput14
        '
        Me.txtInput14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtInput14.Location = New System.Drawing.Point(168, 80)
        Me.txtInput14.Name = "txtInput14"
        Me.txtInput14.Size = New System.Drawing.Size(56, 20)
        Me.txtInput14.TabIndex = 25
        '
        'txtInput13
        '
        Me.txtInput13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtInput13.Location = New System.Drawing.Point(168, 56)
        Me.txtInput13.Name = "txtInput13"
        Me.txtInput13.Size = New System.Drawing.Size(56, 20)
        Me.txtInput13.TabIndex = 24
        '
        'txtInput12
        '
        Me.txtInput12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtInput12.Location = New System.Drawing.Point(168, 32)
        Me.txtInput12.Name = "txtInput12"
        Me.txtInput12.Size = New System.Drawing.Size(56, 20)
        Me.txtInput12.TabIndex = 23
        '
        'lblInput13
        '
        Me.lblInput13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblInput13.Location = New System.Drawing.Point(120, 56)
        Me.lblInput13.Name = "lblInput13"
        Me.lblInput13.Size = New System.Drawing.Size(40, 16)
        Me.lblInput13.TabIndex = 22
        Me.lblInput13.Text = "K2O"
        '
        'lblInput12
        '
        Me.lblInput12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblInput12.Location = New System.Drawing.Point(120, 32)
        Me.lblInput12.Name = "lblInput12"
        Me.lblInput12.Size = New System.Drawing.Size(40, 16)
        Me.lblInput12.TabIndex = 21
        Me.lblInput12.Text = "Na2O"
        '
        'lblInput10
        '
        Me.lblInput10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblInput10.Location = New System.Drawing.Point(8, 248)
        Me.lblInput10.Name = "lblInput10"
        Me.lblInput10.Size = New System.Drawing.Size(40, 16)
        Me.lblInput10.TabIndex = 20
        Me.lblInput10.Text = "CaO"
        '
        'lblInput9
        '
        Me.lblInput9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblInput9.Location = New System.Drawing.Point(8, 224)
        Me.lblInput9.Name = "lblInput9"
        Me.lblInput9.Size = New System.Drawing.Size(40, 16)
        Me.lblInput9.TabIndex = 19
        Me.lblInput9.Text = "MgO"
        '
        'lblInput8
        '
        Me.lblInput8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblInput8.Location = New System.Drawing.Point(8, 200)
        Me.lblInput8.Name = "lblInput8"
        Me.lblInput8.Size = New System.Drawing.Size(40, 16)
        Me.lblInput8.TabIndex = 18
        Me.lblInput8.Text = "MnO"
        '
        'lblInput7
        '
        Me.lblInput7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblInput7.Location = New System.Drawing.Point(8, 176)
        Me.lblInput7.Name = "lblInput7"
        Me.lblInput7.Size = New System.Drawing.Size(40, 16)
        Me.lblInput7.TabIndex = 17
        Me.lblInput7.Text = "FeO"
        '
        'lblInput6
        '
        Me.lblInput6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblInput6.Location = New System.Drawing.Point(8, 152)
        Me.lblInput6.Name = "lblInput6"
        Me.lblInput6.Size = New System.Drawing.Size(48, 16)
        Me.lblInput6.TabIndex = 16
        Me.lblInput6.Text = "Fe2O3"
        '
        'lblInput4
        '
        Me.lblInput4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblInput4.Location = New System.Drawing.Point(8, 104)
        Me.lblInput4.Name = "lblInput4"
        Me.lblInput4.Size = New System.Drawing.Size(48, 16)
        Me.lblInput4.TabIndex = 15
        Me.lblInput4.Text = "Cr2O3"
        '
        'lblInput3
        '
        Me.lblInput3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblInput3.Location = New System.Drawing.Point(8, 80)
        Me.lblInput3.Name = "lblInput3"
        Me.lblInput3.Size = New System.Drawing.Size(48, 16)
        Me.lblInput3.TabIndex = 14
        Me.lblInput3.Text = "Al2O3"
        '
        'lblInput2
        '
        Me.lblInput2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblInput2.Location = New System.Drawing.Point(8, 56)
        Me.lblInput2.Name = "lblInput2"
        Me.lblInput2.Size = New System.Drawing.Size(40, 16)
        Me.lblInput2.TabIndex = 13
        Me.lblInput2.Text = "TiO2"
        '
        'lblInput1
        '
        Me.lblInput1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblInput1.Location = New System.Drawing.Point(8, 32)
        Me.lblInput1.Name = "lblInput1"
        Me.lblInput1.Size = New System.Drawing.Size(40, 16)
        Me.lblInput1.TabIndex = 12
        Me.lblInput1.Text = "SiO2"
        '
        'lblInp
        '
        Me.lblInp.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblInp.Location = New System.Drawing.Point(168, 16)
        Me.lblInp.Name = "lblInp"
        Me.lblInp.Size = New System.Drawing.Size(56, 8)
        Me.lblInp.TabIndex = 11
        Me.lblInp.Text = "Поле ввода:"
        Me.lblInp.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtInput11
        '
        Me.txtInput11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtInput11.Location = New System.Drawing.Point(56, 272)
        Me.txtInput11.Name = "txtInput11"
        Me.txtInput11.Size = New System.Drawing.Size(56, 20)
        Me.txtInput11.TabIndex = 10
        '
        'txtInput10
        '
        Me.txtInput10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtInput10.Location = New System.Drawing.Point(56, 248)
        Me.txtInput10.Name = "txtInput10"
        Me.txtInput10.Size = New System.Drawing.Size(56, 20)
        Me.txtInput10.TabIndex = 9
        '
        'txtInput9
        '
        Me.txtInput9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtInput9.Location = New System.Drawing.Point(56, 224)
        Me.txtInput9.Name = "txtInput9"
        Me.txtInput9.Size = New System.Drawing.Size(56, 20)
        Me.txtInput9.TabIndex = 8
        '
        'txtInput8
        '
        Me.txtInput8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtInput8.Location = New System.Drawing.Point(56, 200)
        Me.txtInput8.Name = "txtInput8"
        Me.txtInput8.Size = New System.Drawing.Size(56, 20)
        Me.txtInput8.TabIndex = 7
        '
        'txtInput7
        '
        Me.txtInput7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtInput7.Location = New System.Drawing.Point(56, 176)
        Me.txtInput7.Name = "txtInput7"
        Me.txtInput7.Size = New System.Drawing.Size(56, 20)
        Me.txtInput7.TabIndex = 6
        '
        'txtInput6
        '
        Me.txtInput6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtInput6.Location = New System.Drawing.Point(56, 152)
        Me.txtInput6.Name = "txtInput6"
        Me.txtInput6.Size = New System.Drawing.Size(56, 20)
        Me.txtInput6.TabIndex = 5
        '
        'txtInput5
        '
        Me.txtInput5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtInput5.Location = New System.Drawing.Point(56, 128)
        Me.txtInput5.Name = "txtInput5"
        Me.txtInput5.Size = New System.Drawing.Size(56, 20)
        Me.txtInput5.TabIndex = 4
        '
        'txtInput4
        '
        Me.txtInput4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtInput4.Location = New System.Drawing.Point(56, 104)
        Me.txtInput4.Name = "txtInput4"
        Me.txtInput4.Size = New System.Drawing.Size(56, 20)
        Me.txtInput4.TabIndex = 3
        '
        'txtInput3
        '
        Me.txtInput3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtInput3.Location = New System.Drawing.Point(56, 80)
        Me.txtInput3.Name = "txtInput3"
        Me.txtInput3.Size = New System.Drawing.Size(56, 20)
        Me.txtInput3.TabIndex = 2
        '
        'txtInput2
        '
        Me.txtInput2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtInput2.Location = New System.Drawing.Point(56, 56)
        Me.txtInput2.Name = "txtInput2"
        Me.txtInput2.Size = New System.Drawing.Size(56, 20)
        Me.txtInput2.TabIndex = 1
        '
        'txtInput1
        '
        Me.txtInput1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtInput1.Location = New System.Drawing.Point(56, 32)
        Me.txtInput1.Name = "txtInput1"
        Me.txtInput1.Size = New System.Drawing.Size(56, 20)
        Me.txtInput1.TabIndex = 0
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GroupBox2.Controls.Add(Me.lblModMg)
        Me.GroupBox2.Controls.Add(Me.txtModMg)
        Me.GroupBox2.Controls.Add(Me.Label61)
        Me.GroupBox2.Controls.Add(Me.lblXca)
        Me.GroupBox2.Controls.Add(Me.lblXmn)
        Me.GroupBox2.Controls.Add(Me.lblXfe)
        Me.GroupBox2.Controls.Add(Me.txtXca)
        Me.GroupBox2.Controls.Add(Me.txtXmn)
        Me.GroupBox2.Controls.Add(Me.txtXfe)
        Me.GroupBox2.Controls.Add(Me.lblXmg)
        Me.GroupBox2.Controls.Add(Me.lblOH)
        Me.GroupBox2.Controls.Add(Me.lblCl)
        Me.GroupBox2.Controls.Add(Me.lblF)
        Me.GroupBox2.Controls.Add(Me.txtOH)
        Me.GroupBox2.Controls.Add(Me.txtCl)
        Me.GroupBox2.Controls.Add(Me.txtF)
        Me.GroupBox2.Controls.Add(Me.lblBa)
        Me.GroupBox2.Controls.Add(Me.txtXmg)
        Me.GroupBox2.Controls.Add(Me.txtBa)
        Me.GroupBox2.Controls.Add(Me.lblV)
        Me.GroupBox2.Controls.Add(Me.txtV)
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
        Me.GroupBox2.Location = New System.Drawing.Point(240, 104)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(192, 296)
        Me.GroupBox2.TabIndex = 32
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Ф.к."
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Location = New System.Drawing.Point(109, 147)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(51, 13)
        Me.Label61.TabIndex = 38
        Me.Label61.Text = "Модули"
        '
        'lblXca
        '
        Me.lblXca.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblXca.Location = New System.Drawing.Point(104, 246)
        Me.lblXca.Name = "lblXca"
        Me.lblXca.Size = New System.Drawing.Size(38, 16)
        Me.lblXca.TabIndex = 37
        Me.lblXca.Text = "XCa"
        '
        'lblXmn
        '
        Me.lblXmn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblXmn.Location = New System.Drawing.Point(104, 220)
        Me.lblXmn.Name = "lblXmn"
        Me.lblXmn.Size = New System.Drawing.Size(38, 16)
        Me.lblXmn.TabIndex = 36
        Me.lblXmn.Text = "XMn"
        '
        'lblXfe
        '
        Me.lblXfe.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblXfe.Location = New System.Drawing.Point(104, 168)
        Me.lblXfe.Name = "lblXfe"
        Me.lblXfe.Size = New System.Drawing.Size(38, 16)
        Me.lblXfe.TabIndex = 35
        Me.lblXfe.Text = "XFe"
        '
        'txtXca
        '
        Me.txtXca.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtXca.Location = New System.Drawing.Point(146, 246)
        Me.txtXca.Name = "txtXca"
        Me.txtXca.ReadOnly = True
        Me.txtXca.Size = New System.Drawing.Size(38, 20)
        Me.txtXca.TabIndex = 34
        '
        'txtXmn
        '
        Me.txtXmn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtXmn.Location = New System.Drawing.Point(146, 220)
        Me.txtXmn.Name = "txtXmn"
        Me.txtXmn.ReadOnly = True
        Me.txtXmn.Size = New System.Drawing.Size(38, 20)
        Me.txtXmn.TabIndex = 33
        '
        'txtXfe
        '
        Me.txtXfe.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtXfe.Location = New System.Drawing.Point(146, 168)
        Me.txtXfe.Name = "txtXfe"
        Me.txtXfe.ReadOnly = True
        Me.txtXfe.Size = New System.Drawing.Size(38, 20)
        Me.txtXfe.TabIndex = 32
        '
        'lblXmg
        '
        Me.lblXmg.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblXmg.Location = New System.Drawing.Point(104, 196)
        Me.lblXmg.Name = "lblXmg"
        Me.lblXmg.Size = New System.Drawing.Size(38, 16)
        Me.lblXmg.TabIndex = 14
        Me.lblXmg.Text = "XMg"
        '
        'lblOH
        '
        Me.lblOH.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblOH.Location = New System.Drawing.Point(104, 120)
        Me.lblOH.Name = "lblOH"
        Me.lblOH.Size = New System.Drawing.Size(26, 16)
        Me.lblOH.TabIndex = 31
        Me.lblOH.Text = "OH"
        '
        'lblCl
        '
        Me.lblCl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblCl.Location = New System.Drawing.Point(104, 96)
        Me.lblCl.Name = "lblCl"
        Me.lblCl.Size = New System.Drawing.Size(24, 16)
        Me.lblCl.TabIndex = 30
        Me.lblCl.Text = "Cl"
        '
        'lblF
        '
        Me.lblF.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblF.Location = New System.Drawing.Point(104, 72)
        Me.lblF.Name = "lblF"
        Me.lblF.Size = New System.Drawing.Size(24, 16)
        Me.lblF.TabIndex = 29
        Me.lblF.Text = "F"
        '
        'txtOH
        '
        Me.txtOH.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtOH.Location = New System.Drawing.Point(136, 120)
        Me.txtOH.Name = "txtOH"
        Me.txtOH.ReadOnly = True
        Me.txtOH.Size = New System.Drawing.Size(48, 20)
        Me.txtOH.TabIndex = 28
        '
        'txtCl
        '
        Me.txtCl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtCl.Location = New System.Drawing.Point(136, 96)
        Me.txtCl.Name = "txtCl"
        Me.txtCl.ReadOnly = True
        Me.txtCl.Size = New System.Drawing.Size(48, 20)
        Me.txtCl.TabIndex = 27
        '
        'txtF
        '
        Me.txtF.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtF.Location = New System.Drawing.Point(136, 72)
        Me.txtF.Name = "txtF"
        Me.txtF.ReadOnly = True
        Me.txtF.Size = New System.Drawing.Size(48, 20)
        Me.txtF.TabIndex = 26
        '
        'lblBa
        '
        Me.lblBa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblBa.Location = New System.Drawing.Point(8, 264)
        Me.lblBa.Name = "lblBa"
        Me.lblBa.Size = New System.Drawing.Size(32, 16)
        Me.lblBa.TabIndex = 25
        Me.lblBa.Text = "Ba"
        '
        'txtXmg
        '
        Me.txtXmg.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtXmg.Location = New System.Drawing.Point(146, 194)
        Me.txtXmg.Name = "txtXmg"
        Me.txtXmg.ReadOnly = True
        Me.txtXmg.Size = New System.Drawing.Size(38, 20)
        Me.txtXmg.TabIndex = 7
        '
        'txtBa
        '
        Me.txtBa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtBa.Location = New System.Drawing.Point(48, 264)
        Me.txtBa.Name = "txtBa"
        Me.txtBa.ReadOnly = True
        Me.txtBa.Size = New System.Drawing.Size(48, 20)
        Me.txtBa.TabIndex = 24
        '
        'lblV
        '
        Me.lblV.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblV.Location = New System.Drawing.Point(8, 120)
        Me.lblV.Name = "lblV"
        Me.lblV.Size = New System.Drawing.Size(32, 16)
        Me.lblV.TabIndex = 23
        Me.lblV.Text = "V"
        '
        'txtV
        '
        Me.txtV.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtV.Location = New System.Drawing.Point(48, 120)
        Me.txtV.Name = "txtV"
        Me.txtV.ReadOnly = True
        Me.txtV.Size = New System.Drawing.Size(48, 20)
        Me.txtV.TabIndex = 22
        '
        'lblK
        '
        Me.lblK.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblK.Location = New System.Drawing.Point(104, 48)
        Me.lblK.Name = "lblK"
        Me.lblK.Size = New System.Drawing.Size(24, 16)
        Me.lblK.TabIndex = 21
        Me.lblK.Text = "K"
        '
        'lblNa
        '
        Me.lblNa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblNa.Location = New System.Drawing.Point(104, 24)
        Me.lblNa.Name = "lblNa"
        Me.lblNa.Size = New System.Drawing.Size(24, 16)
        Me.lblNa.TabIndex = 20
        Me.lblNa.Text = "Na"
        '
        'lblCa
        '
        Me.lblCa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblCa.Location = New System.Drawing.Point(8, 240)
        Me.lblCa.Name = "lblCa"
        Me.lblCa.Size = New System.Drawing.Size(32, 16)
        Me.lblCa.TabIndex = 19
        Me.lblCa.Text = "Ca"
        '
        'lblMg
        '
        Me.lblMg.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblMg.Location = New System.Drawing.Point(8, 216)
        Me.lblMg.Name = "lblMg"
        Me.lblMg.Size = New System.Drawing.Size(32, 16)
        Me.lblMg.TabIndex = 18
        Me.lblMg.Text = "Mg"
        '
        'lblMn
        '
        Me.lblMn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblMn.Location = New System.Drawing.Point(8, 192)
        Me.lblMn.Name = "lblMn"
        Me.lblMn.Size = New System.Drawing.Size(32, 16)
        Me.lblMn.TabIndex = 17
        Me.lblMn.Text = "Mn"
        '
        'lblFe
        '
        Me.lblFe.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblFe.Location = New System.Drawing.Point(8, 168)
        Me.lblFe.Name = "lblFe"
        Me.lblFe.Size = New System.Drawing.Size(32, 16)
        Me.lblFe.TabIndex = 16
        Me.lblFe.Text = "Fe"
        '
        'lblFei
        '
        Me.lblFei.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblFei.Location = New System.Drawing.Point(8, 144)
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
        Me.txtK.Location = New System.Drawing.Point(136, 48)
        Me.txtK.Name = "txtK"
        Me.txtK.ReadOnly = True
        Me.txtK.Size = New System.Drawing.Size(48, 20)
        Me.txtK.TabIndex = 10
        '
        'txtNa
        '
        Me.txtNa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtNa.Location = New System.Drawing.Point(136, 24)
        Me.txtNa.Name = "txtNa"
        Me.txtNa.ReadOnly = True
        Me.txtNa.Size = New System.Drawing.Size(48, 20)
        Me.txtNa.TabIndex = 9
        '
        'txtCa
        '
        Me.txtCa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtCa.Location = New System.Drawing.Point(48, 240)
        Me.txtCa.Name = "txtCa"
        Me.txtCa.ReadOnly = True
        Me.txtCa.Size = New System.Drawing.Size(48, 20)
        Me.txtCa.TabIndex = 8
        '
        'txtMg
        '
        Me.txtMg.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtMg.Location = New System.Drawing.Point(48, 216)
        Me.txtMg.Name = "txtMg"
        Me.txtMg.ReadOnly = True
        Me.txtMg.Size = New System.Drawing.Size(48, 20)
        Me.txtMg.TabIndex = 7
        '
        'txtMn
        '
        Me.txtMn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtMn.Location = New System.Drawing.Point(48, 192)
        Me.txtMn.Name = "txtMn"
        Me.txtMn.ReadOnly = True
        Me.txtMn.Size = New System.Drawing.Size(48, 20)
        Me.txtMn.TabIndex = 6
        '
        'txtFe
        '
        Me.txtFe.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtFe.Location = New System.Drawing.Point(48, 168)
        Me.txtFe.Name = "txtFe"
        Me.txtFe.ReadOnly = True
        Me.txtFe.Size = New System.Drawing.Size(48, 20)
        Me.txtFe.TabIndex = 5
        '
        'txtFei
        '
        Me.txtFei.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtFei.Location = New System.Drawing.Point(48, 144)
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
        Me.GroupBox3.Controls.Add(Me.lblMn1)
        Me.GroupBox3.Controls.Add(Me.txtMn1)
        Me.GroupBox3.Controls.Add(Me.lblNa2)
        Me.GroupBox3.Controls.Add(Me.lblNa1)
        Me.GroupBox3.Controls.Add(Me.lblMg2)
        Me.GroupBox3.Controls.Add(Me.lblMg1)
        Me.GroupBox3.Controls.Add(Me.lblMn2)
        Me.GroupBox3.Controls.Add(Me.lblFe2)
        Me.GroupBox3.Controls.Add(Me.lblFe1)
        Me.GroupBox3.Controls.Add(Me.lblAlvi)
        Me.GroupBox3.Controls.Add(Me.lblAliv)
        Me.GroupBox3.Controls.Add(Me.txtNa2)
        Me.GroupBox3.Controls.Add(Me.txtNa1)
        Me.GroupBox3.Controls.Add(Me.txtMg2)
        Me.GroupBox3.Controls.Add(Me.txtMg1)
        Me.GroupBox3.Controls.Add(Me.txtMn2)
        Me.GroupBox3.Controls.Add(Me.txtFe2)
        Me.GroupBox3.Controls.Add(Me.txtFe1)
        Me.GroupBox3.Controls.Add(Me.txtAlvi)
        Me.GroupBox3.Controls.Add(Me.txtAliv)
        Me.GroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(432, 104)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(112, 296)
        Me.GroupBox3.TabIndex = 33
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "По позиц.:"
        '
        'lblMn1
        '
        Me.lblMn1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblMn1.Location = New System.Drawing.Point(12, 110)
        Me.lblMn1.Name = "lblMn1"
        Me.lblMn1.Size = New System.Drawing.Size(32, 16)
        Me.lblMn1.TabIndex = 45
        Me.lblMn1.Text = "MnC"
        '
        'txtMn1
        '
        Me.txtMn1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtMn1.Location = New System.Drawing.Point(52, 110)
        Me.txtMn1.Name = "txtMn1"
        Me.txtMn1.ReadOnly = True
        Me.txtMn1.Size = New System.Drawing.Size(48, 20)
        Me.txtMn1.TabIndex = 44
        '
        'lblNa2
        '
        Me.lblNa2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblNa2.Location = New System.Drawing.Point(12, 230)
        Me.lblNa2.Name = "lblNa2"
        Me.lblNa2.Size = New System.Drawing.Size(32, 16)
        Me.lblNa2.TabIndex = 43
        Me.lblNa2.Text = "NaA"
        '
        'lblNa1
        '
        Me.lblNa1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblNa1.Location = New System.Drawing.Point(12, 206)
        Me.lblNa1.Name = "lblNa1"
        Me.lblNa1.Size = New System.Drawing.Size(32, 16)
        Me.lblNa1.TabIndex = 42
        Me.lblNa1.Text = "NaB"
        '
        'lblMg2
        '
        Me.lblMg2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblMg2.Location = New System.Drawing.Point(12, 182)
        Me.lblMg2.Name = "lblMg2"
        Me.lblMg2.Size = New System.Drawing.Size(32, 16)
        Me.lblMg2.TabIndex = 41
        Me.lblMg2.Text = "MgB"
        '
        'lblMg1
        '
        Me.lblMg1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblMg1.Location = New System.Drawing.Point(12, 158)
        Me.lblMg1.Name = "lblMg1"
        Me.lblMg1.Size = New System.Drawing.Size(32, 16)
        Me.lblMg1.TabIndex = 40
        Me.lblMg1.Text = "MgC"
        '
        'lblMn2
        '
        Me.lblMn2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblMn2.Location = New System.Drawing.Point(12, 134)
        Me.lblMn2.Name = "lblMn2"
        Me.lblMn2.Size = New System.Drawing.Size(32, 16)
        Me.lblMn2.TabIndex = 39
        Me.lblMn2.Text = "MnB"
        '
        'lblFe2
        '
        Me.lblFe2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblFe2.Location = New System.Drawing.Point(12, 86)
        Me.lblFe2.Name = "lblFe2"
        Me.lblFe2.Size = New System.Drawing.Size(32, 16)
        Me.lblFe2.TabIndex = 38
        Me.lblFe2.Text = "FeB"
        '
        'lblFe1
        '
        Me.lblFe1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblFe1.Location = New System.Drawing.Point(12, 62)
        Me.lblFe1.Name = "lblFe1"
        Me.lblFe1.Size = New System.Drawing.Size(32, 16)
        Me.lblFe1.TabIndex = 37
        Me.lblFe1.Text = "FeC"
        '
        'lblAlvi
        '
        Me.lblAlvi.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblAlvi.Location = New System.Drawing.Point(6, 38)
        Me.lblAlvi.Name = "lblAlvi"
        Me.lblAlvi.Size = New System.Drawing.Size(38, 16)
        Me.lblAlvi.TabIndex = 36
        Me.lblAlvi.Text = "Al(VI)"
        '
        'lblAliv
        '
        Me.lblAliv.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblAliv.Location = New System.Drawing.Point(6, 14)
        Me.lblAliv.Name = "lblAliv"
        Me.lblAliv.Size = New System.Drawing.Size(38, 16)
        Me.lblAliv.TabIndex = 35
        Me.lblAliv.Text = "Al(IV)"
        '
        'txtNa2
        '
        Me.txtNa2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtNa2.Location = New System.Drawing.Point(52, 230)
        Me.txtNa2.Name = "txtNa2"
        Me.txtNa2.ReadOnly = True
        Me.txtNa2.Size = New System.Drawing.Size(48, 20)
        Me.txtNa2.TabIndex = 34
        '
        'txtNa1
        '
        Me.txtNa1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtNa1.Location = New System.Drawing.Point(52, 206)
        Me.txtNa1.Name = "txtNa1"
        Me.txtNa1.ReadOnly = True
        Me.txtNa1.Size = New System.Drawing.Size(48, 20)
        Me.txtNa1.TabIndex = 33
        '
        'txtMg2
        '
        Me.txtMg2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtMg2.Location = New System.Drawing.Point(52, 182)
        Me.txtMg2.Name = "txtMg2"
        Me.txtMg2.ReadOnly = True
        Me.txtMg2.Size = New System.Drawing.Size(48, 20)
        Me.txtMg2.TabIndex = 32
        '
        'txtMg1
        '
        Me.txtMg1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtMg1.Location = New System.Drawing.Point(52, 158)
        Me.txtMg1.Name = "txtMg1"
        Me.txtMg1.ReadOnly = True
        Me.txtMg1.Size = New System.Drawing.Size(48, 20)
        Me.txtMg1.TabIndex = 31
        '
        'txtMn2
        '
        Me.txtMn2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtMn2.Location = New System.Drawing.Point(52, 134)
        Me.txtMn2.Name = "txtMn2"
        Me.txtMn2.ReadOnly = True
        Me.txtMn2.Size = New System.Drawing.Size(48, 20)
        Me.txtMn2.TabIndex = 30
        '
        'txtFe2
        '
        Me.txtFe2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtFe2.Location = New System.Drawing.Point(52, 86)
        Me.txtFe2.Name = "txtFe2"
        Me.txtFe2.ReadOnly = True
        Me.txtFe2.Size = New System.Drawing.Size(48, 20)
        Me.txtFe2.TabIndex = 29
        '
        'txtFe1
        '
        Me.txtFe1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtFe1.Location = New System.Drawing.Point(52, 62)
        Me.txtFe1.Name = "txtFe1"
        Me.txtFe1.ReadOnly = True
        Me.txtFe1.Size = New System.Drawing.Size(48, 20)
        Me.txtFe1.TabIndex = 28
        '
        'txtAlvi
        '
        Me.txtAlvi.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtAlvi.Location = New System.Drawing.Point(52, 38)
        Me.txtAlvi.Name = "txtAlvi"
        Me.txtAlvi.ReadOnly = True
        Me.txtAlvi.Size = New System.Drawing.Size(48, 20)
        Me.txtAlvi.TabIndex = 27
        '
        'txtAliv
        '
        Me.txtAliv.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtAliv.Location = New System.Drawing.Point(52, 14)
        Me.txtAliv.Name = "txtAliv"
        Me.txtAliv.ReadOnly = True
        Me.txtAliv.Size = New System.Drawing.Size(48, 20)
        Me.txtAliv.TabIndex = 26
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GroupBox4.Controls.Add(Me.lblTot)
        Me.GroupBox4.Controls.Add(Me.lblSumz)
        Me.GroupBox4.Controls.Add(Me.lblSumA)
        Me.GroupBox4.Controls.Add(Me.lblSumb)
        Me.GroupBox4.Controls.Add(Me.lblSumc)
        Me.GroupBox4.Controls.Add(Me.lblSumt)
        Me.GroupBox4.Controls.Add(Me.txtSumz)
        Me.GroupBox4.Controls.Add(Me.txtTot)
        Me.GroupBox4.Controls.Add(Me.txtSumA)
        Me.GroupBox4.Controls.Add(Me.txtSumb)
        Me.GroupBox4.Controls.Add(Me.txtSumc)
        Me.GroupBox4.Controls.Add(Me.txtSumt)
        Me.GroupBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.GroupBox4.Location = New System.Drawing.Point(544, 104)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(120, 232)
        Me.GroupBox4.TabIndex = 34
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Суммы:"
        '
        'lblModMg
        '
        Me.lblModMg.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblModMg.Location = New System.Drawing.Point(96, 275)
        Me.lblModMg.Name = "lblModMg"
        Me.lblModMg.Size = New System.Drawing.Size(46, 16)
        Me.lblModMg.TabIndex = 15
        Me.lblModMg.Text = "ModMg"
        '
        'txtModMg
        '
        Me.txtModMg.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtModMg.Location = New System.Drawing.Point(146, 271)
        Me.txtModMg.Name = "txtModMg"
        Me.txtModMg.ReadOnly = True
        Me.txtModMg.Size = New System.Drawing.Size(38, 20)
        Me.txtModMg.TabIndex = 14
        '
        'lblTot
        '
        Me.lblTot.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblTot.Location = New System.Drawing.Point(8, 144)
        Me.lblTot.Name = "lblTot"
        Me.lblTot.Size = New System.Drawing.Size(56, 16)
        Me.lblTot.TabIndex = 13
        Me.lblTot.Text = "Total"
        '
        'lblSumz
        '
        Me.lblSumz.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblSumz.Location = New System.Drawing.Point(2, 120)
        Me.lblSumz.Name = "lblSumz"
        Me.lblSumz.Size = New System.Drawing.Size(62, 16)
        Me.lblSumz.TabIndex = 12
        Me.lblSumz.Text = "Сум.Зар."
        '
        'lblSumA
        '
        Me.lblSumA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblSumA.Location = New System.Drawing.Point(8, 96)
        Me.lblSumA.Name = "lblSumA"
        Me.lblSumA.Size = New System.Drawing.Size(56, 16)
        Me.lblSumA.TabIndex = 11
        Me.lblSumA.Text = "SumA"
        '
        'lblSumb
        '
        Me.lblSumb.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblSumb.Location = New System.Drawing.Point(8, 72)
        Me.lblSumb.Name = "lblSumb"
        Me.lblSumb.Size = New System.Drawing.Size(56, 16)
        Me.lblSumb.TabIndex = 10
        Me.lblSumb.Text = "SumB"
        '
        'lblSumc
        '
        Me.lblSumc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblSumc.Location = New System.Drawing.Point(8, 48)
        Me.lblSumc.Name = "lblSumc"
        Me.lblSumc.Size = New System.Drawing.Size(56, 16)
        Me.lblSumc.TabIndex = 9
        Me.lblSumc.Text = "SumC"
        '
        'lblSumt
        '
        Me.lblSumt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblSumt.Location = New System.Drawing.Point(8, 24)
        Me.lblSumt.Name = "lblSumt"
        Me.lblSumt.Size = New System.Drawing.Size(56, 16)
        Me.lblSumt.TabIndex = 8
        Me.lblSumt.Text = "SumT"
        '
        'txtSumz
        '
        Me.txtSumz.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtSumz.Location = New System.Drawing.Point(64, 120)
        Me.txtSumz.Name = "txtSumz"
        Me.txtSumz.ReadOnly = True
        Me.txtSumz.Size = New System.Drawing.Size(48, 20)
        Me.txtSumz.TabIndex = 6
        '
        'txtTot
        '
        Me.txtTot.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtTot.Location = New System.Drawing.Point(64, 144)
        Me.txtTot.Name = "txtTot"
        Me.txtTot.ReadOnly = True
        Me.txtTot.Size = New System.Drawing.Size(48, 20)
        Me.txtTot.TabIndex = 5
        '
        'txtSumA
        '
        Me.txtSumA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtSumA.Location = New System.Drawing.Point(64, 96)
        Me.txtSumA.Name = "txtSumA"
        Me.txtSumA.ReadOnly = True
        Me.txtSumA.Size = New System.Drawing.Size(48, 20)
        Me.txtSumA.TabIndex = 4
        '
        'txtSumb
        '
        Me.txtSumb.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtSumb.Location = New System.Drawing.Point(64, 72)
        Me.txtSumb.Name = "txtSumb"
        Me.txtSumb.ReadOnly = True
        Me.txtSumb.Size = New System.Drawing.Size(48, 20)
        Me.txtSumb.TabIndex = 3
        '
        'txtSumc
        '
        Me.txtSumc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtSumc.Location = New System.Drawing.Point(64, 48)
        Me.txtSumc.Name = "txtSumc"
        Me.txtSumc.ReadOnly = True
        Me.txtSumc.Size = New System.Drawing.Size(48, 20)
        Me.txtSumc.TabIndex = 2
        '
        'txtSumt
        '
        Me.txtSumt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtSumt.Location = New System.Drawing.Point(64, 24)
        Me.txtSumt.Name = "txtSumt"
        Me.txtSumt.ReadOnly = True
        Me.txtSumt.Size = New System.Drawing.Size(48, 20)
        Me.txtSumt.TabIndex = 1
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.optSing2)
        Me.GroupBox5.Controls.Add(Me.optSing1)
        Me.GroupBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.GroupBox5.Location = New System.Drawing.Point(544, 336)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(120, 64)
        Me.GroupBox5.TabIndex = 35
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Сингония"
        '
        'optSing2
        '
        Me.optSing2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.optSing2.Location = New System.Drawing.Point(8, 40)
        Me.optSing2.Name = "optSing2"
        Me.optSing2.Size = New System.Drawing.Size(104, 16)
        Me.optSing2.TabIndex = 1
        Me.optSing2.Text = "Ромбическая"
        '
        'optSing1
        '
        Me.optSing1.Checked = True
        Me.optSing1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.optSing1.Location = New System.Drawing.Point(8, 16)
        Me.optSing1.Name = "optSing1"
        Me.optSing1.Size = New System.Drawing.Size(104, 16)
        Me.optSing1.TabIndex = 0
        Me.optSing1.TabStop = True
        Me.optSing1.Text = "Моноклинная"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.Control
        Me.Panel1.Controls.Add(Me.btnKlassif)
        Me.Panel1.Controls.Add(Me.btnOk)
        Me.Panel1.Controls.Add(Me.btnCalc)
        Me.Panel1.Location = New System.Drawing.Point(8, 408)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(232, 24)
        Me.Panel1.TabIndex = 38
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
        Me.btnCalc.Location = New System.Drawing.Point(56, 0)
        Me.btnCalc.Name = "btnCalc"
        Me.btnCalc.Size = New System.Drawing.Size(56, 24)
        Me.btnCalc.TabIndex = 16
        Me.btnCalc.Text = "Считать"
        Me.btnCalc.UseVisualStyleBackColor = False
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
        Me.GroupBox6.Location = New System.Drawing.Point(248, 408)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(184, 80)
        Me.GroupBox6.TabIndex = 39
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
        'GroupBox8
        '
        Me.GroupBox8.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GroupBox8.Controls.Add(Me.txtSort)
        Me.GroupBox8.Controls.Add(Me.lblSort)
        Me.GroupBox8.Controls.Add(Me.txtGroup)
        Me.GroupBox8.Controls.Add(Me.lblGroup)
        Me.GroupBox8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.GroupBox8.Location = New System.Drawing.Point(432, 408)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(232, 80)
        Me.GroupBox8.TabIndex = 40
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Классификация"
        '
        'txtSort
        '
        Me.txtSort.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtSort.Location = New System.Drawing.Point(69, 48)
        Me.txtSort.Name = "txtSort"
        Me.txtSort.ReadOnly = True
        Me.txtSort.Size = New System.Drawing.Size(155, 20)
        Me.txtSort.TabIndex = 3
        '
        'lblSort
        '
        Me.lblSort.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblSort.Location = New System.Drawing.Point(6, 48)
        Me.lblSort.Name = "lblSort"
        Me.lblSort.Size = New System.Drawing.Size(48, 16)
        Me.lblSort.TabIndex = 2
        Me.lblSort.Text = "Вид"
        '
        'txtGroup
        '
        Me.txtGroup.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtGroup.Location = New System.Drawing.Point(69, 24)
        Me.txtGroup.Name = "txtGroup"
        Me.txtGroup.ReadOnly = True
        Me.txtGroup.Size = New System.Drawing.Size(155, 20)
        Me.txtGroup.TabIndex = 1
        '
        'lblGroup
        '
        Me.lblGroup.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblGroup.Location = New System.Drawing.Point(6, 24)
        Me.lblGroup.Name = "lblGroup"
        Me.lblGroup.Size = New System.Drawing.Size(55, 16)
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
        Me.GroupBox9.Location = New System.Drawing.Point(8, 51)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(656, 51)
        Me.GroupBox9.TabIndex = 41
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "Анализ"
        '
        'cbxSelect
        '
        Me.cbxSelect.AutoSize = True
        Me.cbxSelect.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.cbxSelect.Location = New System.Drawing.Point(9, 30)
        Me.cbxSelect.Name = "cbxSelect"
        Me.cbxSelect.Size = New System.Drawing.Size(78, 17)
        Me.cbxSelect.TabIndex = 14
        Me.cbxSelect.Text = "Выборка"
        Me.cbxSelect.UseVisualStyleBackColor = True
        '
        'lblAnlNo
        '
        Me.lblAnlNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblAnlNo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAnlNo.Location = New System.Drawing.Point(6, 13)
        Me.lblAnlNo.Name = "lblAnlNo"
        Me.lblAnlNo.Size = New System.Drawing.Size(88, 13)
        Me.lblAnlNo.TabIndex = 12
        Me.lblAnlNo.Text = "Код анализа"
        '
        'txtAnlNo
        '
        Me.txtAnlNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtAnlNo.Location = New System.Drawing.Point(96, 10)
        Me.txtAnlNo.Name = "txtAnlNo"
        Me.txtAnlNo.Size = New System.Drawing.Size(128, 20)
        Me.txtAnlNo.TabIndex = 11
        '
        'lblDescr2
        '
        Me.lblDescr2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblDescr2.Location = New System.Drawing.Point(264, 10)
        Me.lblDescr2.Name = "lblDescr2"
        Me.lblDescr2.Size = New System.Drawing.Size(48, 16)
        Me.lblDescr2.TabIndex = 10
        Me.lblDescr2.Text = "Descr2"
        '
        'txtDescr2
        '
        Me.txtDescr2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtDescr2.Location = New System.Drawing.Point(328, 10)
        Me.txtDescr2.Multiline = True
        Me.txtDescr2.Name = "txtDescr2"
        Me.txtDescr2.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtDescr2.Size = New System.Drawing.Size(320, 32)
        Me.txtDescr2.TabIndex = 9
        '
        'GroupBox10
        '
        Me.GroupBox10.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GroupBox10.Controls.Add(Me.btnSetPrint)
        Me.GroupBox10.Controls.Add(Me.btnPrevPrint)
        Me.GroupBox10.Controls.Add(Me.btnPrint)
        Me.GroupBox10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.GroupBox10.Location = New System.Drawing.Point(8, 444)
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
        Me.btnSetPrint.Location = New System.Drawing.Point(159, 19)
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
        Me.btnPrevPrint.Location = New System.Drawing.Point(81, 19)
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
        'frmAmf
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(672, 494)
        Me.Controls.Add(Me.GroupBox10)
        Me.Controls.Add(Me.GroupBox9)
        Me.Controls.Add(Me.GroupBox8)
        Me.Controls.Add(Me.GroupBox6)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Panel2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmAmf"
        Me.Text = "Расчет амфиболов"
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
