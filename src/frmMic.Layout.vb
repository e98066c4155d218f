Partial Class frmMic
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMic))
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.btnClose = New System.Windows.Forms.Button
        Me.txtRecPos = New System.Windows.Forms.TextBox
        Me.btnPrev = New System.Windows.Forms.Button
        Me.btnNext = New System.Windows.Forms.Button
        Me.btnAdNew = New System.Windows.Forms.Button
        Me.btnDel = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.lblInput17 = New System.Windows.Forms.Label
        Me.lblInput16 = New System.Windows.Forms.Label
        Me.lblInput15 = New System.Windows.Forms.Label
        Me.txtSum = New System.Windows.Forms.TextBox
        Me.lblInput14 = New System.Windows.Forms.Label
        Me.lblSum = New System.Windows.Forms.Label
        Me.lblInput11 = New System.Windows.Forms.Label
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
        Me.lblAlvi = New System.Windows.Forms.Label
        Me.lblOH = New System.Windows.Forms.Label
        Me.lblAliv = New System.Windows.Forms.Label
        Me.txtAlvi = New System.Windows.Forms.TextBox
        Me.lblCl = New System.Windows.Forms.Label
        Me.txtAliv = New System.Windows.Forms.TextBox
        Me.lblF = New System.Windows.Forms.Label
        Me.txtOH = New System.Windows.Forms.TextBox
        Me.txtCl = New System.Windows.Forms.TextBox
        Me.txtF = New System.Windows.Forms.TextBox
        Me.lblBa = New System.Windows.Forms.Label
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
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.lblXca = New System.Windows.Forms.Label
        Me.lblXmn = New System.Windows.Forms.Label
        Me.lblXmg = New System.Windows.Forms.Label
        Me.lblXfe = New System.Windows.Forms.Label
        Me.txtXca = New System.Windows.Forms.TextBox
        Me.txtXmn = New System.Windows.Forms.TextBox
        Me.txtXmg = New System.Windows.Forms.TextBox
        Me.txtXfe = New System.Windows.Forms.TextBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.lblAnn = New System.Windows.Forms.Label
        Me.lblFlog = New System.Windows.Forms.Label
        Me.txtAnn = New System.Windows.Forms.TextBox
        Me.txtFlog = New System.Windows.Forms.TextBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.btnOk = New System.Windows.Forms.Button
        Me.btnCalc = New System.Windows.Forms.Button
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
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.Panel1.SuspendLayout()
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
        Me.GroupBox6.Location = New System.Drawing.Point(240, 395)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(192, 80)
        Me.GroupBox6.TabIndex = 41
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
        Me.txtRecPos.Size = New System.Drawing.Size(128, 20)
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
        Me.btnNext.Location = New System.Drawing.Point(160, 16)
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
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.SystemColors.Info
        Me.GroupBox1.Controls.Add(Me.lblInput17)
        Me.GroupBox1.Controls.Add(Me.lblInput16)
        Me.GroupBox1.Controls.Add(Me.lblInput15)
        Me.GroupBox1.Controls.Add(Me.txtSum)
        Me.GroupBox1.Controls.Add(Me.lblInput14)
        Me.GroupBox1.Controls.Add(Me.lblSum)
        Me.GroupBox1.Controls.Add(Me.lblInput11)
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
        Me.GroupBox1.Location = New System.Drawing.Point(2, 96)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(232, 296)
        Me.GroupBox1.TabIndex = 42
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
        'txtSum
        '
        Me.txtSum.Location = New System.Drawing.Point(168, 268)
        Me.txtSum.Name = "txtSum"
        Me.txtSum.ReadOnly = True
        Me.txtSum.Size = New System.Drawing.Size(56, 20)
        Me.txtSum.TabIndex = 50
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
        'lblSum
        '
        Me.lblSum.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblSum.Location = New System.Drawing.Point(118, 268)
        Me.lblSum.Name = "lblSum"
        Me.lblSum.Size = New System.Drawing.Size(50, 16)
        Me.lblSum.TabIndex = 49
        Me.lblSum.Text = "Сумма"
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
        Me.lblInput4.Size = New System.Drawing.Size(42, 16)
        Me.lblInput4.TabIndex = 15
        Me.lblInput4.Text = "Cr2O3"
        '
        'lblInput3
        '
        Me.lblInput3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblInput3.Location = New System.Drawing.Point(8, 80)
        Me.lblInput3.Name = "lblInput3"
        Me.lblInput3.Size = New System.Drawing.Size(40, 16)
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
        Me.lblInput1.Size = New System.Drawing.Size(32, 16)
        Me.lblInput1.TabIndex = 12
        Me.lblInput1.Text = "SiO2"
        '
        'lblInp
        '
        Me.lblInp.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblInp.Location = New System.Drawing.Point(56, 16)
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
        Me.GroupBox2.Controls.Add(Me.lblAlvi)
        Me.GroupBox2.Controls.Add(Me.lblOH)
        Me.GroupBox2.Controls.Add(Me.lblAliv)
        Me.GroupBox2.Controls.Add(Me.txtAlvi)
        Me.GroupBox2.Controls.Add(Me.lblCl)
        Me.GroupBox2.Controls.Add(Me.txtAliv)
        Me.GroupBox2.Controls.Add(Me.lblF)
        Me.GroupBox2.Controls.Add(Me.txtOH)
        Me.GroupBox2.Controls.Add(Me.txtCl)
        Me.GroupBox2.Controls.Add(Me.txtF)
        Me.GroupBox2.Controls.Add(Me.lblBa)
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
        Me.GroupBox2.Location = New System.Drawing.Point(240, 96)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(192, 296)
        Me.GroupBox2.TabIndex = 44
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Ф.к."
        '
        'lblAlvi
        '
        Me.lblAlvi.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblAlvi.Location = New System.Drawing.Point(100, 174)
        Me.lblAlvi.Name = "lblAlvi"
        Me.lblAlvi.Size = New System.Drawing.Size(38, 16)
        Me.lblAlvi.TabIndex = 40
        Me.lblAlvi.Text = "Al(VI)"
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
        'lblAliv
        '
        Me.lblAliv.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblAliv.Location = New System.Drawing.Point(100, 149)
        Me.lblAliv.Name = "lblAliv"
        Me.lblAliv.Size = New System.Drawing.Size(38, 16)
        Me.lblAliv.TabIndex = 39
        Me.lblAliv.Text = "Al(IV)"
        '
        'txtAlvi
        '
        Me.txtAlvi.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtAlvi.Location = New System.Drawing.Point(144, 171)
        Me.txtAlvi.Name = "txtAlvi"
        Me.txtAlvi.ReadOnly = True
        Me.txtAlvi.Size = New System.Drawing.Size(40, 20)
        Me.txtAlvi.TabIndex = 38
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
        'txtAliv
        '
        Me.txtAliv.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtAliv.Location = New System.Drawing.Point(144, 146)
        Me.txtAliv.Name = "txtAliv"
        Me.txtAliv.ReadOnly = True
        Me.txtAliv.Size = New System.Drawing.Size(40, 20)
        Me.txtAliv.TabIndex = 37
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
        Me.GroupBox5.Location = New System.Drawing.Point(438, 256)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(141, 136)
        Me.GroupBox5.TabIndex = 47
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Модули"
        '
        'lblXca
        '
        Me.lblXca.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblXca.Location = New System.Drawing.Point(11, 95)
        Me.lblXca.Name = "lblXca"
        Me.lblXca.Size = New System.Drawing.Size(39, 16)
        Me.lblXca.TabIndex = 9
        Me.lblXca.Text = "X(Ca)"
        '
        'lblXmn
        '
        Me.lblXmn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblXmn.Location = New System.Drawing.Point(11, 71)
        Me.lblXmn.Name = "lblXmn"
        Me.lblXmn.Size = New System.Drawing.Size(44, 16)
        Me.lblXmn.TabIndex = 8
        Me.lblXmn.Text = "X(Mn)"
        '
        'lblXmg
        '
        Me.lblXmg.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblXmg.Location = New System.Drawing.Point(11, 47)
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
        Me.txtXca.Location = New System.Drawing.Point(86, 96)
        Me.txtXca.Name = "txtXca"
        Me.txtXca.ReadOnly = True
        Me.txtXca.Size = New System.Drawing.Size(48, 20)
        Me.txtXca.TabIndex = 4
        '
        'txtXmn
        '
        Me.txtXmn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtXmn.Location = New System.Drawing.Point(86, 72)
        Me.txtXmn.Name = "txtXmn"
        Me.txtXmn.ReadOnly = True
        Me.txtXmn.Size = New System.Drawing.Size(48, 20)
        Me.txtXmn.TabIndex = 3
        '
        'txtXmg
        '
        Me.txtXmg.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtXmg.Location = New System.Drawing.Point(86, 48)
        Me.txtXmg.Name = "txtXmg"
        Me.txtXmg.ReadOnly = True
        Me.txtXmg.Size = New System.Drawing.Size(48, 20)
        Me.txtXmg.TabIndex = 1
        '
        'txtXfe
        '
        Me.txtXfe.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtXfe.Location = New System.Drawing.Point(86, 24)
        Me.txtXfe.Name = "txtXfe"
        Me.txtXfe.ReadOnly = True
        Me.txtXfe.Size = New System.Drawing.Size(48, 20)
        Me.txtXfe.TabIndex = 0
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GroupBox3.Controls.Add(Me.lblAnn)
        Me.GroupBox3.Controls.Add(Me.lblFlog)
        Me.GroupBox3.Controls.Add(Me.txtAnn)
        Me.GroupBox3.Controls.Add(Me.txtFlog)
        Me.GroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(438, 96)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(141, 154)
        Me.GroupBox3.TabIndex = 48
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Миналы"
        '
        'lblAnn
        '
        Me.lblAnn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblAnn.Location = New System.Drawing.Point(11, 48)
        Me.lblAnn.Name = "lblAnn"
        Me.lblAnn.Size = New System.Drawing.Size(44, 16)
        Me.lblAnn.TabIndex = 25
        Me.lblAnn.Text = "Аннит"
        '
        'lblFlog
        '
        Me.lblFlog.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblFlog.Location = New System.Drawing.Point(11, 20)
        Me.lblFlog.Name = "lblFlog"
        Me.lblFlog.Size = New System.Drawing.Size(69, 16)
        Me.lblFlog.TabIndex = 24
        Me.lblFlog.Text = "Флогопит"
        '
        'txtAnn
        '
        Me.txtAnn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtAnn.Location = New System.Drawing.Point(86, 48)
        Me.txtAnn.Name = "txtAnn"
        Me.txtAnn.ReadOnly = True
        Me.txtAnn.Size = New System.Drawing.Size(48, 20)
        Me.txtAnn.TabIndex = 23
        '
        'txtFlog
        '
        Me.txtFlog.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtFlog.Location = New System.Drawing.Point(86, 20)
        Me.txtFlog.Name = "txtFlog"
        Me.txtFlog.ReadOnly = True
        Me.txtFlog.Size = New System.Drawing.Size(48, 20)
        Me.txtFlog.TabIndex = 22
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.Control
        Me.Panel1.Controls.Add(Me.btnOk)
        Me.Panel1.Controls.Add(Me.btnCalc)
        Me.Panel1.Location = New System.Drawing.Point(11, 401)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(103, 24)
        Me.Panel1.TabIndex = 51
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
        Me.btnCalc.Location = New System.Drawing.Point(47, 0)
        Me.btnCalc.Name = "btnCalc"
        Me.btnCalc.Size = New System.Drawing.Size(56, 24)
        Me.btnCalc.TabIndex = 16
        Me.btnCalc.Text = "Считать"
        Me.btnCalc.UseVisualStyleBackColor = False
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
        Me.GroupBox9.Size = New System.Drawing.Size(577, 51)
        Me.GroupBox9.TabIndex = 53
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "Анализ"
        '
        'lblAnlNo
        '
        Me.lblAnlNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblAnlNo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAnlNo.Location = New System.Drawing.Point(6, 13)
        Me.lblAnlNo.Name = "lblAnlNo"
        Me.lblAnlNo.Size = New System.Drawing.Size(84, 14)
        Me.lblAnlNo.TabIndex = 12
        Me.lblAnlNo.Text = "Код анализа"
        '
        'txtAnlNo
        '
        Me.txtAnlNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtAnlNo.Location = New System.Drawing.Point(96, 10)
        Me.txtAnlNo.Name = "txtAnlNo"
        Me.txtAnlNo.Size = New System.Drawing.Size(113, 20)
        Me.txtAnlNo.TabIndex = 11
        '
        'lblDescr2
        '
        Me.lblDescr2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblDescr2.Location = New System.Drawing.Point(230, 13)
        Me.lblDescr2.Name = "lblDescr2"
        Me.lblDescr2.Size = New System.Drawing.Size(48, 16)
        Me.lblDescr2.TabIndex = 10
        Me.lblDescr2.Text = "Descr2"
        '
        'txtDescr2
        '
        Me.txtDescr2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtDescr2.Location = New System.Drawing.Point(286, 10)
        Me.txtDescr2.Multiline = True
        Me.txtDescr2.Name = "txtDescr2"
        Me.txtDescr2.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtDescr2.Size = New System.Drawing.Size(284, 32)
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
        Me.Panel2.Size = New System.Drawing.Size(577, 38)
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
        Me.txtDescr1.Size = New System.Drawing.Size(317, 32)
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
        Me.GroupBox10.Location = New System.Drawing.Point(2, 431)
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
        Me.btnSetPrint.Location = New System.Drawing.Point(157, 19)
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
        Me.btnPrevPrint.Location = New System.Drawing.Point(80, 19)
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
        Me.cbxSelect.Location = New System.Drawing.Point(9, 31)
        Me.cbxSelect.Name = "cbxSelect"
        Me.cbxSelect.Size = New System.Drawing.Size(78, 17)
        Me.cbxSelect.TabIndex = 14
        Me.cbxSelect.Text = "Выборка"
        Me.cbxSelect.UseVisualStyleBackColor = True
        '
        'frmMic
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(582, 479)
        Me.Controls.Add(Me.GroupBox10)
        Me.Controls.Add(Me.GroupBox9)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox6)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmMic"
        Me.Text = "Расчет слюд"
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
