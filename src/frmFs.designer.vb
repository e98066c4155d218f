<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFs
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmFs))
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.btnClose = New System.Windows.Forms.Button
        Me.txtRecPos = New System.Windows.Forms.TextBox
        Me.btnPrev = New System.Windows.Forms.Button
        Me.btnNext = New System.Windows.Forms.Button
        Me.btnAdNew = New System.Windows.Forms.Button
        Me.btnDel = New System.Windows.Forms.Button
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.lblDescr1 = New System.Windows.Forms.Label
        Me.txtDescr1 = New System.Windows.Forms.TextBox
        Me.lblSampNo = New System.Windows.Forms.Label
        Me.txtSampNo = New System.Windows.Forms.TextBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.lblInp9 = New System.Windows.Forms.Label
        Me.txtInput12 = New System.Windows.Forms.TextBox
        Me.lblInp12 = New System.Windows.Forms.Label
        Me.lblInp11 = New System.Windows.Forms.Label
        Me.lblInp8 = New System.Windows.Forms.Label
        Me.lblInp7 = New System.Windows.Forms.Label
        Me.lblInp6 = New System.Windows.Forms.Label
        Me.lblInp5 = New System.Windows.Forms.Label
        Me.lblInp4 = New System.Windows.Forms.Label
        Me.lblInp10 = New System.Windows.Forms.Label
        Me.lblInp3 = New System.Windows.Forms.Label
        Me.lblInp2 = New System.Windows.Forms.Label
        Me.lblInp1 = New System.Windows.Forms.Label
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
        Me.lblSr = New System.Windows.Forms.Label
        Me.txtSr = New System.Windows.Forms.TextBox
        Me.lblK = New System.Windows.Forms.Label
        Me.lblNa = New System.Windows.Forms.Label
        Me.lblCa = New System.Windows.Forms.Label
        Me.lblMg = New System.Windows.Forms.Label
        Me.lblMn = New System.Windows.Forms.Label
        Me.lblFe = New System.Windows.Forms.Label
        Me.lblFei = New System.Windows.Forms.Label
        Me.lblBa = New System.Windows.Forms.Label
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
        Me.txtBa = New System.Windows.Forms.TextBox
        Me.txtAl = New System.Windows.Forms.TextBox
        Me.txtTi = New System.Windows.Forms.TextBox
        Me.txtSi = New System.Windows.Forms.TextBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.lblKfs = New System.Windows.Forms.Label
        Me.lblAn = New System.Windows.Forms.Label
        Me.lblAb = New System.Windows.Forms.Label
        Me.txtKfs = New System.Windows.Forms.TextBox
        Me.txtAn = New System.Windows.Forms.TextBox
        Me.txtAb = New System.Windows.Forms.TextBox
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.lblXca = New System.Windows.Forms.Label
        Me.lblXk = New System.Windows.Forms.Label
        Me.lblXna = New System.Windows.Forms.Label
        Me.txtXca = New System.Windows.Forms.TextBox
        Me.txtXk = New System.Windows.Forms.TextBox
        Me.txtXna = New System.Windows.Forms.TextBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.btnOk = New System.Windows.Forms.Button
        Me.btnCalc = New System.Windows.Forms.Button
        Me.txtSum = New System.Windows.Forms.TextBox
        Me.lblSumm = New System.Windows.Forms.Label
        Me.GroupBox9 = New System.Windows.Forms.GroupBox
        Me.lblAnlNo = New System.Windows.Forms.Label
        Me.txtAnlNo = New System.Windows.Forms.TextBox
        Me.lblDescr2 = New System.Windows.Forms.Label
        Me.txtDescr2 = New System.Windows.Forms.TextBox
        Me.GroupBox10 = New System.Windows.Forms.GroupBox
        Me.btnSetPrint = New System.Windows.Forms.Button
        Me.btnPrevPrint = New System.Windows.Forms.Button
        Me.btnPrint = New System.Windows.Forms.Button
        Me.cbxSelect = New System.Windows.Forms.CheckBox
        Me.GroupBox6.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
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
        Me.GroupBox6.Location = New System.Drawing.Point(214, 425)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(197, 92)
        Me.GroupBox6.TabIndex = 41
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "База данных"
        '
        'btnClose
        '
        Me.btnClose.BackColor = System.Drawing.SystemColors.Control
        Me.btnClose.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnClose.Location = New System.Drawing.Point(125, 62)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(48, 24)
        Me.btnClose.TabIndex = 21
        Me.btnClose.Text = "Close"
        Me.btnClose.UseVisualStyleBackColor = False
        '
        'txtRecPos
        '
        Me.txtRecPos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtRecPos.Location = New System.Drawing.Point(30, 23)
        Me.txtRecPos.Name = "txtRecPos"
        Me.txtRecPos.ReadOnly = True
        Me.txtRecPos.Size = New System.Drawing.Size(139, 20)
        Me.txtRecPos.TabIndex = 16
        Me.txtRecPos.Text = "Запись"
        '
        'btnPrev
        '
        Me.btnPrev.BackColor = System.Drawing.SystemColors.Control
        Me.btnPrev.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnPrev.Image = CType(resources.GetObject("btnPrev.Image"), System.Drawing.Image)
        Me.btnPrev.Location = New System.Drawing.Point(6, 23)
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
        Me.btnNext.Location = New System.Drawing.Point(167, 23)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(24, 24)
        Me.btnNext.TabIndex = 18
        Me.btnNext.UseVisualStyleBackColor = False
        '
        'btnAdNew
        '
        Me.btnAdNew.BackColor = System.Drawing.SystemColors.Control
        Me.btnAdNew.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnAdNew.Location = New System.Drawing.Point(37, 62)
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
        Me.btnDel.Location = New System.Drawing.Point(85, 62)
        Me.btnDel.Name = "btnDel"
        Me.btnDel.Size = New System.Drawing.Size(32, 24)
        Me.btnDel.TabIndex = 20
        Me.btnDel.Text = "Del"
        Me.btnDel.UseVisualStyleBackColor = False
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
        Me.Panel2.Size = New System.Drawing.Size(411, 38)
        Me.Panel2.TabIndex = 42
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
        Me.txtDescr1.AcceptsReturn = True
        Me.txtDescr1.Location = New System.Drawing.Point(253, 3)
        Me.txtDescr1.Multiline = True
        Me.txtDescr1.Name = "txtDescr1"
        Me.txtDescr1.ReadOnly = True
        Me.txtDescr1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtDescr1.Size = New System.Drawing.Size(149, 32)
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
        Me.GroupBox1.Controls.Add(Me.lblInp9)
        Me.GroupBox1.Controls.Add(Me.txtInput12)
        Me.GroupBox1.Controls.Add(Me.lblInp12)
        Me.GroupBox1.Controls.Add(Me.lblInp11)
        Me.GroupBox1.Controls.Add(Me.lblInp8)
        Me.GroupBox1.Controls.Add(Me.lblInp7)
        Me.GroupBox1.Controls.Add(Me.lblInp6)
        Me.GroupBox1.Controls.Add(Me.lblInp5)
        Me.GroupBox1.Controls.Add(Me.lblInp4)
        Me.GroupBox1.Controls.Add(Me.lblInp10)
        Me.GroupBox1.Controls.Add(Me.lblInp3)
        Me.GroupBox1.Controls.Add(Me.lblInp2)
        Me.GroupBox1.Controls.Add(Me.lblInp1)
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
        Me.GroupBox1.Size = New System.Drawing.Size(136, 324)
        Me.GroupBox1.TabIndex = 43
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Введите:"
        '
        'lblInp9
        '
        Me.lblInp9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblInp9.Location = New System.Drawing.Point(8, 224)
        Me.lblInp9.Name = "lblInp9"
        Me.lblInp9.Size = New System.Drawing.Size(56, 16)
        Me.lblInp9.TabIndex = 24
        Me.lblInp9.Text = "BaO"
        '
        'txtInput12
        '
        Me.txtInput12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtInput12.Location = New System.Drawing.Point(72, 298)
        Me.txtInput12.Name = "txtInput12"
        Me.txtInput12.Size = New System.Drawing.Size(56, 20)
        Me.txtInput12.TabIndex = 23
        '
        'lblInp12
        '
        Me.lblInp12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblInp12.Location = New System.Drawing.Point(8, 298)
        Me.lblInp12.Name = "lblInp12"
        Me.lblInp12.Size = New System.Drawing.Size(56, 16)
        Me.lblInp12.TabIndex = 22
        Me.lblInp12.Text = "K2O"
        '
        'lblInp11
        '
        Me.lblInp11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblInp11.Location = New System.Drawing.Point(8, 272)
        Me.lblInp11.Name = "lblInp11"
        Me.lblInp11.Size = New System.Drawing.Size(56, 16)
        Me.lblInp11.TabIndex = 21
        Me.lblInp11.Text = "Na2O"
        '
        'lblInp8
        '
        Me.lblInp8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblInp8.Location = New System.Drawing.Point(8, 200)
        Me.lblInp8.Name = "lblInp8"
        Me.lblInp8.Size = New System.Drawing.Size(56, 16)
        Me.lblInp8.TabIndex = 20
        Me.lblInp8.Text = "CaO"
        '
        'lblInp7
        '
        Me.lblInp7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblInp7.Location = New System.Drawing.Point(8, 176)
        Me.lblInp7.Name = "lblInp7"
        Me.lblInp7.Size = New System.Drawing.Size(56, 16)
        Me.lblInp7.TabIndex = 19
        Me.lblInp7.Text = "MgO"
        '
        'lblInp6
        '
        Me.lblInp6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblInp6.Location = New System.Drawing.Point(8, 152)
        Me.lblInp6.Name = "lblInp6"
        Me.lblInp6.Size = New System.Drawing.Size(56, 16)
        Me.lblInp6.TabIndex = 18
        Me.lblInp6.Text = "MnO"
        '
        'lblInp5
        '
        Me.lblInp5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblInp5.Location = New System.Drawing.Point(8, 128)
        Me.lblInp5.Name = "lblInp5"
        Me.lblInp5.Size = New System.Drawing.Size(56, 16)
        Me.lblInp5.TabIndex = 17
        Me.lblInp5.Text = "FeO"
        '
        'lblInp4
        '
        Me.lblInp4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblInp4.Location = New System.Drawing.Point(8, 104)
        Me.lblInp4.Name = "lblInp4"
        Me.lblInp4.Size = New System.Drawing.Size(56, 16)
        Me.lblInp4.TabIndex = 16
        Me.lblInp4.Text = "Fe2O3"
        '
        'lblInp10
        '
        Me.lblInp10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblInp10.Location = New System.Drawing.Point(8, 248)
        Me.lblInp10.Name = "lblInp10"
        Me.lblInp10.Size = New System.Drawing.Size(56, 16)
        Me.lblInp10.TabIndex = 15
        Me.lblInp10.Text = "SrO"
        '
        'lblInp3
        '
        Me.lblInp3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblInp3.Location = New System.Drawing.Point(8, 80)
        Me.lblInp3.Name = "lblInp3"
        Me.lblInp3.Size = New System.Drawing.Size(56, 16)
        Me.lblInp3.TabIndex = 14
        Me.lblInp3.Text = "Al2O3"
        '
        'lblInp2
        '
        Me.lblInp2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblInp2.Location = New System.Drawing.Point(8, 56)
        Me.lblInp2.Name = "lblInp2"
        Me.lblInp2.Size = New System.Drawing.Size(56, 16)
        Me.lblInp2.TabIndex = 13
        Me.lblInp2.Text = "TiO2"
        '
        'lblInp1
        '
        Me.lblInp1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblInp1.Location = New System.Drawing.Point(8, 32)
        Me.lblInp1.Name = "lblInp1"
        Me.lblInp1.Size = New System.Drawing.Size(56, 16)
        Me.lblInp1.TabIndex = 12
        Me.lblInp1.Text = "SiO2"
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
        Me.GroupBox2.Controls.Add(Me.lblSr)
        Me.GroupBox2.Controls.Add(Me.txtSr)
        Me.GroupBox2.Controls.Add(Me.lblK)
        Me.GroupBox2.Controls.Add(Me.lblNa)
        Me.GroupBox2.Controls.Add(Me.lblCa)
        Me.GroupBox2.Controls.Add(Me.lblMg)
        Me.GroupBox2.Controls.Add(Me.lblMn)
        Me.GroupBox2.Controls.Add(Me.lblFe)
        Me.GroupBox2.Controls.Add(Me.lblFei)
        Me.GroupBox2.Controls.Add(Me.lblBa)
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
        Me.GroupBox2.Controls.Add(Me.txtBa)
        Me.GroupBox2.Controls.Add(Me.txtAl)
        Me.GroupBox2.Controls.Add(Me.txtTi)
        Me.GroupBox2.Controls.Add(Me.txtSi)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(142, 94)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(104, 324)
        Me.GroupBox2.TabIndex = 44
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Ф.к."
        '
        'lblSr
        '
        Me.lblSr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblSr.Location = New System.Drawing.Point(8, 248)
        Me.lblSr.Name = "lblSr"
        Me.lblSr.Size = New System.Drawing.Size(32, 16)
        Me.lblSr.TabIndex = 23
        Me.lblSr.Text = "Sr"
        '
        'txtSr
        '
        Me.txtSr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtSr.Location = New System.Drawing.Point(48, 246)
        Me.txtSr.Name = "txtSr"
        Me.txtSr.ReadOnly = True
        Me.txtSr.Size = New System.Drawing.Size(48, 20)
        Me.txtSr.TabIndex = 22
        '
        'lblK
        '
        Me.lblK.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblK.Location = New System.Drawing.Point(8, 298)
        Me.lblK.Name = "lblK"
        Me.lblK.Size = New System.Drawing.Size(32, 16)
        Me.lblK.TabIndex = 21
        Me.lblK.Text = "K"
        '
        'lblNa
        '
        Me.lblNa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblNa.Location = New System.Drawing.Point(8, 272)
        Me.lblNa.Name = "lblNa"
        Me.lblNa.Size = New System.Drawing.Size(32, 16)
        Me.lblNa.TabIndex = 20
        Me.lblNa.Text = "Na"
        '
        'lblCa
        '
        Me.lblCa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblCa.Location = New System.Drawing.Point(8, 194)
        Me.lblCa.Name = "lblCa"
        Me.lblCa.Size = New System.Drawing.Size(32, 16)
        Me.lblCa.TabIndex = 19
        Me.lblCa.Text = "Ca"
        '
        'lblMg
        '
        Me.lblMg.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblMg.Location = New System.Drawing.Point(8, 170)
        Me.lblMg.Name = "lblMg"
        Me.lblMg.Size = New System.Drawing.Size(32, 16)
        Me.lblMg.TabIndex = 18
        Me.lblMg.Text = "Mg"
        '
        'lblMn
        '
        Me.lblMn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblMn.Location = New System.Drawing.Point(8, 146)
        Me.lblMn.Name = "lblMn"
        Me.lblMn.Size = New System.Drawing.Size(32, 16)
        Me.lblMn.TabIndex = 17
        Me.lblMn.Text = "Mn"
        '
        'lblFe
        '
        Me.lblFe.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblFe.Location = New System.Drawing.Point(8, 122)
        Me.lblFe.Name = "lblFe"
        Me.lblFe.Size = New System.Drawing.Size(32, 16)
        Me.lblFe.TabIndex = 16
        Me.lblFe.Text = "Fe"
        '
        'lblFei
        '
        Me.lblFei.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblFei.Location = New System.Drawing.Point(8, 98)
        Me.lblFei.Name = "lblFei"
        Me.lblFei.Size = New System.Drawing.Size(32, 16)
        Me.lblFei.TabIndex = 15
        Me.lblFei.Text = "Fe3+"
        '
        'lblBa
        '
        Me.lblBa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblBa.Location = New System.Drawing.Point(8, 220)
        Me.lblBa.Name = "lblBa"
        Me.lblBa.Size = New System.Drawing.Size(32, 16)
        Me.lblBa.TabIndex = 14
        Me.lblBa.Text = "Ba"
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
        Me.txtK.Location = New System.Drawing.Point(48, 298)
        Me.txtK.Name = "txtK"
        Me.txtK.ReadOnly = True
        Me.txtK.Size = New System.Drawing.Size(48, 20)
        Me.txtK.TabIndex = 10
        '
        'txtNa
        '
        Me.txtNa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtNa.Location = New System.Drawing.Point(48, 272)
        Me.txtNa.Name = "txtNa"
        Me.txtNa.ReadOnly = True
        Me.txtNa.Size = New System.Drawing.Size(48, 20)
        Me.txtNa.TabIndex = 9
        '
        'txtCa
        '
        Me.txtCa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtCa.Location = New System.Drawing.Point(48, 194)
        Me.txtCa.Name = "txtCa"
        Me.txtCa.ReadOnly = True
        Me.txtCa.Size = New System.Drawing.Size(48, 20)
        Me.txtCa.TabIndex = 8
        '
        'txtMg
        '
        Me.txtMg.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtMg.Location = New System.Drawing.Point(48, 170)
        Me.txtMg.Name = "txtMg"
        Me.txtMg.ReadOnly = True
        Me.txtMg.Size = New System.Drawing.Size(48, 20)
        Me.txtMg.TabIndex = 7
        '
        'txtMn
        '
        Me.txtMn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtMn.Location = New System.Drawing.Point(48, 146)
        Me.txtMn.Name = "txtMn"
        Me.txtMn.ReadOnly = True
        Me.txtMn.Size = New System.Drawing.Size(48, 20)
        Me.txtMn.TabIndex = 6
        '
        'txtFe
        '
        Me.txtFe.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtFe.Location = New System.Drawing.Point(48, 122)
        Me.txtFe.Name = "txtFe"
        Me.txtFe.ReadOnly = True
        Me.txtFe.Size = New System.Drawing.Size(48, 20)
        Me.txtFe.TabIndex = 5
        '
        'txtFei
        '
        Me.txtFei.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtFei.Location = New System.Drawing.Point(48, 98)
        Me.txtFei.Name = "txtFei"
        Me.txtFei.ReadOnly = True
        Me.txtFei.Size = New System.Drawing.Size(48, 20)
        Me.txtFei.TabIndex = 4
        '
        'txtBa
        '
        Me.txtBa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtBa.Location = New System.Drawing.Point(48, 220)
        Me.txtBa.Name = "txtBa"
        Me.txtBa.ReadOnly = True
        Me.txtBa.Size = New System.Drawing.Size(48, 20)
        Me.txtBa.TabIndex = 3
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
        Me.GroupBox3.Controls.Add(Me.lblKfs)
        Me.GroupBox3.Controls.Add(Me.lblAn)
        Me.GroupBox3.Controls.Add(Me.lblAb)
        Me.GroupBox3.Controls.Add(Me.txtKfs)
        Me.GroupBox3.Controls.Add(Me.txtAn)
        Me.GroupBox3.Controls.Add(Me.txtAb)
        Me.GroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(253, 94)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(157, 100)
        Me.GroupBox3.TabIndex = 45
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Миналы"
        '
        'lblKfs
        '
        Me.lblKfs.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblKfs.Location = New System.Drawing.Point(8, 72)
        Me.lblKfs.Name = "lblKfs"
        Me.lblKfs.Size = New System.Drawing.Size(62, 16)
        Me.lblKfs.TabIndex = 10
        Me.lblKfs.Text = "Kfs"
        '
        'lblAn
        '
        Me.lblAn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblAn.Location = New System.Drawing.Point(8, 48)
        Me.lblAn.Name = "lblAn"
        Me.lblAn.Size = New System.Drawing.Size(70, 16)
        Me.lblAn.TabIndex = 9
        Me.lblAn.Text = "Anortite"
        '
        'lblAb
        '
        Me.lblAb.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblAb.Location = New System.Drawing.Point(8, 24)
        Me.lblAb.Name = "lblAb"
        Me.lblAb.Size = New System.Drawing.Size(64, 16)
        Me.lblAb.TabIndex = 8
        Me.lblAb.Text = "Albite"
        '
        'txtKfs
        '
        Me.txtKfs.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtKfs.Location = New System.Drawing.Point(84, 72)
        Me.txtKfs.Name = "txtKfs"
        Me.txtKfs.ReadOnly = True
        Me.txtKfs.Size = New System.Drawing.Size(48, 20)
        Me.txtKfs.TabIndex = 3
        '
        'txtAn
        '
        Me.txtAn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtAn.Location = New System.Drawing.Point(84, 48)
        Me.txtAn.Name = "txtAn"
        Me.txtAn.ReadOnly = True
        Me.txtAn.Size = New System.Drawing.Size(48, 20)
        Me.txtAn.TabIndex = 2
        '
        'txtAb
        '
        Me.txtAb.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtAb.Location = New System.Drawing.Point(84, 24)
        Me.txtAb.Name = "txtAb"
        Me.txtAb.ReadOnly = True
        Me.txtAb.Size = New System.Drawing.Size(48, 20)
        Me.txtAb.TabIndex = 1
        '
        'GroupBox5
        '
        Me.GroupBox5.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GroupBox5.Controls.Add(Me.lblXca)
        Me.GroupBox5.Controls.Add(Me.lblXk)
        Me.GroupBox5.Controls.Add(Me.lblXna)
        Me.GroupBox5.Controls.Add(Me.txtXca)
        Me.GroupBox5.Controls.Add(Me.txtXk)
        Me.GroupBox5.Controls.Add(Me.txtXna)
        Me.GroupBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.GroupBox5.Location = New System.Drawing.Point(253, 195)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(157, 223)
        Me.GroupBox5.TabIndex = 47
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Модули"
        '
        'lblXca
        '
        Me.lblXca.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblXca.Location = New System.Drawing.Point(8, 22)
        Me.lblXca.Name = "lblXca"
        Me.lblXca.Size = New System.Drawing.Size(39, 16)
        Me.lblXca.TabIndex = 9
        Me.lblXca.Text = "X(Ca)"
        '
        'lblXk
        '
        Me.lblXk.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblXk.Location = New System.Drawing.Point(8, 72)
        Me.lblXk.Name = "lblXk"
        Me.lblXk.Size = New System.Drawing.Size(44, 16)
        Me.lblXk.TabIndex = 8
        Me.lblXk.Text = "X(K)"
        '
        'lblXna
        '
        Me.lblXna.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblXna.Location = New System.Drawing.Point(8, 48)
        Me.lblXna.Name = "lblXna"
        Me.lblXna.Size = New System.Drawing.Size(44, 16)
        Me.lblXna.TabIndex = 6
        Me.lblXna.Text = "X(Na)"
        '
        'txtXca
        '
        Me.txtXca.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtXca.Location = New System.Drawing.Point(84, 22)
        Me.txtXca.Name = "txtXca"
        Me.txtXca.ReadOnly = True
        Me.txtXca.Size = New System.Drawing.Size(48, 20)
        Me.txtXca.TabIndex = 4
        '
        'txtXk
        '
        Me.txtXk.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtXk.Location = New System.Drawing.Point(84, 75)
        Me.txtXk.Name = "txtXk"
        Me.txtXk.ReadOnly = True
        Me.txtXk.Size = New System.Drawing.Size(48, 20)
        Me.txtXk.TabIndex = 3
        '
        'txtXna
        '
        Me.txtXna.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtXna.Location = New System.Drawing.Point(84, 49)
        Me.txtXna.Name = "txtXna"
        Me.txtXna.ReadOnly = True
        Me.txtXna.Size = New System.Drawing.Size(48, 20)
        Me.txtXna.TabIndex = 1
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.Control
        Me.Panel1.Controls.Add(Me.btnOk)
        Me.Panel1.Controls.Add(Me.btnCalc)
        Me.Panel1.Location = New System.Drawing.Point(9, 447)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(119, 24)
        Me.Panel1.TabIndex = 48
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
        Me.btnCalc.Location = New System.Drawing.Point(63, 0)
        Me.btnCalc.Name = "btnCalc"
        Me.btnCalc.Size = New System.Drawing.Size(56, 24)
        Me.btnCalc.TabIndex = 16
        Me.btnCalc.Text = "Считать"
        Me.btnCalc.UseVisualStyleBackColor = False
        '
        'txtSum
        '
        Me.txtSum.Location = New System.Drawing.Point(72, 421)
        Me.txtSum.Name = "txtSum"
        Me.txtSum.ReadOnly = True
        Me.txtSum.Size = New System.Drawing.Size(56, 20)
        Me.txtSum.TabIndex = 50
        '
        'lblSumm
        '
        Me.lblSumm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblSumm.Location = New System.Drawing.Point(8, 421)
        Me.lblSumm.Name = "lblSumm"
        Me.lblSumm.Size = New System.Drawing.Size(56, 16)
        Me.lblSumm.TabIndex = 49
        Me.lblSumm.Text = "Сумма"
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
        Me.GroupBox9.Size = New System.Drawing.Size(411, 51)
        Me.GroupBox9.TabIndex = 51
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "Анализ"
        '
        'lblAnlNo
        '
        Me.lblAnlNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblAnlNo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAnlNo.Location = New System.Drawing.Point(6, 13)
        Me.lblAnlNo.Name = "lblAnlNo"
        Me.lblAnlNo.Size = New System.Drawing.Size(82, 17)
        Me.lblAnlNo.TabIndex = 12
        Me.lblAnlNo.Text = "Код анализа"
        '
        'txtAnlNo
        '
        Me.txtAnlNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtAnlNo.Location = New System.Drawing.Point(91, 10)
        Me.txtAnlNo.Name = "txtAnlNo"
        Me.txtAnlNo.Size = New System.Drawing.Size(113, 20)
        Me.txtAnlNo.TabIndex = 11
        '
        'lblDescr2
        '
        Me.lblDescr2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblDescr2.Location = New System.Drawing.Point(203, 13)
        Me.lblDescr2.Name = "lblDescr2"
        Me.lblDescr2.Size = New System.Drawing.Size(48, 16)
        Me.lblDescr2.TabIndex = 10
        Me.lblDescr2.Text = "Descr2"
        '
        'txtDescr2
        '
        Me.txtDescr2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtDescr2.Location = New System.Drawing.Point(253, 10)
        Me.txtDescr2.Multiline = True
        Me.txtDescr2.Name = "txtDescr2"
        Me.txtDescr2.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtDescr2.Size = New System.Drawing.Size(149, 32)
        Me.txtDescr2.TabIndex = 9
        '
        'GroupBox10
        '
        Me.GroupBox10.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GroupBox10.Controls.Add(Me.btnSetPrint)
        Me.GroupBox10.Controls.Add(Me.btnPrevPrint)
        Me.GroupBox10.Controls.Add(Me.btnPrint)
        Me.GroupBox10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.GroupBox10.Location = New System.Drawing.Point(0, 473)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(210, 44)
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
        Me.cbxSelect.Location = New System.Drawing.Point(9, 33)
        Me.cbxSelect.Name = "cbxSelect"
        Me.cbxSelect.Size = New System.Drawing.Size(78, 17)
        Me.cbxSelect.TabIndex = 14
        Me.cbxSelect.Text = "Выборка"
        Me.cbxSelect.UseVisualStyleBackColor = True
        '
        'frmFs
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(413, 519)
        Me.Controls.Add(Me.GroupBox10)
        Me.Controls.Add(Me.GroupBox9)
        Me.Controls.Add(Me.txtSum)
        Me.Controls.Add(Me.lblSumm)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.GroupBox6)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmFs"
        Me.Text = "Расчет полевых шпатов"
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents txtRecPos As System.Windows.Forms.TextBox
    Friend WithEvents btnPrev As System.Windows.Forms.Button
    Friend WithEvents btnNext As System.Windows.Forms.Button
    Friend WithEvents btnAdNew As System.Windows.Forms.Button
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents lblDescr1 As System.Windows.Forms.Label
    Friend WithEvents txtDescr1 As System.Windows.Forms.TextBox
    Friend WithEvents lblSampNo As System.Windows.Forms.Label
    Friend WithEvents txtSampNo As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lblInp9 As System.Windows.Forms.Label
    Friend WithEvents txtInput12 As System.Windows.Forms.TextBox
    Friend WithEvents lblInp12 As System.Windows.Forms.Label
    Friend WithEvents lblInp11 As System.Windows.Forms.Label
    Friend WithEvents lblInp8 As System.Windows.Forms.Label
    Friend WithEvents lblInp7 As System.Windows.Forms.Label
    Friend WithEvents lblInp6 As System.Windows.Forms.Label
    Friend WithEvents lblInp5 As System.Windows.Forms.Label
    Friend WithEvents lblInp4 As System.Windows.Forms.Label
    Friend WithEvents lblInp10 As System.Windows.Forms.Label
    Friend WithEvents lblInp3 As System.Windows.Forms.Label
    Friend WithEvents lblInp2 As System.Windows.Forms.Label
    Friend WithEvents lblInp1 As System.Windows.Forms.Label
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
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents lblK As System.Windows.Forms.Label
    Friend WithEvents lblNa As System.Windows.Forms.Label
    Friend WithEvents lblCa As System.Windows.Forms.Label
    Friend WithEvents lblMg As System.Windows.Forms.Label
    Friend WithEvents lblMn As System.Windows.Forms.Label
    Friend WithEvents lblFe As System.Windows.Forms.Label
    Friend WithEvents lblFei As System.Windows.Forms.Label
    Friend WithEvents lblBa As System.Windows.Forms.Label
    Friend WithEvents lblAl As System.Windows.Forms.Label
    Friend WithEvents lblTi As System.Windows.Forms.Label
    Friend WithEvents lblSi As System.Windows.Forms.Label
    Friend WithEvents txtK As System.Windows.Forms.TextBox
    Friend WithEvents txtNa As System.Windows.Forms.TextBox
    Friend WithEvents txtCa As System.Windows.Forms.TextBox
    Friend WithEvents txtMg As System.Windows.Forms.TextBox
    Friend WithEvents txtMn As System.Windows.Forms.TextBox
    Friend WithEvents txtFe As System.Windows.Forms.TextBox
    Friend WithEvents txtFei As System.Windows.Forms.TextBox
    Friend WithEvents txtBa As System.Windows.Forms.TextBox
    Friend WithEvents txtAl As System.Windows.Forms.TextBox
    Friend WithEvents txtTi As System.Windows.Forms.TextBox
    Friend WithEvents txtSi As System.Windows.Forms.TextBox
    Friend WithEvents lblSr As System.Windows.Forms.Label
    Friend WithEvents txtSr As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents lblKfs As System.Windows.Forms.Label
    Friend WithEvents lblAn As System.Windows.Forms.Label
    Friend WithEvents lblAb As System.Windows.Forms.Label
    Friend WithEvents txtKfs As System.Windows.Forms.TextBox
    Friend WithEvents txtAn As System.Windows.Forms.TextBox
    Friend WithEvents txtAb As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents lblXca As System.Windows.Forms.Label
    Friend WithEvents lblXk As System.Windows.Forms.Label
    Friend WithEvents lblXna As System.Windows.Forms.Label
    Friend WithEvents txtXca As System.Windows.Forms.TextBox
    Friend WithEvents txtXk As System.Windows.Forms.TextBox
    Friend WithEvents txtXna As System.Windows.Forms.TextBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnOk As System.Windows.Forms.Button
    Friend WithEvents btnCalc As System.Windows.Forms.Button
    Friend WithEvents txtSum As System.Windows.Forms.TextBox
    Friend WithEvents lblSumm As System.Windows.Forms.Label
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents lblAnlNo As System.Windows.Forms.Label
    Friend WithEvents txtAnlNo As System.Windows.Forms.TextBox
    Friend WithEvents lblDescr2 As System.Windows.Forms.Label
    Friend WithEvents txtDescr2 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents btnSetPrint As System.Windows.Forms.Button
    Friend WithEvents btnPrevPrint As System.Windows.Forms.Button
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents cbxSelect As System.Windows.Forms.CheckBox
    Friend WithEvents btnDel As System.Windows.Forms.Button
End Class
