<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmHblPlTerm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmHblPlTerm))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.txtCaHbl = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.txtNaHbl = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.txtCrHbl = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.txtTiHbl = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.txtAlviHbl = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtKHbl = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.txtAlivHbl = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.txtSiHbl = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.txtMnHbl = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtSampNoHbl = New System.Windows.Forms.TextBox
        Me.txtRecPosHbl = New System.Windows.Forms.TextBox
        Me.btnPrevHbl = New System.Windows.Forms.Button
        Me.btnNextHbl = New System.Windows.Forms.Button
        Me.txtMgHbl = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtFeHbl = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtFeiHbl = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtAnlNoHbl = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label26 = New System.Windows.Forms.Label
        Me.txtSampNoPl = New System.Windows.Forms.TextBox
        Me.txtRecPosPl = New System.Windows.Forms.TextBox
        Me.btnPrevPl = New System.Windows.Forms.Button
        Me.btnNextPl = New System.Windows.Forms.Button
        Me.txtKPl = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.txtNaPl = New System.Windows.Forms.TextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.txtCaPl = New System.Windows.Forms.TextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.txtAnlNoPl = New System.Windows.Forms.TextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.txtP = New System.Windows.Forms.TextBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.btnInfo4 = New System.Windows.Forms.Button
        Me.btnInfo3 = New System.Windows.Forms.Button
        Me.btnInfo2 = New System.Windows.Forms.Button
        Me.btnInfo1 = New System.Windows.Forms.Button
        Me.lblMist2 = New System.Windows.Forms.Label
        Me.lblMist1 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.txtT4 = New System.Windows.Forms.TextBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.txtT3 = New System.Windows.Forms.TextBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.txtT2 = New System.Windows.Forms.TextBox
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.txtT1 = New System.Windows.Forms.TextBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.lblMist3 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.txtTmid = New System.Windows.Forms.TextBox
        Me.btnCls = New System.Windows.Forms.Button
        Me.btnCalc = New System.Windows.Forms.Button
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.LightSteelBlue
        Me.GroupBox1.Controls.Add(Me.txtCaHbl)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.txtNaHbl)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.txtCrHbl)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.txtTiHbl)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.txtAlviHbl)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.txtKHbl)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.txtAlivHbl)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.txtSiHbl)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.txtMnHbl)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.txtSampNoHbl)
        Me.GroupBox1.Controls.Add(Me.txtRecPosHbl)
        Me.GroupBox1.Controls.Add(Me.btnPrevHbl)
        Me.GroupBox1.Controls.Add(Me.btnNextHbl)
        Me.GroupBox1.Controls.Add(Me.txtMgHbl)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.txtFeHbl)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.txtFeiHbl)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.txtAnlNoHbl)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox1.Location = New System.Drawing.Point(0, 1)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(269, 178)
        Me.GroupBox1.TabIndex = 5
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Hbl"
        '
        'txtCaHbl
        '
        Me.txtCaHbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtCaHbl.Location = New System.Drawing.Point(101, 123)
        Me.txtCaHbl.Name = "txtCaHbl"
        Me.txtCaHbl.ReadOnly = True
        Me.txtCaHbl.Size = New System.Drawing.Size(33, 20)
        Me.txtCaHbl.TabIndex = 43
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(73, 126)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(22, 13)
        Me.Label11.TabIndex = 42
        Me.Label11.Text = "Ca"
        '
        'txtNaHbl
        '
        Me.txtNaHbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtNaHbl.Location = New System.Drawing.Point(166, 123)
        Me.txtNaHbl.Name = "txtNaHbl"
        Me.txtNaHbl.ReadOnly = True
        Me.txtNaHbl.Size = New System.Drawing.Size(33, 20)
        Me.txtNaHbl.TabIndex = 41
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Location = New System.Drawing.Point(136, 126)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(23, 13)
        Me.Label12.TabIndex = 40
        Me.Label12.Text = "Na"
        '
        'txtCrHbl
        '
        Me.txtCrHbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtCrHbl.Location = New System.Drawing.Point(36, 98)
        Me.txtCrHbl.Name = "txtCrHbl"
        Me.txtCrHbl.ReadOnly = True
        Me.txtCrHbl.Size = New System.Drawing.Size(33, 20)
        Me.txtCrHbl.TabIndex = 39
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label13.Location = New System.Drawing.Point(5, 101)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(19, 13)
        Me.Label13.TabIndex = 38
        Me.Label13.Text = "Cr"
        '
        'txtTiHbl
        '
        Me.txtTiHbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtTiHbl.Location = New System.Drawing.Point(229, 71)
        Me.txtTiHbl.Name = "txtTiHbl"
        Me.txtTiHbl.ReadOnly = True
        Me.txtTiHbl.Size = New System.Drawing.Size(33, 20)
        Me.txtTiHbl.TabIndex = 37
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.Location = New System.Drawing.Point(201, 74)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(18, 13)
        Me.Label14.TabIndex = 36
        Me.Label14.Text = "Ti"
        '
        'txtAlviHbl
        '
        Me.txtAlviHbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtAlviHbl.Location = New System.Drawing.Point(166, 71)
        Me.txtAlviHbl.Name = "txtAlviHbl"
        Me.txtAlviHbl.ReadOnly = True
        Me.txtAlviHbl.Size = New System.Drawing.Size(33, 20)
        Me.txtAlviHbl.TabIndex = 35
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(136, 75)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(30, 13)
        Me.Label7.TabIndex = 34
        Me.Label7.Text = "AlVI"
        '
        'txtKHbl
        '
        Me.txtKHbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtKHbl.Location = New System.Drawing.Point(229, 123)
        Me.txtKHbl.Name = "txtKHbl"
        Me.txtKHbl.ReadOnly = True
        Me.txtKHbl.Size = New System.Drawing.Size(33, 20)
        Me.txtKHbl.TabIndex = 33
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(201, 126)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(15, 13)
        Me.Label8.TabIndex = 32
        Me.Label8.Text = "K"
        '
        'txtAlivHbl
        '
        Me.txtAlivHbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtAlivHbl.Location = New System.Drawing.Point(101, 71)
        Me.txtAlivHbl.Name = "txtAlivHbl"
        Me.txtAlivHbl.ReadOnly = True
        Me.txtAlivHbl.Size = New System.Drawing.Size(33, 20)
        Me.txtAlivHbl.TabIndex = 31
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(73, 75)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(30, 13)
        Me.Label9.TabIndex = 30
        Me.Label9.Text = "AlIV"
        '
        'txtSiHbl
        '
        Me.txtSiHbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtSiHbl.Location = New System.Drawing.Point(36, 72)
        Me.txtSiHbl.Name = "txtSiHbl"
        Me.txtSiHbl.ReadOnly = True
        Me.txtSiHbl.Size = New System.Drawing.Size(33, 20)
        Me.txtSiHbl.TabIndex = 29
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(5, 75)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(18, 13)
        Me.Label10.TabIndex = 28
        Me.Label10.Text = "Si"
        '
        'txtMnHbl
        '
        Me.txtMnHbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtMnHbl.Location = New System.Drawing.Point(229, 97)
        Me.txtMnHbl.Name = "txtMnHbl"
        Me.txtMnHbl.ReadOnly = True
        Me.txtMnHbl.Size = New System.Drawing.Size(33, 20)
        Me.txtMnHbl.TabIndex = 27
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(201, 101)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(24, 13)
        Me.Label6.TabIndex = 26
        Me.Label6.Text = "Mn"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(5, 17)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(64, 16)
        Me.Label1.TabIndex = 25
        Me.Label1.Text = "Проба №"
        '
        'txtSampNoHbl
        '
        Me.txtSampNoHbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtSampNoHbl.Location = New System.Drawing.Point(91, 17)
        Me.txtSampNoHbl.Name = "txtSampNoHbl"
        Me.txtSampNoHbl.ReadOnly = True
        Me.txtSampNoHbl.Size = New System.Drawing.Size(158, 20)
        Me.txtSampNoHbl.TabIndex = 24
        '
        'txtRecPosHbl
        '
        Me.txtRecPosHbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtRecPosHbl.Location = New System.Drawing.Point(76, 149)
        Me.txtRecPosHbl.Name = "txtRecPosHbl"
        Me.txtRecPosHbl.ReadOnly = True
        Me.txtRecPosHbl.Size = New System.Drawing.Size(120, 20)
        Me.txtRecPosHbl.TabIndex = 19
        Me.txtRecPosHbl.TabStop = False
        Me.txtRecPosHbl.Text = "Запись"
        '
        'btnPrevHbl
        '
        Me.btnPrevHbl.BackColor = System.Drawing.SystemColors.Control
        Me.btnPrevHbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnPrevHbl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnPrevHbl.Image = CType(resources.GetObject("btnPrevHbl.Image"), System.Drawing.Image)
        Me.btnPrevHbl.Location = New System.Drawing.Point(52, 149)
        Me.btnPrevHbl.Name = "btnPrevHbl"
        Me.btnPrevHbl.Size = New System.Drawing.Size(24, 24)
        Me.btnPrevHbl.TabIndex = 20
        Me.btnPrevHbl.UseVisualStyleBackColor = False
        '
        'btnNextHbl
        '
        Me.btnNextHbl.BackColor = System.Drawing.SystemColors.Control
        Me.btnNextHbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnNextHbl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnNextHbl.Image = CType(resources.GetObject("btnNextHbl.Image"), System.Drawing.Image)
        Me.btnNextHbl.Location = New System.Drawing.Point(196, 149)
        Me.btnNextHbl.Name = "btnNextHbl"
        Me.btnNextHbl.Size = New System.Drawing.Size(24, 24)
        Me.btnNextHbl.TabIndex = 21
        Me.btnNextHbl.UseVisualStyleBackColor = False
        '
        'txtMgHbl
        '
        Me.txtMgHbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtMgHbl.Location = New System.Drawing.Point(36, 124)
        Me.txtMgHbl.Name = "txtMgHbl"
        Me.txtMgHbl.ReadOnly = True
        Me.txtMgHbl.Size = New System.Drawing.Size(33, 20)
        Me.txtMgHbl.TabIndex = 7
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(5, 127)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(24, 13)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "Mg"
        '
        'txtFeHbl
        '
        Me.txtFeHbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtFeHbl.Location = New System.Drawing.Point(166, 97)
        Me.txtFeHbl.Name = "txtFeHbl"
        Me.txtFeHbl.ReadOnly = True
        Me.txtFeHbl.Size = New System.Drawing.Size(33, 20)
        Me.txtFeHbl.TabIndex = 5
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(136, 101)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(21, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Fe"
        '
        'txtFeiHbl
        '
        Me.txtFeiHbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtFeiHbl.Location = New System.Drawing.Point(101, 97)
        Me.txtFeiHbl.Name = "txtFeiHbl"
        Me.txtFeiHbl.ReadOnly = True
        Me.txtFeiHbl.Size = New System.Drawing.Size(33, 20)
        Me.txtFeiHbl.TabIndex = 3
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(73, 101)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(28, 13)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "Fe3"
        '
        'txtAnlNoHbl
        '
        Me.txtAnlNoHbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtAnlNoHbl.Location = New System.Drawing.Point(91, 43)
        Me.txtAnlNoHbl.Name = "txtAnlNoHbl"
        Me.txtAnlNoHbl.ReadOnly = True
        Me.txtAnlNoHbl.Size = New System.Drawing.Size(158, 20)
        Me.txtAnlNoHbl.TabIndex = 1
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(5, 46)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(82, 13)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "Код анализа"
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.LemonChiffon
        Me.GroupBox2.Controls.Add(Me.Label26)
        Me.GroupBox2.Controls.Add(Me.txtSampNoPl)
        Me.GroupBox2.Controls.Add(Me.txtRecPosPl)
        Me.GroupBox2.Controls.Add(Me.btnPrevPl)
        Me.GroupBox2.Controls.Add(Me.btnNextPl)
        Me.GroupBox2.Controls.Add(Me.txtKPl)
        Me.GroupBox2.Controls.Add(Me.Label15)
        Me.GroupBox2.Controls.Add(Me.txtNaPl)
        Me.GroupBox2.Controls.Add(Me.Label16)
        Me.GroupBox2.Controls.Add(Me.txtCaPl)
        Me.GroupBox2.Controls.Add(Me.Label17)
        Me.GroupBox2.Controls.Add(Me.txtAnlNoPl)
        Me.GroupBox2.Controls.Add(Me.Label18)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.DarkGoldenrod
        Me.GroupBox2.Location = New System.Drawing.Point(0, 180)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(269, 136)
        Me.GroupBox2.TabIndex = 6
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Pl"
        '
        'Label26
        '
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label26.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label26.Location = New System.Drawing.Point(5, 17)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(64, 16)
        Me.Label26.TabIndex = 25
        Me.Label26.Text = "Проба №"
        '
        'txtSampNoPl
        '
        Me.txtSampNoPl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtSampNoPl.Location = New System.Drawing.Point(91, 17)
        Me.txtSampNoPl.Name = "txtSampNoPl"
        Me.txtSampNoPl.ReadOnly = True
        Me.txtSampNoPl.Size = New System.Drawing.Size(158, 20)
        Me.txtSampNoPl.TabIndex = 24
        '
        'txtRecPosPl
        '
        Me.txtRecPosPl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtRecPosPl.Location = New System.Drawing.Point(79, 106)
        Me.txtRecPosPl.Name = "txtRecPosPl"
        Me.txtRecPosPl.ReadOnly = True
        Me.txtRecPosPl.Size = New System.Drawing.Size(120, 20)
        Me.txtRecPosPl.TabIndex = 19
        Me.txtRecPosPl.TabStop = False
        Me.txtRecPosPl.Text = "Запись"
        '
        'btnPrevPl
        '
        Me.btnPrevPl.BackColor = System.Drawing.SystemColors.Control
        Me.btnPrevPl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnPrevPl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnPrevPl.Image = CType(resources.GetObject("btnPrevPl.Image"), System.Drawing.Image)
        Me.btnPrevPl.Location = New System.Drawing.Point(55, 106)
        Me.btnPrevPl.Name = "btnPrevPl"
        Me.btnPrevPl.Size = New System.Drawing.Size(24, 24)
        Me.btnPrevPl.TabIndex = 20
        Me.btnPrevPl.UseVisualStyleBackColor = False
        '
        'btnNextPl
        '
        Me.btnNextPl.BackColor = System.Drawing.SystemColors.Control
        Me.btnNextPl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnNextPl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnNextPl.Image = CType(resources.GetObject("btnNextPl.Image"), System.Drawing.Image)
        Me.btnNextPl.Location = New System.Drawing.Point(199, 106)
        Me.btnNextPl.Name = "btnNextPl"
        Me.btnNextPl.Size = New System.Drawing.Size(24, 24)
        Me.btnNextPl.TabIndex = 21
        Me.btnNextPl.UseVisualStyleBackColor = False
        '
        'txtKPl
        '
        Me.txtKPl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtKPl.Location = New System.Drawing.Point(216, 81)
        Me.txtKPl.Name = "txtKPl"
        Me.txtKPl.ReadOnly = True
        Me.txtKPl.Size = New System.Drawing.Size(46, 20)
        Me.txtKPl.TabIndex = 7
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label15.Location = New System.Drawing.Point(186, 85)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(15, 13)
        Me.Label15.TabIndex = 6
        Me.Label15.Text = "K"
        '
        'txtNaPl
        '
        Me.txtNaPl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtNaPl.Location = New System.Drawing.Point(116, 80)
        Me.txtNaPl.Name = "txtNaPl"
        Me.txtNaPl.ReadOnly = True
        Me.txtNaPl.Size = New System.Drawing.Size(46, 20)
        Me.txtNaPl.TabIndex = 5
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label16.Location = New System.Drawing.Point(89, 84)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(23, 13)
        Me.Label16.TabIndex = 4
        Me.Label16.Text = "Na"
        '
        'txtCaPl
        '
        Me.txtCaPl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtCaPl.Location = New System.Drawing.Point(36, 82)
        Me.txtCaPl.Name = "txtCaPl"
        Me.txtCaPl.ReadOnly = True
        Me.txtCaPl.Size = New System.Drawing.Size(46, 20)
        Me.txtCaPl.TabIndex = 3
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label17.Location = New System.Drawing.Point(5, 85)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(22, 13)
        Me.Label17.TabIndex = 2
        Me.Label17.Text = "Ca"
        '
        'txtAnlNoPl
        '
        Me.txtAnlNoPl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtAnlNoPl.Location = New System.Drawing.Point(91, 43)
        Me.txtAnlNoPl.Name = "txtAnlNoPl"
        Me.txtAnlNoPl.ReadOnly = True
        Me.txtAnlNoPl.Size = New System.Drawing.Size(158, 20)
        Me.txtAnlNoPl.TabIndex = 1
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label18.Location = New System.Drawing.Point(5, 46)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(82, 13)
        Me.Label18.TabIndex = 0
        Me.Label18.Text = "Код анализа"
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.SystemColors.Info
        Me.GroupBox3.Controls.Add(Me.txtP)
        Me.GroupBox3.Controls.Add(Me.Label19)
        Me.GroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(0, 316)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(269, 43)
        Me.GroupBox3.TabIndex = 7
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Введите рассчетное давление"
        '
        'txtP
        '
        Me.txtP.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtP.Location = New System.Drawing.Point(200, 16)
        Me.txtP.Name = "txtP"
        Me.txtP.Size = New System.Drawing.Size(49, 20)
        Me.txtP.TabIndex = 1
        Me.txtP.Text = "0"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label19.Location = New System.Drawing.Point(146, 19)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(48, 13)
        Me.Label19.TabIndex = 0
        Me.Label19.Text = "P(kbar)"
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GroupBox4.Controls.Add(Me.btnInfo4)
        Me.GroupBox4.Controls.Add(Me.btnInfo3)
        Me.GroupBox4.Controls.Add(Me.btnInfo2)
        Me.GroupBox4.Controls.Add(Me.btnInfo1)
        Me.GroupBox4.Controls.Add(Me.lblMist2)
        Me.GroupBox4.Controls.Add(Me.lblMist1)
        Me.GroupBox4.Controls.Add(Me.Label20)
        Me.GroupBox4.Controls.Add(Me.Label21)
        Me.GroupBox4.Controls.Add(Me.txtT4)
        Me.GroupBox4.Controls.Add(Me.Label22)
        Me.GroupBox4.Controls.Add(Me.Label23)
        Me.GroupBox4.Controls.Add(Me.txtT3)
        Me.GroupBox4.Controls.Add(Me.Label24)
        Me.GroupBox4.Controls.Add(Me.Label25)
        Me.GroupBox4.Controls.Add(Me.txtT2)
        Me.GroupBox4.Controls.Add(Me.Label27)
        Me.GroupBox4.Controls.Add(Me.Label28)
        Me.GroupBox4.Controls.Add(Me.txtT1)
        Me.GroupBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.GroupBox4.Location = New System.Drawing.Point(275, 1)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(168, 250)
        Me.GroupBox4.TabIndex = 8
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Температура"
        '
        'btnInfo4
        '
        Me.btnInfo4.Image = CType(resources.GetObject("btnInfo4.Image"), System.Drawing.Image)
        Me.btnInfo4.Location = New System.Drawing.Point(135, 180)
        Me.btnInfo4.Name = "btnInfo4"
        Me.btnInfo4.Size = New System.Drawing.Size(18, 17)
        Me.btnInfo4.TabIndex = 26
        Me.btnInfo4.UseVisualStyleBackColor = True
        '
        'btnInfo3
        '
        Me.btnInfo3.Image = CType(resources.GetObject("btnInfo3.Image"), System.Drawing.Image)
        Me.btnInfo3.Location = New System.Drawing.Point(135, 132)
        Me.btnInfo3.Name = "btnInfo3"
        Me.btnInfo3.Size = New System.Drawing.Size(18, 17)
        Me.btnInfo3.TabIndex = 25
        Me.btnInfo3.UseVisualStyleBackColor = True
        '
        'btnInfo2
        '
        Me.btnInfo2.Image = CType(resources.GetObject("btnInfo2.Image"), System.Drawing.Image)
        Me.btnInfo2.Location = New System.Drawing.Point(135, 86)
        Me.btnInfo2.Name = "btnInfo2"
        Me.btnInfo2.Size = New System.Drawing.Size(18, 17)
        Me.btnInfo2.TabIndex = 24
        Me.btnInfo2.UseVisualStyleBackColor = True
        '
        'btnInfo1
        '
        Me.btnInfo1.Image = CType(resources.GetObject("btnInfo1.Image"), System.Drawing.Image)
        Me.btnInfo1.Location = New System.Drawing.Point(135, 20)
        Me.btnInfo1.Name = "btnInfo1"
        Me.btnInfo1.Size = New System.Drawing.Size(18, 17)
        Me.btnInfo1.TabIndex = 23
        Me.btnInfo1.UseVisualStyleBackColor = True
        '
        'lblMist2
        '
        Me.lblMist2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblMist2.ForeColor = System.Drawing.Color.DarkRed
        Me.lblMist2.Location = New System.Drawing.Point(9, 202)
        Me.lblMist2.Name = "lblMist2"
        Me.lblMist2.Size = New System.Drawing.Size(153, 36)
        Me.lblMist2.TabIndex = 19
        Me.lblMist2.Text = "Ошибка"
        '
        'lblMist1
        '
        Me.lblMist1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblMist1.ForeColor = System.Drawing.Color.DarkRed
        Me.lblMist1.Location = New System.Drawing.Point(6, 42)
        Me.lblMist1.Name = "lblMist1"
        Me.lblMist1.Size = New System.Drawing.Size(156, 30)
        Me.lblMist1.TabIndex = 18
        Me.lblMist1.Text = "Ошибка"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label20.Location = New System.Drawing.Point(101, 182)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(20, 13)
        Me.Label20.TabIndex = 11
        Me.Label20.Text = "°C"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label21.Location = New System.Drawing.Point(15, 182)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(29, 13)
        Me.Label21.TabIndex = 10
        Me.Label21.Text = "T4="
        '
        'txtT4
        '
        Me.txtT4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtT4.Location = New System.Drawing.Point(47, 179)
        Me.txtT4.Name = "txtT4"
        Me.txtT4.Size = New System.Drawing.Size(48, 20)
        Me.txtT4.TabIndex = 9
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label22.Location = New System.Drawing.Point(101, 134)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(20, 13)
        Me.Label22.TabIndex = 8
        Me.Label22.Text = "°C"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label23.Location = New System.Drawing.Point(15, 134)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(29, 13)
        Me.Label23.TabIndex = 7
        Me.Label23.Text = "T3="
        '
        'txtT3
        '
        Me.txtT3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtT3.Location = New System.Drawing.Point(47, 131)
        Me.txtT3.Name = "txtT3"
        Me.txtT3.Size = New System.Drawing.Size(48, 20)
        Me.txtT3.TabIndex = 6
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label24.Location = New System.Drawing.Point(101, 88)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(20, 13)
        Me.Label24.TabIndex = 5
        Me.Label24.Text = "°C"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label25.Location = New System.Drawing.Point(15, 88)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(29, 13)
        Me.Label25.TabIndex = 4
        Me.Label25.Text = "T2="
        '
        'txtT2
        '
        Me.txtT2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtT2.Location = New System.Drawing.Point(47, 85)
        Me.txtT2.Name = "txtT2"
        Me.txtT2.Size = New System.Drawing.Size(48, 20)
        Me.txtT2.TabIndex = 3
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label27.Location = New System.Drawing.Point(101, 22)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(20, 13)
        Me.Label27.TabIndex = 2
        Me.Label27.Text = "°C"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label28.Location = New System.Drawing.Point(15, 22)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(29, 13)
        Me.Label28.TabIndex = 1
        Me.Label28.Text = "T1="
        '
        'txtT1
        '
        Me.txtT1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtT1.Location = New System.Drawing.Point(47, 19)
        Me.txtT1.Name = "txtT1"
        Me.txtT1.Size = New System.Drawing.Size(48, 20)
        Me.txtT1.TabIndex = 0
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Panel1.Controls.Add(Me.lblMist3)
        Me.Panel1.Controls.Add(Me.Label29)
        Me.Panel1.Controls.Add(Me.Label30)
        Me.Panel1.Controls.Add(Me.txtTmid)
        Me.Panel1.Location = New System.Drawing.Point(275, 257)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(168, 71)
        Me.Panel1.TabIndex = 9
        '
        'lblMist3
        '
        Me.lblMist3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblMist3.ForeColor = System.Drawing.Color.DarkRed
        Me.lblMist3.Location = New System.Drawing.Point(9, 32)
        Me.lblMist3.Name = "lblMist3"
        Me.lblMist3.Size = New System.Drawing.Size(153, 34)
        Me.lblMist3.TabIndex = 20
        Me.lblMist3.Text = "Ошибка"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label29.Location = New System.Drawing.Point(13, 11)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(68, 13)
        Me.Label29.TabIndex = 19
        Me.Label29.Text = "T средняя"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label30.Location = New System.Drawing.Point(139, 12)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(20, 13)
        Me.Label30.TabIndex = 18
        Me.Label30.Text = "°C"
        '
        'txtTmid
        '
        Me.txtTmid.Location = New System.Drawing.Point(85, 8)
        Me.txtTmid.Name = "txtTmid"
        Me.txtTmid.Size = New System.Drawing.Size(48, 20)
        Me.txtTmid.TabIndex = 16
        '
        'btnCls
        '
        Me.btnCls.Location = New System.Drawing.Point(360, 334)
        Me.btnCls.Name = "btnCls"
        Me.btnCls.Size = New System.Drawing.Size(68, 25)
        Me.btnCls.TabIndex = 11
        Me.btnCls.Text = "Закрыть"
        Me.btnCls.UseVisualStyleBackColor = True
        '
        'btnCalc
        '
        Me.btnCalc.Location = New System.Drawing.Point(275, 334)
        Me.btnCalc.Name = "btnCalc"
        Me.btnCalc.Size = New System.Drawing.Size(66, 25)
        Me.btnCalc.TabIndex = 10
        Me.btnCalc.Text = "Считать"
        Me.btnCalc.UseVisualStyleBackColor = True
        '
        'frmHblPlTerm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(447, 362)
        Me.Controls.Add(Me.btnCls)
        Me.Controls.Add(Me.btnCalc)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmHblPlTerm"
        Me.Text = "Амфибол-плагиоклазовый геотермометр"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtSampNoHbl As System.Windows.Forms.TextBox
    Friend WithEvents txtRecPosHbl As System.Windows.Forms.TextBox
    Friend WithEvents btnPrevHbl As System.Windows.Forms.Button
    Friend WithEvents btnNextHbl As System.Windows.Forms.Button
    Friend WithEvents txtMgHbl As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtFeHbl As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtFeiHbl As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtAnlNoHbl As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtCaHbl As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtNaHbl As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtCrHbl As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtTiHbl As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txtAlviHbl As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtKHbl As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtAlivHbl As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtSiHbl As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtMnHbl As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents txtSampNoPl As System.Windows.Forms.TextBox
    Friend WithEvents txtRecPosPl As System.Windows.Forms.TextBox
    Friend WithEvents btnPrevPl As System.Windows.Forms.Button
    Friend WithEvents btnNextPl As System.Windows.Forms.Button
    Friend WithEvents txtKPl As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtNaPl As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents txtCaPl As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents txtAnlNoPl As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents txtP As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents lblMist1 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents txtT4 As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents txtT3 As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents txtT2 As System.Windows.Forms.TextBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents txtT1 As System.Windows.Forms.TextBox
    Friend WithEvents lblMist2 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents txtTmid As System.Windows.Forms.TextBox
    Friend WithEvents btnCls As System.Windows.Forms.Button
    Friend WithEvents btnCalc As System.Windows.Forms.Button
    Friend WithEvents lblMist3 As System.Windows.Forms.Label
    Friend WithEvents btnInfo4 As System.Windows.Forms.Button
    Friend WithEvents btnInfo3 As System.Windows.Forms.Button
    Friend WithEvents btnInfo2 As System.Windows.Forms.Button
    Friend WithEvents btnInfo1 As System.Windows.Forms.Button
End Class
