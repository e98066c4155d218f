Partial Class frmRock
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRock))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label60 = New System.Windows.Forms.Label
        Me.Label59 = New System.Windows.Forms.Label
        Me.txtSum = New System.Windows.Forms.TextBox
        Me.lblSum = New System.Windows.Forms.Label
        Me.Label58 = New System.Windows.Forms.Label
        Me.Label57 = New System.Windows.Forms.Label
        Me.Label56 = New System.Windows.Forms.Label
        Me.txtInput24 = New System.Windows.Forms.TextBox
        Me.lblInput24 = New System.Windows.Forms.Label
        Me.txtInput23 = New System.Windows.Forms.TextBox
        Me.lblInput23 = New System.Windows.Forms.Label
        Me.txtInput22 = New System.Windows.Forms.TextBox
        Me.lblInput22 = New System.Windows.Forms.Label
        Me.txtInput21 = New System.Windows.Forms.TextBox
        Me.lblInput21 = New System.Windows.Forms.Label
        Me.txtInput20 = New System.Windows.Forms.TextBox
        Me.lblInput20 = New System.Windows.Forms.Label
        Me.txtInput19 = New System.Windows.Forms.TextBox
        Me.lblInput19 = New System.Windows.Forms.Label
        Me.txtInput18 = New System.Windows.Forms.TextBox
        Me.lblInput18 = New System.Windows.Forms.Label
        Me.txtInput17 = New System.Windows.Forms.TextBox
        Me.lblInput17 = New System.Windows.Forms.Label
        Me.txtInput16 = New System.Windows.Forms.TextBox
        Me.lblInput16 = New System.Windows.Forms.Label
        Me.lblInput13 = New System.Windows.Forms.Label
        Me.lblInput12 = New System.Windows.Forms.Label
        Me.lblInput14 = New System.Windows.Forms.Label
        Me.lblInput11 = New System.Windows.Forms.Label
        Me.txtInput15 = New System.Windows.Forms.TextBox
        Me.txtInput14 = New System.Windows.Forms.TextBox
        Me.txtInput13 = New System.Windows.Forms.TextBox
        Me.txtInput12 = New System.Windows.Forms.TextBox
        Me.lblInput10 = New System.Windows.Forms.Label
        Me.lblInput9 = New System.Windows.Forms.Label
        Me.lblInput8 = New System.Windows.Forms.Label
        Me.lblInput7 = New System.Windows.Forms.Label
        Me.lblInput6 = New System.Windows.Forms.Label
        Me.lblInput5 = New System.Windows.Forms.Label
        Me.lblInput4 = New System.Windows.Forms.Label
        Me.lblInput15 = New System.Windows.Forms.Label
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
        Me.lblXCaNa = New System.Windows.Forms.Label
        Me.txtXCaNa = New System.Windows.Forms.TextBox
        Me.lblXMgFe = New System.Windows.Forms.Label
        Me.txtXMgFe = New System.Windows.Forms.TextBox
        Me.lblXMgFet = New System.Windows.Forms.Label
        Me.txtXMgFet = New System.Windows.Forms.TextBox
        Me.lblXFei = New System.Windows.Forms.Label
        Me.txtXFei = New System.Windows.Forms.TextBox
        Me.txtLitotype = New System.Windows.Forms.TextBox
        Me.lblLitotype = New System.Windows.Forms.Label
        Me.lblLitMod9 = New System.Windows.Forms.Label
        Me.txtLitMod9 = New System.Windows.Forms.TextBox
        Me.lblLitMod8 = New System.Windows.Forms.Label
        Me.txtLitMod8 = New System.Windows.Forms.TextBox
        Me.lblLitMod7 = New System.Windows.Forms.Label
        Me.txtLitMod7 = New System.Windows.Forms.TextBox
        Me.lblLitMod6 = New System.Windows.Forms.Label
        Me.txtLitMod6 = New System.Windows.Forms.TextBox
        Me.lblLitMod5 = New System.Windows.Forms.Label
        Me.txtLitMod5 = New System.Windows.Forms.TextBox
        Me.lblLitMod4 = New System.Windows.Forms.Label
        Me.txtLitMod4 = New System.Windows.Forms.TextBox
        Me.lblLitMod3 = New System.Windows.Forms.Label
        Me.txtLitMod3 = New System.Windows.Forms.TextBox
        Me.lblLitMod2 = New System.Windows.Forms.Label
        Me.txtLitMod2 = New System.Windows.Forms.TextBox
        Me.lblLitMod1 = New System.Windows.Forms.Label
        Me.txtLitMod1 = New System.Windows.Forms.TextBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.txtNorm32 = New System.Windows.Forms.TextBox
        Me.lblNorm32 = New System.Windows.Forms.Label
        Me.txtNorm31 = New System.Windows.Forms.TextBox
        Me.lblNorm31 = New System.Windows.Forms.Label
        Me.txtNorm30 = New System.Windows.Forms.TextBox
        Me.lblNorm30 = New System.Windows.Forms.Label
        Me.txtNorm29 = New System.Windows.Forms.TextBox
        Me.lblNorm29 = New System.Windows.Forms.Label
        Me.txtNorm28 = New System.Windows.Forms.TextBox
        Me.lblNorm28 = New System.Windows.Forms.Label
        Me.txtNorm27 = New System.Windows.Forms.TextBox
        Me.lblNorm27 = New System.Windows.Forms.Label
        Me.txtNorm26 = New System.Windows.Forms.TextBox
        Me.lblNorm26 = New System.Windows.Forms.Label
        Me.txtNorm25 = New System.Windows.Forms.TextBox
        Me.lblNorm25 = New System.Windows.Forms.Label
        Me.txtNorm24 = New System.Windows.Forms.TextBox
        Me.lblNorm24 = New System.Windows.Forms.Label
        Me.txtNorm23 = New System.Windows.Forms.TextBox
        Me.lblNorm23 = New System.Windows.Forms.Label
        Me.txtNorm22 = New System.Windows.Forms.TextBox
        Me.lblNorm22 = New System.Windows.Forms.Label
        Me.txtNorm21 = New System.Windows.Forms.TextBox
        Me.lblNorm21 = New System.Windows.Forms.Label
        Me.txtNorm20 = New System.Windows.Forms.TextBox
        Me.lblNorm20 = New System.Windows.Forms.Label
        Me.txtNorm19 = New System.Windows.Forms.TextBox
        Me.lblNorm19 = New System.Windows.Forms.Label
        Me.txtNorm18 = New System.Windows.Forms.TextBox
        Me.lblNorm18 = New System.Windows.Forms.Label
        Me.txtNorm17 = New System.Windows.Forms.TextBox
        Me.lblNorm17 = New System.Windows.Forms.Label
        Me.txtNorm16 = New System.Windows.Forms.TextBox
        Me.lblNorm16 = New System.Windows.Forms.Label
        Me.txtNorm15 = New System.Windows.Forms.TextBox
        Me.lblNorm15 = New System.Windows.Forms.Label
        Me.txtNorm14 = New System.Windows.Forms.TextBox
        Me.lblNorm14 = New System.Windows.Forms.Label
        Me.txtNorm13 = New System.Windows.Forms.TextBox
        Me.lblNorm13 = New System.Windows.Forms.Label
        Me.txtNorm12 = New System.Windows.Forms.TextBox
        Me.lblNorm12 = New System.Windows.Forms.Label
        Me.txtNorm11 = New System.Windows.Forms.TextBox
        Me.lblNorm11 = New System.Windows.Forms.Label
        Me.txtNorm10 = New System.Windows.Forms.TextBox
        Me.lblNorm10 = New System.Windows.Forms.Label
        Me.txtNorm9 = New System.Windows.Forms.TextBox
        Me.lblNorm9 = New System.Windows.Forms.Label
        Me.txtNorm8 = New System.Windows.Forms.TextBox
        Me.lblNorm8 = New System.Windows.Forms.Label
        Me.txtNorm7 = New System.Windows.Forms.TextBox
        Me.lblNorm7 = New System.Windows.Forms.Label
        Me.txtNorm6 = New System.Windows.Forms.TextBox
        Me.lblNorm6 = New System.Windows.Forms.Label
        Me.txtNorm5 = New System.Windows.Forms.TextBox
        Me.lblNorm5 = New System.Windows.Forms.Label
        Me.txtNorm4 = New System.Windows.Forms.TextBox
        Me.lblNorm4 = New System.Windows.Forms.Label
        Me.txtNorm3 = New System.Windows.Forms.TextBox
        Me.lblNorm3 = New System.Windows.Forms.Label
        Me.txtNorm2 = New System.Windows.Forms.TextBox
        Me.lblNorm2 = New System.Windows.Forms.Label
        Me.txtNorm1 = New System.Windows.Forms.TextBox
        Me.lblNorm1 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.btnOk = New System.Windows.Forms.Button
        Me.btnCalc = New System.Windows.Forms.Button
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.btnClose = New System.Windows.Forms.Button
        Me.txtRecPos = New System.Windows.Forms.TextBox
        Me.btnPrev = New System.Windows.Forms.Button
        Me.btnNext = New System.Windows.Forms.Button
        Me.btnAdNew = New System.Windows.Forms.Button
        Me.btnDel = New System.Windows.Forms.Button
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.lblTIiq = New System.Windows.Forms.Label
        Me.txtTIiq = New System.Windows.Forms.TextBox
        Me.lblDiffInd = New System.Windows.Forms.Label
        Me.txtDiffInd = New System.Windows.Forms.TextBox
        Me.lblDens = New System.Windows.Forms.Label
        Me.txtDens = New System.Windows.Forms.TextBox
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
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.SystemColors.Info
        Me.GroupBox1.Controls.Add(Me.Label60)
        Me.GroupBox1.Controls.Add(Me.Label59)
        Me.GroupBox1.Controls.Add(Me.txtSum)
        Me.GroupBox1.Controls.Add(Me.lblSum)
        Me.GroupBox1.Controls.Add(Me.Label58)
        Me.GroupBox1.Controls.Add(Me.Label57)
        Me.GroupBox1.Controls.Add(Me.Label56)
        Me.GroupBox1.Controls.Add(Me.txtInput24)
        Me.GroupBox1.Controls.Add(Me.lblInput24)
        Me.GroupBox1.Controls.Add(Me.txtInput23)
        Me.GroupBox1.Controls.Add(Me.lblInput23)
        Me.GroupBox1.Controls.Add(Me.txtInput22)
        Me.GroupBox1.Controls.Add(Me.lblInput22)
        Me.GroupBox1.Controls.Add(Me.txtInput21)
        Me.GroupBox1.Controls.Add(Me.lblInput21)
        Me.GroupBox1.Controls.Add(Me.txtInput20)
        Me.GroupBox1.Controls.Add(Me.lblInput20)
        Me.GroupBox1.Controls.Add(Me.txtInput19)
        Me.GroupBox1.Controls.Add(Me.lblInput19)
        Me.GroupBox1.Controls.Add(Me.txtInput18)
        Me.GroupBox1.Controls.Add(Me.lblInput18)
        Me.GroupBox1.Controls.Add(Me.txtInput17)
        Me.GroupBox1.Controls.Add(Me.lblInput17)
        Me.GroupBox1.Controls.Add(Me.txtInput16)
        Me.GroupBox1.Controls.Add(Me.lblInput16)
        Me.GroupBox1.Controls.Add(Me.lblInput13)
        Me.GroupBox1.Controls.Add(Me.lblInput12)
        Me.GroupBox1.Controls.Add(Me.lblInput14)
        Me.GroupBox1.Controls.Add(Me.lblInput11)
        Me.GroupBox1.Controls.Add(Me.txtInput15)
        Me.GroupBox1.Controls.Add(Me.txtInput14)
        Me.GroupBox1.Controls.Add(Me.txtInput13)
        Me.GroupBox1.Controls.Add(Me.txtInput12)
        Me.GroupBox1.Controls.Add(Me.lblInput10)
        Me.GroupBox1.Controls.Add(Me.lblInput9)
        Me.GroupBox1.Controls.Add(Me.lblInput8)
        Me.GroupBox1.Controls.Add(Me.lblInput7)
        Me.GroupBox1.Controls.Add(Me.lblInput6)
        Me.GroupBox1.Controls.Add(Me.lblInput5)
        Me.GroupBox1.Controls.Add(Me.lblInput4)
        Me.GroupBox1.Controls.Add(Me.lblInput15)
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
        Me.GroupBox1.Location = New System.Drawing.Point(0, 98)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(216, 375)
        Me.GroupBox1.TabIndex = 32
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Введите:"
        '
        'Label60
        '
        Me.Label60.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label60.Location = New System.Drawing.Point(181, 229)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(29, 16)
        Me.Label60.TabIndex = 57
        Me.Label60.Text = "ppm"
        '
        'Label59
        '
        Me.Label59.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label59.Location = New System.Drawing.Point(181, 205)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(29, 16)
        Me.Label59.TabIndex = 56
        Me.Label59.Text = "ppm"
        '
        'txtSum
        '
        Me.txtSum.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtSum.Location = New System.Drawing.Point(159, 343)
        Me.txtSum.Name = "txtSum"
        Me.txtSum.ReadOnly = True
        Me.txtSum.Size = New System.Drawing.Size(51, 20)
        Me.txtSum.TabIndex = 39
        '
        'lblSum
        '
        Me.lblSum.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblSum.Location = New System.Drawing.Point(103, 343)
        Me.lblSum.Name = "lblSum"
        Me.lblSum.Size = New System.Drawing.Size(56, 16)
        Me.lblSum.TabIndex = 38
        Me.lblSum.Text = "Сумма"
        '
        'Label58
        '
        Me.Label58.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label58.Location = New System.Drawing.Point(181, 181)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(29, 16)
        Me.Label58.TabIndex = 55
        Me.Label58.Text = "ppm"
        '
        'Label57
        '
        Me.Label57.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label57.Location = New System.Drawing.Point(181, 157)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(29, 16)
        Me.Label57.TabIndex = 54
        Me.Label57.Text = "ppm"
        '
        'Label56
        '
        Me.Label56.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label56.Location = New System.Drawing.Point(181, 132)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(29, 16)
        Me.Label56.TabIndex = 53
        Me.Label56.Text = "ppm"
        '
        'txtInput24
        '
        Me.txtInput24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtInput24.Location = New System.Drawing.Point(176, 248)
        Me.txtInput24.Name = "txtInput24"
        Me.txtInput24.Size = New System.Drawing.Size(34, 20)
        Me.txtInput24.TabIndex = 52
        '
        'lblInput24
        '
        Me.lblInput24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblInput24.Location = New System.Drawing.Point(106, 248)
        Me.lblInput24.Name = "lblInput24"
        Me.lblInput24.Size = New System.Drawing.Size(52, 16)
        Me.lblInput24.TabIndex = 51
        Me.lblInput24.Text = "Прочее"
        '
        'txtInput23
        '
        Me.txtInput23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtInput23.Location = New System.Drawing.Point(147, 224)
        Me.txtInput23.Name = "txtInput23"
        Me.txtInput23.Size = New System.Drawing.Size(34, 20)
        Me.txtInput23.TabIndex = 50
        '
        'lblInput23
        '
        Me.lblInput23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblInput23.ForeColor = System.Drawing.Color.Green
        Me.lblInput23.Location = New System.Drawing.Point(106, 224)
        Me.lblInput23.Name = "lblInput23"
        Me.lblInput23.Size = New System.Drawing.Size(23, 16)
        Me.lblInput23.TabIndex = 49
        Me.lblInput23.Text = "Zr"
        '
        'txtInput22
        '
        Me.txtInput22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtInput22.Location = New System.Drawing.Point(147, 200)
        Me.txtInput22.Name = "txtInput22"
        Me.txtInput22.Size = New System.Drawing.Size(34, 20)
        Me.txtInput22.TabIndex = 48
        '
        'lblInput22
        '
        Me.lblInput22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblInput22.ForeColor = System.Drawing.Color.Green
        Me.lblInput22.Location = New System.Drawing.Point(106, 200)
        Me.lblInput22.Name = "lblInput22"
        Me.lblInput22.Size = New System.Drawing.Size(23, 16)
        Me.lblInput22.TabIndex = 47
        Me.lblInput22.Text = "Cr"
        '
        'txtInput21
        '
        Me.txtInput21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtInput21.Location = New System.Drawing.Point(147, 176)
        Me.txtInput21.Name = "txtInput21"
        Me.txtInput21.Size = New System.Drawing.Size(34, 20)
        Me.txtInput21.TabIndex = 46
        '
        'lblInput21
        '
        Me.lblInput21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblInput21.ForeColor = System.Drawing.Color.Green
        Me.lblInput21.Location = New System.Drawing.Point(106, 176)
        Me.lblInput21.Name = "lblInput21"
        Me.lblInput21.Size = New System.Drawing.Size(23, 16)
        Me.lblInput21.TabIndex = 45
        Me.lblInput21.Text = "Ni"
        '
        'txtInput20
        '
        Me.txtInput20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtInput20.Location = New System.Drawing.Point(147, 152)
        Me.txtInput20.Name = "txtInput20"
        Me.txtInput20.Size = New System.Drawing.Size(34, 20)
        Me.txtInput20.TabIndex = 44
        '
        'lblInput20
        '
        Me.lblInput20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblInput20.ForeColor = System.Drawing.Color.Green
        Me.lblInput20.Location = New System.Drawing.Point(106, 152)
        Me.lblInput20.Name = "lblInput20"
        Me.lblInput20.Size = New System.Drawing.Size(23, 16)
        Me.lblInput20.TabIndex = 43
        Me.lblInput20.Text = "Ba"
        '
        'txtInput19
        '
        Me.txtInput19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtInput19.Location = New System.Drawing.Point(147, 128)
        Me.txtInput19.Name = "txtInput19"
        Me.txtInput19.Size = New System.Drawing.Size(34, 20)
        Me.txtInput19.TabIndex = 42
        '
        'lblInput19
        '
        Me.lblInput19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblInput19.ForeColor = System.Drawing.Color.Green
        Me.lblInput19.Location = New System.Drawing.Point(106, 128)
        Me.lblInput19.Name = "lblInput19"
        Me.lblInput19.Size = New System.Drawing.Size(23, 16)
        Me.lblInput19.TabIndex = 41
        Me.lblInput19.Text = "Sr"
        '
        'txtInput18
        '
        Me.txtInput18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtInput18.Location = New System.Drawing.Point(176, 104)
        Me.txtInput18.Name = "txtInput18"
        Me.txtInput18.Size = New System.Drawing.Size(34, 20)
        Me.txtInput18.TabIndex = 40
        '
        'lblInput18
        '
        Me.lblInput18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblInput18.Location = New System.Drawing.Point(106, 104)
        Me.lblInput18.Name = "lblInput18"
        Me.lblInput18.Size = New System.Drawing.Size(52, 16)
        Me.lblInput18.TabIndex = 39
        Me.lblInput18.Text = "Cl"
        '
        'txtInput17
        '
        Me.txtInput17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtInput17.Location = New System.Drawing.Point(176, 80)
        Me.txtInput17.Name = "txtInput17"
        Me.txtInput17.Size = New System.Drawing.Size(34, 20)
        Me.txtInput17.TabIndex = 38
        '
        'lblInput17
        '
        Me.lblInput17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblInput17.Location = New System.Drawing.Point(106, 80)
        Me.lblInput17.Name = "lblInput17"
        Me.lblInput17.Size = New System.Drawing.Size(52, 16)
        Me.lblInput17.TabIndex = 37
        Me.lblInput17.Text = "F"
        '
        'txtInput16
        '
        Me.txtInput16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtInput16.Location = New System.Drawing.Point(176, 56)
        Me.txtInput16.Name = "txtInput16"
        Me.txtInput16.Size = New System.Drawing.Size(34, 20)
        Me.txtInput16.TabIndex = 36
        '
        'lblInput16
        '
        Me.lblInput16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblInput16.Location = New System.Drawing.Point(106, 56)
        Me.lblInput16.Name = "lblInput16"
        Me.lblInput16.Size = New System.Drawing.Size(52, 16)
        Me.lblInput16.TabIndex = 35
        Me.lblInput16.Text = "S"
        '
        'lblInput13
        '
        Me.lblInput13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblInput13.Location = New System.Drawing.Point(6, 323)
        Me.lblInput13.Name = "lblInput13"
        Me.lblInput13.Size = New System.Drawing.Size(40, 16)
        Me.lblInput13.TabIndex = 34
        Me.lblInput13.Text = "H2O-"
        '
        'lblInput12
        '
        Me.lblInput12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblInput12.Location = New System.Drawing.Point(6, 295)
        Me.lblInput12.Name = "lblInput12"
        Me.lblInput12.Size = New System.Drawing.Size(40, 16)
        Me.lblInput12.TabIndex = 33
        Me.lblInput12.Text = "H2O+"
        '
        'lblInput14
        '
        Me.lblInput14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblInput14.Location = New System.Drawing.Point(6, 346)
        Me.lblInput14.Name = "lblInput14"
        Me.lblInput14.Size = New System.Drawing.Size(40, 16)
        Me.lblInput14.TabIndex = 30
        Me.lblInput14.Text = "CO2"
        '
        'lblInput11
        '
        Me.lblInput11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblInput11.Location = New System.Drawing.Point(6, 272)
        Me.lblInput11.Name = "lblInput11"
        Me.lblInput11.Size = New System.Drawing.Size(40, 16)
        Me.lblInput11.TabIndex = 29
        Me.lblInput11.Text = "P2O5"
        '
        'txtInput15
        '
        Me.txtInput15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtInput15.Location = New System.Drawing.Point(176, 31)
        Me.txtInput15.Name = "txtInput15"
        Me.txtInput15.Size = New System.Drawing.Size(34, 20)
        Me.txtInput15.TabIndex = 26
        '
        'txtInput14
        '
        Me.txtInput14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtInput14.Location = New System.Drawing.Point(59, 344)
        Me.txtInput14.Name = "txtInput14"
        Me.txtInput14.Size = New System.Drawing.Size(34, 20)
        Me.txtInput14.TabIndex = 25
        '
        'txtInput13
        '
        Me.txtInput13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtInput13.Location = New System.Drawing.Point(59, 320)
        Me.txtInput13.Name = "txtInput13"
        Me.txtInput13.Size = New System.Drawing.Size(34, 20)
        Me.txtInput13.TabIndex = 24
        '
        'txtInput12
        '
        Me.txtInput12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtInput12.Location = New System.Drawing.Point(59, 296)
        Me.txtInput12.Name = "txtInput12"
        Me.txtInput12.Size = New System.Drawing.Size(34, 20)
        Me.txtInput12.TabIndex = 23
        '
        'lblInput10
        '
        Me.lblInput10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblInput10.Location = New System.Drawing.Point(6, 248)
        Me.lblInput10.Name = "lblInput10"
        Me.lblInput10.Size = New System.Drawing.Size(40, 16)
        Me.lblInput10.TabIndex = 22
        Me.lblInput10.Text = "K2O"
        '
        'lblInput9
        '
        Me.lblInput9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblInput9.Location = New System.Drawing.Point(6, 224)
        Me.lblInput9.Name = "lblInput9"
        Me.lblInput9.Size = New System.Drawing.Size(40, 16)
        Me.lblInput9.TabIndex = 21
        Me.lblInput9.Text = "Na2O"
        '
        'lblInput8
        '
        Me.lblInput8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblInput8.Location = New System.Drawing.Point(8, 200)
        Me.lblInput8.Name = "lblInput8"
        Me.lblInput8.Size = New System.Drawing.Size(40, 16)
        Me.lblInput8.TabIndex = 20
        Me.lblInput8.Text = "CaO"
        '
        'lblInput7
        '
        Me.lblInput7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblInput7.Location = New System.Drawing.Point(8, 176)
        Me.lblInput7.Name = "lblInput7"
        Me.lblInput7.Size = New System.Drawing.Size(40, 16)
        Me.lblInput7.TabIndex = 19
        Me.lblInput7.Text = "MgO"
        '
        'lblInput6
        '
        Me.lblInput6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblInput6.Location = New System.Drawing.Point(8, 152)
        Me.lblInput6.Name = "lblInput6"
        Me.lblInput6.Size = New System.Drawing.Size(40, 16)
        Me.lblInput6.TabIndex = 18
        Me.lblInput6.Text = "MnO"
        '
        'lblInput5
        '
        Me.lblInput5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblInput5.Location = New System.Drawing.Point(8, 128)
        Me.lblInput5.Name = "lblInput5"
        Me.lblInput5.Size = New System.Drawing.Size(40, 16)
        Me.lblInput5.TabIndex = 17
        Me.lblInput5.Text = "FeO"
        '
        'lblInput4
        '
        Me.lblInput4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblInput4.Location = New System.Drawing.Point(8, 104)
        Me.lblInput4.Name = "lblInput4"
        Me.lblInput4.Size = New System.Drawing.Size(48, 16)
        Me.lblInput4.TabIndex = 16
        Me.lblInput4.Text = "Fe2O3"
        '
        'lblInput15
        '
        Me.lblInput15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblInput15.Location = New System.Drawing.Point(106, 31)
        Me.lblInput15.Name = "lblInput15"
        Me.lblInput15.Size = New System.Drawing.Size(52, 16)
        Me.lblInput15.TabIndex = 15
        Me.lblInput15.Text = "SO3"
        '
        'lblInput3
        '
        Me.lblInput3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblInput3.Location = New System.Drawing.Point(8, 80)
        Me.lblInput3.Name = "lblInput3"
        Me.lblInput3.Size = New System.Drawing.Size(42, 16)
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
        Me.lblInp.Location = New System.Drawing.Point(146, 16)
        Me.lblInp.Name = "lblInp"
        Me.lblInp.Size = New System.Drawing.Size(56, 8)
        Me.lblInp.TabIndex = 11
        Me.lblInp.Text = "Поле ввода:"
        Me.lblInp.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtInput11
        '
        Me.txtInput11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtInput11.Location = New System.Drawing.Point(59, 272)
        Me.txtInput11.Name = "txtInput11"
        Me.txtInput11.Size = New System.Drawing.Size(34, 20)
        Me.txtInput11.TabIndex = 10
        '
        'txtInput10
        '
        Me.txtInput10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtInput10.Location = New System.Drawing.Point(59, 248)
        Me.txtInput10.Name = "txtInput10"
        Me.txtInput10.Size = New System.Drawing.Size(34, 20)
        Me.txtInput10.TabIndex = 9
        '
        'txtInput9
        '
        Me.txtInput9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtInput9.Location = New System.Drawing.Point(59, 224)
        Me.txtInput9.Name = "txtInput9"
        Me.txtInput9.Size = New System.Drawing.Size(34, 20)
        Me.txtInput9.TabIndex = 8
        '
        'txtInput8
        '
        Me.txtInput8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtInput8.Location = New System.Drawing.Point(58, 200)
        Me.txtInput8.Name = "txtInput8"
        Me.txtInput8.Size = New System.Drawing.Size(35, 20)
        Me.txtInput8.TabIndex = 7
        '
        'txtInput7
        '
        Me.txtInput7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtInput7.Location = New System.Drawing.Point(58, 176)
        Me.txtInput7.Name = "txtInput7"
        Me.txtInput7.Size = New System.Drawing.Size(35, 20)
        Me.txtInput7.TabIndex = 6
        '
        'txtInput6
        '
        Me.txtInput6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtInput6.Location = New System.Drawing.Point(58, 152)
        Me.txtInput6.Name = "txtInput6"
        Me.txtInput6.Size = New System.Drawing.Size(35, 20)
        Me.txtInput6.TabIndex = 5
        '
        'txtInput5
        '
        Me.txtInput5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtInput5.Location = New System.Drawing.Point(58, 128)
        Me.txtInput5.Name = "txtInput5"
        Me.txtInput5.Size = New System.Drawing.Size(35, 20)
        Me.txtInput5.TabIndex = 4
        '
        'txtInput4
        '
        Me.txtInput4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtInput4.Location = New System.Drawing.Point(58, 104)
        Me.txtInput4.Name = "txtInput4"
        Me.txtInput4.Size = New System.Drawing.Size(35, 20)
        Me.txtInput4.TabIndex = 3
        '
        'txtInput3
        '
        Me.txtInput3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtInput3.Location = New System.Drawing.Point(58, 80)
        Me.txtInput3.Name = "txtInput3"
        Me.txtInput3.Size = New System.Drawing.Size(35, 20)
        Me.txtInput3.TabIndex = 2
        '
        'txtInput2
        '
        Me.txtInput2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtInput2.Location = New System.Drawing.Point(58, 56)
        Me.txtInput2.Name = "txtInput2"
        Me.txtInput2.Size = New System.Drawing.Size(35, 20)
        Me.txtInput2.TabIndex = 1
        '
        'txtInput1
        '
        Me.txtInput1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtInput1.Location = New System.Drawing.Point(58, 32)
        Me.txtInput1.Name = "txtInput1"
        Me.txtInput1.Size = New System.Drawing.Size(35, 20)
        Me.txtInput1.TabIndex = 0
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GroupBox2.Controls.Add(Me.lblXCaNa)
        Me.GroupBox2.Controls.Add(Me.txtXCaNa)
        Me.GroupBox2.Controls.Add(Me.lblXMgFe)
        Me.GroupBox2.Controls.Add(Me.txtXMgFe)
        Me.GroupBox2.Controls.Add(Me.lblXMgFet)
        Me.GroupBox2.Controls.Add(Me.txtXMgFet)
        Me.GroupBox2.Controls.Add(Me.lblXFei)
        Me.GroupBox2.Controls.Add(Me.txtXFei)
        Me.GroupBox2.Controls.Add(Me.txtLitotype)
        Me.GroupBox2.Controls.Add(Me.lblLitotype)
        Me.GroupBox2.Controls.Add(Me.lblLitMod9)
        Me.GroupBox2.Controls.Add(Me.txtLitMod9)
        Me.GroupBox2.Controls.Add(Me.lblLitMod8)
        Me.GroupBox2.Controls.Add(Me.txtLitMod8)
        Me.GroupBox2.Controls.Add(Me.lblLitMod7)
        Me.GroupBox2.Controls.Add(Me.txtLitMod7)
        Me.GroupBox2.Controls.Add(Me.lblLitMod6)
        Me.GroupBox2.Controls.Add(Me.txtLitMod6)
        Me.GroupBox2.Controls.Add(Me.lblLitMod5)
        Me.GroupBox2.Controls.Add(Me.txtLitMod5)
        Me.GroupBox2.Controls.Add(Me.lblLitMod4)
        Me.GroupBox2.Controls.Add(Me.txtLitMod4)
        Me.GroupBox2.Controls.Add(Me.lblLitMod3)
        Me.GroupBox2.Controls.Add(Me.txtLitMod3)
        Me.GroupBox2.Controls.Add(Me.lblLitMod2)
        Me.GroupBox2.Controls.Add(Me.txtLitMod2)
        Me.GroupBox2.Controls.Add(Me.lblLitMod1)
        Me.GroupBox2.Controls.Add(Me.txtLitMod1)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(219, 98)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(209, 274)
        Me.GroupBox2.TabIndex = 33
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Литохимические модули"
        '
        'lblXCaNa
        '
        Me.lblXCaNa.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblXCaNa.Location = New System.Drawing.Point(77, 137)
        Me.lblXCaNa.Name = "lblXCaNa"
        Me.lblXCaNa.Size = New System.Drawing.Size(87, 12)
        Me.lblXCaNa.TabIndex = 27
        Me.lblXCaNa.Text = "Ca/(Ca+Na)"
        '
        'txtXCaNa
        '
        Me.txtXCaNa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtXCaNa.Location = New System.Drawing.Point(170, 132)
        Me.txtXCaNa.Name = "txtXCaNa"
        Me.txtXCaNa.ReadOnly = True
        Me.txtXCaNa.Size = New System.Drawing.Size(33, 20)
        Me.txtXCaNa.TabIndex = 26
        '
        'lblXMgFe
        '
        Me.lblXMgFe.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblXMgFe.Location = New System.Drawing.Point(77, 113)
        Me.lblXMgFe.Name = "lblXMgFe"
        Me.lblXMgFe.Size = New System.Drawing.Size(87, 12)
        Me.lblXMgFe.TabIndex = 25
        Me.lblXMgFe.Text = "Mg/(Mg+Fe2+)"
        '
        'txtXMgFe
        '
        Me.txtXMgFe.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtXMgFe.Location = New System.Drawing.Point(170, 108)
        Me.txtXMgFe.Name = "txtXMgFe"
        Me.txtXMgFe.ReadOnly = True
        Me.txtXMgFe.Size = New System.Drawing.Size(33, 20)
        Me.txtXMgFe.TabIndex = 24
        '
        'lblXMgFet
        '
        Me.lblXMgFet.AutoSize = True
        Me.lblXMgFet.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblXMgFet.Location = New System.Drawing.Point(77, 89)
        Me.lblXMgFet.Name = "lblXMgFet"
        Me.lblXMgFet.Size = New System.Drawing.Size(88, 12)
        Me.lblXMgFet.TabIndex = 23
        Me.lblXMgFet.Text = "Mg/(Mg+Tot.Fe)"
        '
        'txtXMgFet
        '
        Me.txtXMgFet.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtXMgFet.Location = New System.Drawing.Point(170, 84)
        Me.txtXMgFet.Name = "txtXMgFet"
        Me.txtXMgFet.ReadOnly = True
        Me.txtXMgFet.Size = New System.Drawing.Size(33, 20)
        Me.txtXMgFet.TabIndex = 22
        '
        'lblXFei
        '
        Me.lblXFei.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblXFei.Location = New System.Drawing.Point(77, 65)
        Me.lblXFei.Name = "lblXFei"
        Me.lblXFei.Size = New System.Drawing.Size(87, 12)
        Me.lblXFei.TabIndex = 21
        Me.lblXFei.Text = "Fe3+/Tot.Fe"
        '
        'txtXFei
        '
        Me.txtXFei.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtXFei.Location = New System.Drawing.Point(170, 60)
        Me.txtXFei.Name = "txtXFei"
        Me.txtXFei.ReadOnly = True
        Me.txtXFei.Size = New System.Drawing.Size(33, 20)
        Me.txtXFei.TabIndex = 20
        '
        'txtLitotype
        '
        Me.txtLitotype.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtLitotype.Location = New System.Drawing.Point(6, 245)
        Me.txtLitotype.Name = "txtLitotype"
        Me.txtLitotype.ReadOnly = True
        Me.txtLitotype.Size = New System.Drawing.Size(195, 20)
        Me.txtLitotype.TabIndex = 19
        '
        'lblLitotype
        '
        Me.lblLitotype.AutoSize = True
        Me.lblLitotype.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblLitotype.Location = New System.Drawing.Point(3, 229)
        Me.lblLitotype.Name = "lblLitotype"
        Me.lblLitotype.Size = New System.Drawing.Size(56, 13)
        Me.lblLitotype.TabIndex = 18
        Me.lblLitotype.Text = "Литотип"
        '
        'lblLitMod9
        '
        Me.lblLitMod9.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblLitMod9.Location = New System.Drawing.Point(77, 40)
        Me.lblLitMod9.Name = "lblLitMod9"
        Me.lblLitMod9.Size = New System.Drawing.Size(87, 12)
        Me.lblLitMod9.TabIndex = 17
        Me.lblLitMod9.Text = "Na2O+K2O"
        '
        'txtLitMod9
        '
        Me.txtLitMod9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtLitMod9.Location = New System.Drawing.Point(170, 35)
        Me.txtLitMod9.Name = "txtLitMod9"
        Me.txtLitMod9.ReadOnly = True
        Me.txtLitMod9.Size = New System.Drawing.Size(33, 20)
        Me.txtLitMod9.TabIndex = 16
        '
        'lblLitMod8
        '
        Me.lblLitMod8.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblLitMod8.Location = New System.Drawing.Point(3, 209)
        Me.lblLitMod8.Name = "lblLitMod8"
        Me.lblLitMod8.Size = New System.Drawing.Size(25, 13)
        Me.lblLitMod8.TabIndex = 15
        Me.lblLitMod8.Text = "ЗМ"
        Me.lblLitMod8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtLitMod8
        '
        Me.txtLitMod8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtLitMod8.Location = New System.Drawing.Point(38, 205)
        Me.txtLitMod8.Name = "txtLitMod8"
        Me.txtLitMod8.ReadOnly = True
        Me.txtLitMod8.Size = New System.Drawing.Size(33, 20)
        Me.txtLitMod8.TabIndex = 14
        '
        'lblLitMod7
        '
        Me.lblLitMod7.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblLitMod7.Location = New System.Drawing.Point(3, 184)
        Me.lblLitMod7.Name = "lblLitMod7"
        Me.lblLitMod7.Size = New System.Drawing.Size(28, 13)
        Me.lblLitMod7.TabIndex = 13
        Me.lblLitMod7.Text = "ЩМ"
        Me.lblLitMod7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtLitMod7
        '
        Me.txtLitMod7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtLitMod7.Location = New System.Drawing.Point(38, 180)
        Me.txtLitMod7.Name = "txtLitMod7"
        Me.txtLitMod7.ReadOnly = True
        Me.txtLitMod7.Size = New System.Drawing.Size(33, 20)
        Me.txtLitMod7.TabIndex = 12
        '
        'lblLitMod6
        '
        Me.lblLitMod6.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblLitMod6.Location = New System.Drawing.Point(4, 160)
        Me.lblLitMod6.Name = "lblLitMod6"
        Me.lblLitMod6.Size = New System.Drawing.Size(25, 13)
        Me.lblLitMod6.TabIndex = 11
        Me.lblLitMod6.Text = "АМ"
        Me.lblLitMod6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtLitMod6
        '
        Me.txtLitMod6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtLitMod6.Location = New System.Drawing.Point(38, 156)
        Me.txtLitMod6.Name = "txtLitMod6"
        Me.txtLitMod6.ReadOnly = True
        Me.txtLitMod6.Size = New System.Drawing.Size(33, 20)
        Me.txtLitMod6.TabIndex = 10
        '
        'lblLitMod5
        '
        Me.lblLitMod5.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblLitMod5.Location = New System.Drawing.Point(3, 136)
        Me.lblLitMod5.Name = "lblLitMod5"
        Me.lblLitMod5.Size = New System.Drawing.Size(34, 13)
        Me.lblLitMod5.TabIndex = 9
        Me.lblLitMod5.Text = "НКМ"
        Me.lblLitMod5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtLitMod5
        '
        Me.txtLitMod5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtLitMod5.Location = New System.Drawing.Point(38, 132)
        Me.txtLitMod5.Name = "txtLitMod5"
        Me.txtLitMod5.ReadOnly = True
        Me.txtLitMod5.Size = New System.Drawing.Size(33, 20)
        Me.txtLitMod5.TabIndex = 8
        '
        'lblLitMod4
        '
        Me.lblLitMod4.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblLitMod4.Location = New System.Drawing.Point(2, 112)
        Me.lblLitMod4.Name = "lblLitMod4"
        Me.lblLitMod4.Size = New System.Drawing.Size(26, 13)
        Me.lblLitMod4.TabIndex = 7
        Me.lblLitMod4.Text = "ФМ"
        Me.lblLitMod4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtLitMod4
        '
        Me.txtLitMod4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtLitMod4.Location = New System.Drawing.Point(38, 108)
        Me.txtLitMod4.Name = "txtLitMod4"
        Me.txtLitMod4.ReadOnly = True
        Me.txtLitMod4.Size = New System.Drawing.Size(33, 20)
        Me.txtLitMod4.TabIndex = 6
        '
        'lblLitMod3
        '
        Me.lblLitMod3.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblLitMod3.Location = New System.Drawing.Point(3, 88)
        Me.lblLitMod3.Name = "lblLitMod3"
        Me.lblLitMod3.Size = New System.Drawing.Size(26, 13)
        Me.lblLitMod3.TabIndex = 5
        Me.lblLitMod3.Text = "ЖМ"
        Me.lblLitMod3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtLitMod3
        '
        Me.txtLitMod3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtLitMod3.Location = New System.Drawing.Point(38, 84)
        Me.txtLitMod3.Name = "txtLitMod3"
        Me.txtLitMod3.ReadOnly = True
        Me.txtLitMod3.Size = New System.Drawing.Size(33, 20)
        Me.txtLitMod3.TabIndex = 4
        '
        'lblLitMod2
        '
        Me.lblLitMod2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblLitMod2.Location = New System.Drawing.Point(3, 64)
        Me.lblLitMod2.Name = "lblLitMod2"
        Me.lblLitMod2.Size = New System.Drawing.Size(25, 13)
        Me.lblLitMod2.TabIndex = 3
        Me.lblLitMod2.Text = "ТМ"
        Me.lblLitMod2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtLitMod2
        '
        Me.txtLitMod2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtLitMod2.Location = New System.Drawing.Point(38, 60)
        Me.txtLitMod2.Name = "txtLitMod2"
        Me.txtLitMod2.ReadOnly = True
        Me.txtLitMod2.Size = New System.Drawing.Size(33, 20)
        Me.txtLitMod2.TabIndex = 2
        '
        'lblLitMod1
        '
        Me.lblLitMod1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblLitMod1.Location = New System.Drawing.Point(4, 40)
        Me.lblLitMod1.Name = "lblLitMod1"
        Me.lblLitMod1.Size = New System.Drawing.Size(24, 13)
        Me.lblLitMod1.TabIndex = 1
        Me.lblLitMod1.Text = "ГМ"
        Me.lblLitMod1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtLitMod1
        '
        Me.txtLitMod1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtLitMod1.Location = New System.Drawing.Point(38, 35)
        Me.txtLitMod1.Name = "txtLitMod1"
        Me.txtLitMod1.ReadOnly = True
        Me.txtLitMod1.Size = New System.Drawing.Size(33, 20)
        Me.txtLitMod1.TabIndex = 0
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GroupBox3.Controls.Add(Me.txtNorm32)
        Me.GroupBox3.Controls.Add(Me.lblNorm32)
        Me.GroupBox3.Controls.Add(Me.txtNorm31)
        Me.GroupBox3.Controls.Add(Me.lblNorm31)
        Me.GroupBox3.Controls.Add(Me.txtNorm30)
        Me.GroupBox3.Controls.Add(Me.lblNorm30)
        Me.GroupBox3.Controls.Add(Me.txtNorm29)
        Me.GroupBox3.Controls.Add(Me.lblNorm29)
        Me.GroupBox3.Controls.Add(Me.txtNorm28)
        Me.GroupBox3.Controls.Add(Me.lblNorm28)
        Me.GroupBox3.Controls.Add(Me.txtNorm27)
        Me.GroupBox3.Controls.Add(Me.lblNorm27)
        Me.GroupBox3.Controls.Add(Me.txtNorm26)
        Me.GroupBox3.Controls.Add(Me.lblNorm26)
        Me.GroupBox3.Controls.Add(Me.txtNorm25)
        Me.GroupBox3.Controls.Add(Me.lblNorm25)
        Me.GroupBox3.Controls.Add(Me.txtNorm24)
        Me.GroupBox3.Controls.Add(Me.lblNorm24)
        Me.GroupBox3.Controls.Add(Me.txtNorm23)
        Me.GroupBox3.Controls.Add(Me.lblNorm23)
        Me.GroupBox3.Controls.Add(Me.txtNorm22)
        Me.GroupBox3.Controls.Add(Me.lblNorm22)
        Me.GroupBox3.Controls.Add(Me.txtNorm21)
        Me.GroupBox3.Controls.Add(Me.lblNorm21)
        Me.GroupBox3.Controls.Add(Me.txtNorm20)
        Me.GroupBox3.Controls.Add(Me.lblNorm20)
        Me.GroupBox3.Controls.Add(Me.txtNorm19)
        Me.GroupBox3.Controls.Add(Me.lblNorm19)
        Me.GroupBox3.Controls.Add(Me.txtNorm18)
        Me.GroupBox3.Controls.Add(Me.lblNorm18)
        Me.GroupBox3.Controls.Add(Me.txtNorm17)
        Me.GroupBox3.Controls.Add(Me.lblNorm17)
        Me.GroupBox3.Controls.Add(Me.txtNorm16)
        Me.GroupBox3.Controls.Add(Me.lblNorm16)
        Me.GroupBox3.Controls.Add(Me.txtNorm15)
        Me.GroupBox3.Controls.Add(Me.lblNorm15)
        Me.GroupBox3.Controls.Add(Me.txtNorm14)
        Me.GroupBox3.Controls.Add(Me.lblNorm14)
        Me.GroupBox3.Controls.Add(Me.txtNorm13)
        Me.GroupBox3.Controls.Add(Me.lblNorm13)
        Me.GroupBox3.Controls.Add(Me.txtNorm12)
        Me.GroupBox3.Controls.Add(Me.lblNorm12)
        Me.GroupBox3.Controls.Add(Me.txtNorm11)
        Me.GroupBox3.Controls.Add(Me.lblNorm11)
        Me.GroupBox3.Controls.Add(Me.txtNorm10)
        Me.GroupBox3.Controls.Add(Me.lblNorm10)
        Me.GroupBox3.Controls.Add(Me.txtNorm9)
        Me.GroupBox3.Controls.Add(Me.lblNorm9)
        Me.GroupBox3.Controls.Add(Me.txtNorm8)
        Me.GroupBox3.Controls.Add(Me.lblNorm8)
        Me.GroupBox3.Controls.Add(Me.txtNorm7)
        Me.GroupBox3.Controls.Add(Me.lblNorm7)
        Me.GroupBox3.Controls.Add(Me.txtNorm6)
        Me.GroupBox3.Controls.Add(Me.lblNorm6)
        Me.GroupBox3.Controls.Add(Me.txtNorm5)
        Me.GroupBox3.Controls.Add(Me.lblNorm5)
        Me.GroupBox3.Controls.Add(Me.txtNorm4)
        Me.GroupBox3.Controls.Add(Me.lblNorm4)
        Me.GroupBox3.Controls.Add(Me.txtNorm3)
        Me.GroupBox3.Controls.Add(Me.lblNorm3)
        Me.GroupBox3.Controls.Add(Me.txtNorm2)
        Me.GroupBox3.Controls.Add(Me.lblNorm2)
        Me.GroupBox3.Controls.Add(Me.txtNorm1)
        Me.GroupBox3.Controls.Add(Me.lblNorm1)
        Me.GroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(427, 98)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(259, 448)
        Me.GroupBox3.TabIndex = 34
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Нормализация CIPW"
        '
        'txtNorm32
        '
        Me.txtNorm32.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtNorm32.Location = New System.Drawing.Point(216, 406)
        Me.txtNorm32.Name = "txtNorm32"
        Me.txtNorm32.ReadOnly = True
        Me.txtNorm32.Size = New System.Drawing.Size(33, 20)
        Me.txtNorm32.TabIndex = 63
        '
        'lblNorm32
        '
        Me.lblNorm32.AutoSize = True
        Me.lblNorm32.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblNorm32.Location = New System.Drawing.Point(136, 410)
        Me.lblNorm32.Name = "lblNorm32"
        Me.lblNorm32.Size = New System.Drawing.Size(39, 12)
        Me.lblNorm32.TabIndex = 62
        Me.lblNorm32.Text = "TOTAL"
        '
        'txtNorm31
        '
        Me.txtNorm31.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtNorm31.Location = New System.Drawing.Point(216, 380)
        Me.txtNorm31.Name = "txtNorm31"
        Me.txtNorm31.ReadOnly = True
        Me.txtNorm31.Size = New System.Drawing.Size(33, 20)
        Me.txtNorm31.TabIndex = 61
        '
        'lblNorm31
        '
        Me.lblNorm31.AutoSize = True
        Me.lblNorm31.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblNorm31.Location = New System.Drawing.Point(136, 384)
        Me.lblNorm31.Name = "lblNorm31"
        Me.lblNorm31.Size = New System.Drawing.Size(45, 12)
        Me.lblNorm31.TabIndex = 60
        Me.lblNorm31.Text = "Na2Co3"
        '
        'txtNorm30
        '
        Me.txtNorm30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtNorm30.Location = New System.Drawing.Point(216, 354)
        Me.txtNorm30.Name = "txtNorm30"
        Me.txtNorm30.ReadOnly = True
        Me.txtNorm30.Size = New System.Drawing.Size(33, 20)
        Me.txtNorm30.TabIndex = 59
        '
        'lblNorm30
        '
        Me.lblNorm30.AutoSize = True
        Me.lblNorm30.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblNorm30.Location = New System.Drawing.Point(136, 358)
        Me.lblNorm30.Name = "lblNorm30"
        Me.lblNorm30.Size = New System.Drawing.Size(48, 12)
        Me.lblNorm30.TabIndex = 58
        Me.lblNorm30.Text = "Кальцит"
        '
        'txtNorm29
        '
        Me.txtNorm29.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtNorm29.Location = New System.Drawing.Point(216, 328)
        Me.txtNorm29.Name = "txtNorm29"
        Me.txtNorm29.ReadOnly = True
        Me.txtNorm29.Size = New System.Drawing.Size(33, 20)
        Me.txtNorm29.TabIndex = 57
        '
        'lblNorm29
        '
        Me.lblNorm29.AutoSize = True
        Me.lblNorm29.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblNorm29.Location = New System.Drawing.Point(136, 332)
        Me.lblNorm29.Name = "lblNorm29"
        Me.lblNorm29.Size = New System.Drawing.Size(46, 12)
        Me.lblNorm29.TabIndex = 56
        Me.lblNorm29.Text = "Na2SO4"
        '
        'txtNorm28
        '
        Me.txtNorm28.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtNorm28.Location = New System.Drawing.Point(216, 302)
        Me.txtNorm28.Name = "txtNorm28"
        Me.txtNorm28.ReadOnly = True
        Me.txtNorm28.Size = New System.Drawing.Size(33, 20)
        Me.txtNorm28.TabIndex = 55
        '
        'lblNorm28
        '
        Me.lblNorm28.AutoSize = True
        Me.lblNorm28.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblNorm28.Location = New System.Drawing.Point(136, 306)
        Me.lblNorm28.Name = "lblNorm28"
        Me.lblNorm28.Size = New System.Drawing.Size(52, 12)
        Me.lblNorm28.TabIndex = 54
        Me.lblNorm28.Text = "Ангидрит"
        '
        'txtNorm27
        '
        Me.txtNorm27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtNorm27.Location = New System.Drawing.Point(216, 276)
        Me.txtNorm27.Name = "txtNorm27"
        Me.txtNorm27.ReadOnly = True
        Me.txtNorm27.Size = New System.Drawing.Size(33, 20)
        Me.txtNorm27.TabIndex = 53
        '
        'lblNorm27
        '
        Me.lblNorm27.AutoSize = True
        Me.lblNorm27.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblNorm27.Location = New System.Drawing.Point(136, 280)
        Me.lblNorm27.Name = "lblNorm27"
        Me.lblNorm27.Size = New System.Drawing.Size(53, 12)
        Me.lblNorm27.TabIndex = 52
        Me.lblNorm27.Text = "Флюорит"
        '
        'txtNorm26
        '
        Me.txtNorm26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtNorm26.Location = New System.Drawing.Point(216, 250)
        Me.txtNorm26.Name = "txtNorm26"
        Me.txtNorm26.ReadOnly = True
        Me.txtNorm26.Size = New System.Drawing.Size(33, 20)
        Me.txtNorm26.TabIndex = 51
        '
        'lblNorm26
        '
        Me.lblNorm26.AutoSize = True
        Me.lblNorm26.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblNorm26.Location = New System.Drawing.Point(136, 254)
        Me.lblNorm26.Name = "lblNorm26"
        Me.lblNorm26.Size = New System.Drawing.Size(35, 12)
        Me.lblNorm26.TabIndex = 50
        Me.lblNorm26.Text = "Галит"
        '
        'txtNorm25
        '
        Me.txtNorm25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtNorm25.Location = New System.Drawing.Point(216, 224)
        Me.txtNorm25.Name = "txtNorm25"
        Me.txtNorm25.ReadOnly = True
        Me.txtNorm25.Size = New System.Drawing.Size(33, 20)
        Me.txtNorm25.TabIndex = 49
        '
        'lblNorm25
        '
        Me.lblNorm25.AutoSize = True
        Me.lblNorm25.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblNorm25.Location = New System.Drawing.Point(136, 228)
        Me.lblNorm25.Name = "lblNorm25"
        Me.lblNorm25.Size = New System.Drawing.Size(36, 12)
        Me.lblNorm25.TabIndex = 48
        Me.lblNorm25.Text = "Пирит"
        '
        'txtNorm24
        '
        Me.txtNorm24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtNorm24.Location = New System.Drawing.Point(216, 198)
        Me.txtNorm24.Name = "txtNorm24"
        Me.txtNorm24.ReadOnly = True
        Me.txtNorm24.Size = New System.Drawing.Size(33, 20)
        Me.txtNorm24.TabIndex = 47
        '
        'lblNorm24
        '
        Me.lblNorm24.AutoSize = True
        Me.lblNorm24.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblNorm24.Location = New System.Drawing.Point(136, 202)
        Me.lblNorm24.Name = "lblNorm24"
        Me.lblNorm24.Size = New System.Drawing.Size(34, 12)
        Me.lblNorm24.TabIndex = 46
        Me.lblNorm24.Text = "Сфен"
        '
        'txtNorm23
        '
        Me.txtNorm23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtNorm23.Location = New System.Drawing.Point(216, 172)
        Me.txtNorm23.Name = "txtNorm23"
        Me.txtNorm23.ReadOnly = True
        Me.txtNorm23.Size = New System.Drawing.Size(33, 20)
        Me.txtNorm23.TabIndex = 45
        '
        'lblNorm23
        '
        Me.lblNorm23.AutoSize = True
        Me.lblNorm23.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblNorm23.Location = New System.Drawing.Point(136, 176)
        Me.lblNorm23.Name = "lblNorm23"
        Me.lblNorm23.Size = New System.Drawing.Size(42, 12)
        Me.lblNorm23.TabIndex = 44
        Me.lblNorm23.Text = "Хромит"
        '
        'txtNorm22
        '
        Me.txtNorm22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtNorm22.Location = New System.Drawing.Point(216, 146)
        Me.txtNorm22.Name = "txtNorm22"
        Me.txtNorm22.ReadOnly = True
        Me.txtNorm22.Size = New System.Drawing.Size(33, 20)
        Me.txtNorm22.TabIndex = 43
        '
        'lblNorm22
        '
        Me.lblNorm22.AutoSize = True
        Me.lblNorm22.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblNorm22.Location = New System.Drawing.Point(136, 150)
        Me.lblNorm22.Name = "lblNorm22"
        Me.lblNorm22.Size = New System.Drawing.Size(60, 12)
        Me.lblNorm22.TabIndex = 42
        Me.lblNorm22.Text = "Перовскит"
        '
        'txtNorm21
        '
        Me.txtNorm21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtNorm21.Location = New System.Drawing.Point(216, 120)
        Me.txtNorm21.Name = "txtNorm21"
        Me.txtNorm21.ReadOnly = True
        Me.txtNorm21.Size = New System.Drawing.Size(33, 20)
        Me.txtNorm21.TabIndex = 41
        '
        'lblNorm21
        '
        Me.lblNorm21.AutoSize = True
        Me.lblNorm21.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblNorm21.Location = New System.Drawing.Point(136, 124)
        Me.lblNorm21.Name = "lblNorm21"
        Me.lblNorm21.Size = New System.Drawing.Size(43, 12)
        Me.lblNorm21.TabIndex = 40
        Me.lblNorm21.Text = "Циркон"
        '
        'txtNorm20
        '
        Me.txtNorm20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtNorm20.Location = New System.Drawing.Point(216, 94)
        Me.txtNorm20.Name = "txtNorm20"
        Me.txtNorm20.ReadOnly = True
        Me.txtNorm20.Size = New System.Drawing.Size(33, 20)
        Me.txtNorm20.TabIndex = 39
        '
        'lblNorm20
        '
        Me.lblNorm20.AutoSize = True
        Me.lblNorm20.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblNorm20.Location = New System.Drawing.Point(136, 98)
        Me.lblNorm20.Name = "lblNorm20"
        Me.lblNorm20.Size = New System.Drawing.Size(41, 12)
        Me.lblNorm20.TabIndex = 38
        Me.lblNorm20.Text = "Апатит"
        '
        'txtNorm19
        '
        Me.txtNorm19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtNorm19.Location = New System.Drawing.Point(216, 68)
        Me.txtNorm19.Name = "txtNorm19"
        Me.txtNorm19.ReadOnly = True
        Me.txtNorm19.Size = New System.Drawing.Size(33, 20)
        Me.txtNorm19.TabIndex = 37
        '
        'lblNorm19
        '
        Me.lblNorm19.AutoSize = True
        Me.lblNorm19.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblNorm19.Location = New System.Drawing.Point(135, 72)
        Me.lblNorm19.Name = "lblNorm19"
        Me.lblNorm19.Size = New System.Drawing.Size(46, 12)
        Me.lblNorm19.TabIndex = 36
        Me.lblNorm19.Text = "Гематит"
        '
        'txtNorm18
        '
        Me.txtNorm18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtNorm18.Location = New System.Drawing.Point(216, 42)
        Me.txtNorm18.Name = "txtNorm18"
        Me.txtNorm18.ReadOnly = True
        Me.txtNorm18.Size = New System.Drawing.Size(33, 20)
        Me.txtNorm18.TabIndex = 35
        '
        'lblNorm18
        '
        Me.lblNorm18.AutoSize = True
        Me.lblNorm18.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblNorm18.Location = New System.Drawing.Point(136, 46)
        Me.lblNorm18.Name = "lblNorm18"
        Me.lblNorm18.Size = New System.Drawing.Size(53, 12)
        Me.lblNorm18.TabIndex = 34
        Me.lblNorm18.Text = "Магнетит"
        '
        'txtNorm17
        '
        Me.txtNorm17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtNorm17.Location = New System.Drawing.Point(216, 16)
        Me.txtNorm17.Name = "txtNorm17"
        Me.txtNorm17.ReadOnly = True
        Me.txtNorm17.Size = New System.Drawing.Size(33, 20)
        Me.txtNorm17.TabIndex = 33
        '
        'lblNorm17
        '
        Me.lblNorm17.AutoSize = True
        Me.lblNorm17.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblNorm17.Location = New System.Drawing.Point(136, 20)
        Me.lblNorm17.Name = "lblNorm17"
        Me.lblNorm17.Size = New System.Drawing.Size(56, 12)
        Me.lblNorm17.TabIndex = 32
        Me.lblNorm17.Text = "Ильменит"
        '
        'txtNorm16
        '
        Me.txtNorm16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtNorm16.Location = New System.Drawing.Point(87, 406)
        Me.txtNorm16.Name = "txtNorm16"
        Me.txtNorm16.ReadOnly = True
        Me.txtNorm16.Size = New System.Drawing.Size(33, 20)
        Me.txtNorm16.TabIndex = 31
        '
        'lblNorm16
        '
        Me.lblNorm16.AutoSize = True
        Me.lblNorm16.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblNorm16.Location = New System.Drawing.Point(7, 410)
        Me.lblNorm16.Name = "lblNorm16"
        Me.lblNorm16.Size = New System.Drawing.Size(36, 12)
        Me.lblNorm16.TabIndex = 30
        Me.lblNorm16.Text = "Рутил"
        '
        'txtNorm15
        '
        Me.txtNorm15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtNorm15.Location = New System.Drawing.Point(87, 380)
        Me.txtNorm15.Name = "txtNorm15"
        Me.txtNorm15.ReadOnly = True
        Me.txtNorm15.Size = New System.Drawing.Size(33, 20)
        Me.txtNorm15.TabIndex = 29
        '
        'lblNorm15
        '
        Me.lblNorm15.AutoSize = True
        Me.lblNorm15.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblNorm15.Location = New System.Drawing.Point(7, 384)
        Me.lblNorm15.Name = "lblNorm15"
        Me.lblNorm15.Size = New System.Drawing.Size(49, 12)
        Me.lblNorm15.TabIndex = 28
        Me.lblNorm15.Text = "Na2SiO3"
        '
        'txtNorm14
        '
        Me.txtNorm14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtNorm14.Location = New System.Drawing.Point(87, 354)
        Me.txtNorm14.Name = "txtNorm14"
        Me.txtNorm14.ReadOnly = True
        Me.txtNorm14.Size = New System.Drawing.Size(33, 20)
        Me.txtNorm14.TabIndex = 27
        '
        'lblNorm14
        '
        Me.lblNorm14.AutoSize = True
        Me.lblNorm14.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblNorm14.Location = New System.Drawing.Point(7, 358)
        Me.lblNorm14.Name = "lblNorm14"
        Me.lblNorm14.Size = New System.Drawing.Size(42, 12)
        Me.lblNorm14.TabIndex = 26
        Me.lblNorm14.Text = "K2SiO3"
        '
        'txtNorm13
        '
        Me.txtNorm13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtNorm13.Location = New System.Drawing.Point(87, 328)
        Me.txtNorm13.Name = "txtNorm13"
        Me.txtNorm13.ReadOnly = True
        Me.txtNorm13.Size = New System.Drawing.Size(33, 20)
        Me.txtNorm13.TabIndex = 25
        '
        'lblNorm13
        '
        Me.lblNorm13.AutoSize = True
        Me.lblNorm13.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblNorm13.Location = New System.Drawing.Point(7, 332)
        Me.lblNorm13.Name = "lblNorm13"
        Me.lblNorm13.Size = New System.Drawing.Size(37, 12)
        Me.lblNorm13.TabIndex = 24
        Me.lblNorm13.Text = "Акмит"
        '
        'txtNorm12
        '
        Me.txtNorm12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtNorm12.Location = New System.Drawing.Point(87, 302)
        Me.txtNorm12.Name = "txtNorm12"
        Me.txtNorm12.ReadOnly = True
        Me.txtNorm12.Size = New System.Drawing.Size(33, 20)
        Me.txtNorm12.TabIndex = 23
        '
        'lblNorm12
        '
        Me.lblNorm12.AutoSize = True
        Me.lblNorm12.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblNorm12.Location = New System.Drawing.Point(7, 306)
        Me.lblNorm12.Name = "lblNorm12"
        Me.lblNorm12.Size = New System.Drawing.Size(41, 12)
        Me.lblNorm12.TabIndex = 22
        Me.lblNorm12.Text = "Ларнит"
        '
        'txtNorm11
        '
        Me.txtNorm11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtNorm11.Location = New System.Drawing.Point(87, 276)
        Me.txtNorm11.Name = "txtNorm11"
        Me.txtNorm11.ReadOnly = True
        Me.txtNorm11.Size = New System.Drawing.Size(33, 20)
        Me.txtNorm11.TabIndex = 21
        '
        'lblNorm11
        '
        Me.lblNorm11.AutoSize = True
        Me.lblNorm11.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblNorm11.Location = New System.Drawing.Point(7, 280)
        Me.lblNorm11.Name = "lblNorm11"
        Me.lblNorm11.Size = New System.Drawing.Size(44, 12)
        Me.lblNorm11.TabIndex = 20
        Me.lblNorm11.Text = "Оливин"
        '
        'txtNorm10
        '
        Me.txtNorm10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtNorm10.Location = New System.Drawing.Point(87, 250)
        Me.txtNorm10.Name = "txtNorm10"
        Me.txtNorm10.ReadOnly = True
        Me.txtNorm10.Size = New System.Drawing.Size(33, 20)
        Me.txtNorm10.TabIndex = 19
        '
        'lblNorm10
        '
        Me.lblNorm10.AutoSize = True
        Me.lblNorm10.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblNorm10.Location = New System.Drawing.Point(7, 254)
        Me.lblNorm10.Name = "lblNorm10"
        Me.lblNorm10.Size = New System.Drawing.Size(72, 12)
        Me.lblNorm10.TabIndex = 18
        Me.lblNorm10.Text = "Волластонит"
        '
        'txtNorm9
        '
        Me.txtNorm9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtNorm9.Location = New System.Drawing.Point(87, 224)
        Me.txtNorm9.Name = "txtNorm9"
        Me.txtNorm9.ReadOnly = True
        Me.txtNorm9.Size = New System.Drawing.Size(33, 20)
        Me.txtNorm9.TabIndex = 17
        '
        'lblNorm9
        '
        Me.lblNorm9.AutoSize = True
        Me.lblNorm9.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblNorm9.Location = New System.Drawing.Point(7, 228)
        Me.lblNorm9.Name = "lblNorm9"
        Me.lblNorm9.Size = New System.Drawing.Size(58, 12)
        Me.lblNorm9.TabIndex = 16
        Me.lblNorm9.Text = "Гиперстен"
        '
        'txtNorm8
        '
        Me.txtNorm8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtNorm8.Location = New System.Drawing.Point(87, 198)
        Me.txtNorm8.Name = "txtNorm8"
        Me.txtNorm8.ReadOnly = True
        Me.txtNorm8.Size = New System.Drawing.Size(33, 20)
        Me.txtNorm8.TabIndex = 15
        '
        'lblNorm8
        '
        Me.lblNorm8.AutoSize = True
        Me.lblNorm8.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblNorm8.Location = New System.Drawing.Point(7, 202)
        Me.lblNorm8.Name = "lblNorm8"
        Me.lblNorm8.Size = New System.Drawing.Size(49, 12)
        Me.lblNorm8.TabIndex = 14
        Me.lblNorm8.Text = "Диопсид"
        '
        'txtNorm7
        '
        Me.txtNorm7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtNorm7.Location = New System.Drawing.Point(87, 172)
        Me.txtNorm7.Name = "txtNorm7"
        Me.txtNorm7.ReadOnly = True
        Me.txtNorm7.Size = New System.Drawing.Size(33, 20)
        Me.txtNorm7.TabIndex = 13
        '
        'lblNorm7
        '
        Me.lblNorm7.AutoSize = True
        Me.lblNorm7.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblNorm7.Location = New System.Drawing.Point(7, 176)
        Me.lblNorm7.Name = "lblNorm7"
        Me.lblNorm7.Size = New System.Drawing.Size(42, 12)
        Me.lblNorm7.TabIndex = 12
        Me.lblNorm7.Text = "Корунд"
        '
        'txtNorm6
        '
        Me.txtNorm6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtNorm6.Location = New System.Drawing.Point(87, 146)
        Me.txtNorm6.Name = "txtNorm6"
        Me.txtNorm6.ReadOnly = True
        Me.txtNorm6.Size = New System.Drawing.Size(33, 20)
        Me.txtNorm6.TabIndex = 11
        '
        'lblNorm6
        '
        Me.lblNorm6.AutoSize = True
        Me.lblNorm6.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblNorm6.Location = New System.Drawing.Point(7, 150)
        Me.lblNorm6.Name = "lblNorm6"
        Me.lblNorm6.Size = New System.Drawing.Size(30, 12)
        Me.lblNorm6.TabIndex = 10
        Me.lblNorm6.Text = "КПШ"
        '
        'txtNorm5
        '
        Me.txtNorm5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtNorm5.Location = New System.Drawing.Point(87, 120)
        Me.txtNorm5.Name = "txtNorm5"
        Me.txtNorm5.ReadOnly = True
        Me.txtNorm5.Size = New System.Drawing.Size(33, 20)
        Me.txtNorm5.TabIndex = 9
        '
        'lblNorm5
        '
        Me.lblNorm5.AutoSize = True
        Me.lblNorm5.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblNorm5.Location = New System.Drawing.Point(7, 124)
        Me.lblNorm5.Name = "lblNorm5"
        Me.lblNorm5.Size = New System.Drawing.Size(41, 12)
        Me.lblNorm5.TabIndex = 8
        Me.lblNorm5.Text = "Лейцит"
        '
        'txtNorm4
        '
        Me.txtNorm4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtNorm4.Location = New System.Drawing.Point(87, 94)
        Me.txtNorm4.Name = "txtNorm4"
        Me.txtNorm4.ReadOnly = True
        Me.txtNorm4.Size = New System.Drawing.Size(33, 20)
        Me.txtNorm4.TabIndex = 7
        '
        'lblNorm4
        '
        Me.lblNorm4.AutoSize = True
        Me.lblNorm4.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblNorm4.Location = New System.Drawing.Point(7, 98)
        Me.lblNorm4.Name = "lblNorm4"
        Me.lblNorm4.Size = New System.Drawing.Size(53, 12)
        Me.lblNorm4.TabIndex = 6
        Me.lblNorm4.Text = "Нефелин"
        '
        'txtNorm3
        '
        Me.txtNorm3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtNorm3.Location = New System.Drawing.Point(87, 68)
        Me.txtNorm3.Name = "txtNorm3"
        Me.txtNorm3.ReadOnly = True
        Me.txtNorm3.Size = New System.Drawing.Size(33, 20)
        Me.txtNorm3.TabIndex = 5
        '
        'lblNorm3
        '
        Me.lblNorm3.AutoSize = True
        Me.lblNorm3.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblNorm3.Location = New System.Drawing.Point(6, 72)
        Me.lblNorm3.Name = "lblNorm3"
        Me.lblNorm3.Size = New System.Drawing.Size(55, 12)
        Me.lblNorm3.TabIndex = 4
        Me.lblNorm3.Text = "Ортоклаз"
        '
        'txtNorm2
        '
        Me.txtNorm2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtNorm2.Location = New System.Drawing.Point(87, 42)
        Me.txtNorm2.Name = "txtNorm2"
        Me.txtNorm2.ReadOnly = True
        Me.txtNorm2.Size = New System.Drawing.Size(33, 20)
        Me.txtNorm2.TabIndex = 3
        '
        'lblNorm2
        '
        Me.lblNorm2.AutoSize = True
        Me.lblNorm2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblNorm2.Location = New System.Drawing.Point(7, 46)
        Me.lblNorm2.Name = "lblNorm2"
        Me.lblNorm2.Size = New System.Drawing.Size(67, 12)
        Me.lblNorm2.TabIndex = 2
        Me.lblNorm2.Text = "Плагиоклаз"
        '
        'txtNorm1
        '
        Me.txtNorm1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtNorm1.Location = New System.Drawing.Point(87, 16)
        Me.txtNorm1.Name = "txtNorm1"
        Me.txtNorm1.ReadOnly = True
        Me.txtNorm1.Size = New System.Drawing.Size(33, 20)
        Me.txtNorm1.TabIndex = 1
        '
        'lblNorm1
        '
        Me.lblNorm1.AutoSize = True
        Me.lblNorm1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblNorm1.Location = New System.Drawing.Point(7, 20)
        Me.lblNorm1.Name = "lblNorm1"
        Me.lblNorm1.Size = New System.Drawing.Size(36, 12)
        Me.lblNorm1.TabIndex = 0
        Me.lblNorm1.Text = "Кварц"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.Control
        Me.Panel1.Controls.Add(Me.btnOk)
        Me.Panel1.Controls.Add(Me.btnCalc)
        Me.Panel1.Location = New System.Drawing.Point(11, 478)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(106, 24)
        Me.Panel1.TabIndex = 40
        '
        'btnOk
        '
        Me.btnOk.BackColor = System.Drawing.SystemColors.Control
        Me.btnOk.Location = New System.Drawing.Point(0, 0)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(29, 24)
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
        Me.btnCalc.Size = New System.Drawing.Size(58, 24)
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
        Me.GroupBox6.Location = New System.Drawing.Point(219, 463)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(209, 83)
        Me.GroupBox6.TabIndex = 41
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "База данных"
        '
        'btnClose
        '
        Me.btnClose.BackColor = System.Drawing.SystemColors.Control
        Me.btnClose.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnClose.Location = New System.Drawing.Point(130, 54)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(48, 24)
        Me.btnClose.TabIndex = 21
        Me.btnClose.Text = "Close"
        Me.btnClose.UseVisualStyleBackColor = False
        '
        'txtRecPos
        '
        Me.txtRecPos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtRecPos.Location = New System.Drawing.Point(38, 16)
        Me.txtRecPos.Name = "txtRecPos"
        Me.txtRecPos.ReadOnly = True
        Me.txtRecPos.Size = New System.Drawing.Size(136, 20)
        Me.txtRecPos.TabIndex = 16
        Me.txtRecPos.Text = "Запись"
        '
        'btnPrev
        '
        Me.btnPrev.BackColor = System.Drawing.SystemColors.Control
        Me.btnPrev.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnPrev.Image = CType(resources.GetObject("btnPrev.Image"), System.Drawing.Image)
        Me.btnPrev.Location = New System.Drawing.Point(13, 16)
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
        Me.btnNext.Location = New System.Drawing.Point(177, 16)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(24, 24)
        Me.btnNext.TabIndex = 18
        Me.btnNext.UseVisualStyleBackColor = False
        '
        'btnAdNew
        '
        Me.btnAdNew.BackColor = System.Drawing.SystemColors.Control
        Me.btnAdNew.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnAdNew.Location = New System.Drawing.Point(42, 54)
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
        Me.btnDel.Location = New System.Drawing.Point(90, 54)
        Me.btnDel.Name = "btnDel"
        Me.btnDel.Size = New System.Drawing.Size(32, 24)
        Me.btnDel.TabIndex = 20
        Me.btnDel.Text = "Del"
        Me.btnDel.UseVisualStyleBackColor = False
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GroupBox4.Controls.Add(Me.lblTIiq)
        Me.GroupBox4.Controls.Add(Me.txtTIiq)
        Me.GroupBox4.Controls.Add(Me.lblDiffInd)
        Me.GroupBox4.Controls.Add(Me.txtDiffInd)
        Me.GroupBox4.Controls.Add(Me.lblDens)
        Me.GroupBox4.Controls.Add(Me.txtDens)
        Me.GroupBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.GroupBox4.Location = New System.Drawing.Point(219, 371)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(209, 91)
        Me.GroupBox4.TabIndex = 42
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Параметры"
        '
        'lblTIiq
        '
        Me.lblTIiq.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblTIiq.Location = New System.Drawing.Point(5, 71)
        Me.lblTIiq.Name = "lblTIiq"
        Me.lblTIiq.Size = New System.Drawing.Size(159, 12)
        Me.lblTIiq.TabIndex = 33
        Me.lblTIiq.Text = "Температура плавления (°C)"
        '
        'txtTIiq
        '
        Me.txtTIiq.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtTIiq.Location = New System.Drawing.Point(170, 66)
        Me.txtTIiq.Name = "txtTIiq"
        Me.txtTIiq.ReadOnly = True
        Me.txtTIiq.Size = New System.Drawing.Size(33, 20)
        Me.txtTIiq.TabIndex = 32
        '
        'lblDiffInd
        '
        Me.lblDiffInd.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblDiffInd.Location = New System.Drawing.Point(5, 47)
        Me.lblDiffInd.Name = "lblDiffInd"
        Me.lblDiffInd.Size = New System.Drawing.Size(159, 12)
        Me.lblDiffInd.TabIndex = 31
        Me.lblDiffInd.Text = "Thornton-Tuttle diff. index"
        '
        'txtDiffInd
        '
        Me.txtDiffInd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtDiffInd.Location = New System.Drawing.Point(170, 42)
        Me.txtDiffInd.Name = "txtDiffInd"
        Me.txtDiffInd.ReadOnly = True
        Me.txtDiffInd.Size = New System.Drawing.Size(33, 20)
        Me.txtDiffInd.TabIndex = 30
        '
        'lblDens
        '
        Me.lblDens.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblDens.Location = New System.Drawing.Point(5, 24)
        Me.lblDens.Name = "lblDens"
        Me.lblDens.Size = New System.Drawing.Size(159, 12)
        Me.lblDens.TabIndex = 29
        Me.lblDens.Text = "Плотность породы (г/см3)"
        '
        'txtDens
        '
        Me.txtDens.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtDens.Location = New System.Drawing.Point(170, 19)
        Me.txtDens.Name = "txtDens"
        Me.txtDens.ReadOnly = True
        Me.txtDens.Size = New System.Drawing.Size(33, 20)
        Me.txtDens.TabIndex = 28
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
        Me.GroupBox9.Size = New System.Drawing.Size(686, 51)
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
        Me.lblAnlNo.Size = New System.Drawing.Size(87, 16)
        Me.lblAnlNo.TabIndex = 12
        Me.lblAnlNo.Text = "Код анализа"
        '
        'txtAnlNo
        '
        Me.txtAnlNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtAnlNo.Location = New System.Drawing.Point(99, 10)
        Me.txtAnlNo.Name = "txtAnlNo"
        Me.txtAnlNo.Size = New System.Drawing.Size(117, 20)
        Me.txtAnlNo.TabIndex = 11
        '
        'lblDescr2
        '
        Me.lblDescr2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblDescr2.Location = New System.Drawing.Point(233, 13)
        Me.lblDescr2.Name = "lblDescr2"
        Me.lblDescr2.Size = New System.Drawing.Size(48, 16)
        Me.lblDescr2.TabIndex = 10
        Me.lblDescr2.Text = "Descr2"
        '
        'txtDescr2
        '
        Me.txtDescr2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtDescr2.Location = New System.Drawing.Point(287, 10)
        Me.txtDescr2.Multiline = True
        Me.txtDescr2.Name = "txtDescr2"
        Me.txtDescr2.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtDescr2.Size = New System.Drawing.Size(389, 32)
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
        Me.Panel2.Size = New System.Drawing.Size(686, 38)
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
        Me.txtDescr1.Size = New System.Drawing.Size(423, 32)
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
        Me.GroupBox10.Location = New System.Drawing.Point(0, 502)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(216, 44)
        Me.GroupBox10.TabIndex = 55
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "Печать"
        '
        'btnSetPrint
        '
        Me.btnSetPrint.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnSetPrint.Image = CType(resources.GetObject("btnSetPrint.Image"), System.Drawing.Image)
        Me.btnSetPrint.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSetPrint.Location = New System.Drawing.Point(137, 19)
        Me.btnSetPrint.Name = "btnSetPrint"
        Me.btnSetPrint.Size = New System.Drawing.Size(76, 23)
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
        Me.btnPrevPrint.Location = New System.Drawing.Point(69, 19)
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
        Me.cbxSelect.Location = New System.Drawing.Point(9, 32)
        Me.cbxSelect.Name = "cbxSelect"
        Me.cbxSelect.Size = New System.Drawing.Size(78, 17)
        Me.cbxSelect.TabIndex = 14
        Me.cbxSelect.Text = "Выборка"
        Me.cbxSelect.UseVisualStyleBackColor = True
        '
        'frmRock
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(688, 553)
        Me.Controls.Add(Me.GroupBox10)
        Me.Controls.Add(Me.GroupBox9)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox6)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmRock"
        Me.Text = "Расчет пород"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
