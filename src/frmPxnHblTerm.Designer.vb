<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPxnHblTerm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPxnHblTerm))
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label26 = New System.Windows.Forms.Label
        Me.txtSampNoCpx = New System.Windows.Forms.TextBox
        Me.txtRecPosCpx = New System.Windows.Forms.TextBox
        Me.btnPrevCpx = New System.Windows.Forms.Button
        Me.btnNextCpx = New System.Windows.Forms.Button
        Me.txtMgCpx = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.txtFeCpx = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.txtFeiCpx = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.txtAnlNoCpx = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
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
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.btnInfo1 = New System.Windows.Forms.Button
        Me.lblMist = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.txtT1 = New System.Windows.Forms.TextBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.txtTmid = New System.Windows.Forms.TextBox
        Me.btnCls = New System.Windows.Forms.Button
        Me.btnCalc = New System.Windows.Forms.Button
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.PaleGreen
        Me.GroupBox2.Controls.Add(Me.Label26)
        Me.GroupBox2.Controls.Add(Me.txtSampNoCpx)
        Me.GroupBox2.Controls.Add(Me.txtRecPosCpx)
        Me.GroupBox2.Controls.Add(Me.btnPrevCpx)
        Me.GroupBox2.Controls.Add(Me.btnNextCpx)
        Me.GroupBox2.Controls.Add(Me.txtMgCpx)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.txtFeCpx)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.txtFeiCpx)
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Controls.Add(Me.txtAnlNoCpx)
        Me.GroupBox2.Controls.Add(Me.Label12)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.Green
        Me.GroupBox2.Location = New System.Drawing.Point(1, 147)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(266, 135)
        Me.GroupBox2.TabIndex = 3
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Cpx"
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
        'txtSampNoCpx
        '
        Me.txtSampNoCpx.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtSampNoCpx.Location = New System.Drawing.Point(91, 17)
        Me.txtSampNoCpx.Name = "txtSampNoCpx"
        Me.txtSampNoCpx.ReadOnly = True
        Me.txtSampNoCpx.Size = New System.Drawing.Size(158, 20)
        Me.txtSampNoCpx.TabIndex = 24
        '
        'txtRecPosCpx
        '
        Me.txtRecPosCpx.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtRecPosCpx.Location = New System.Drawing.Point(66, 108)
        Me.txtRecPosCpx.Name = "txtRecPosCpx"
        Me.txtRecPosCpx.ReadOnly = True
        Me.txtRecPosCpx.Size = New System.Drawing.Size(120, 20)
        Me.txtRecPosCpx.TabIndex = 19
        Me.txtRecPosCpx.TabStop = False
        Me.txtRecPosCpx.Text = "Запись"
        '
        'btnPrevCpx
        '
        Me.btnPrevCpx.BackColor = System.Drawing.SystemColors.Control
        Me.btnPrevCpx.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnPrevCpx.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnPrevCpx.Image = CType(resources.GetObject("btnPrevCpx.Image"), System.Drawing.Image)
        Me.btnPrevCpx.Location = New System.Drawing.Point(42, 108)
        Me.btnPrevCpx.Name = "btnPrevCpx"
        Me.btnPrevCpx.Size = New System.Drawing.Size(24, 24)
        Me.btnPrevCpx.TabIndex = 20
        Me.btnPrevCpx.UseVisualStyleBackColor = False
        '
        'btnNextCpx
        '
        Me.btnNextCpx.BackColor = System.Drawing.SystemColors.Control
        Me.btnNextCpx.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnNextCpx.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnNextCpx.Image = CType(resources.GetObject("btnNextCpx.Image"), System.Drawing.Image)
        Me.btnNextCpx.Location = New System.Drawing.Point(186, 108)
        Me.btnNextCpx.Name = "btnNextCpx"
        Me.btnNextCpx.Size = New System.Drawing.Size(24, 24)
        Me.btnNextCpx.TabIndex = 21
        Me.btnNextCpx.UseVisualStyleBackColor = False
        '
        'txtMgCpx
        '
        Me.txtMgCpx.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtMgCpx.Location = New System.Drawing.Point(203, 81)
        Me.txtMgCpx.Name = "txtMgCpx"
        Me.txtMgCpx.ReadOnly = True
        Me.txtMgCpx.Size = New System.Drawing.Size(46, 20)
        Me.txtMgCpx.TabIndex = 7
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(175, 85)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(24, 13)
        Me.Label9.TabIndex = 6
        Me.Label9.Text = "Mg"
        '
        'txtFeCpx
        '
        Me.txtFeCpx.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtFeCpx.Location = New System.Drawing.Point(116, 80)
        Me.txtFeCpx.Name = "txtFeCpx"
        Me.txtFeCpx.ReadOnly = True
        Me.txtFeCpx.Size = New System.Drawing.Size(46, 20)
        Me.txtFeCpx.TabIndex = 5
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(88, 84)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(21, 13)
        Me.Label10.TabIndex = 4
        Me.Label10.Text = "Fe"
        '
        'txtFeiCpx
        '
        Me.txtFeiCpx.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtFeiCpx.Location = New System.Drawing.Point(36, 82)
        Me.txtFeiCpx.Name = "txtFeiCpx"
        Me.txtFeiCpx.ReadOnly = True
        Me.txtFeiCpx.Size = New System.Drawing.Size(46, 20)
        Me.txtFeiCpx.TabIndex = 3
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(5, 85)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(28, 13)
        Me.Label11.TabIndex = 2
        Me.Label11.Text = "Fe3"
        '
        'txtAnlNoCpx
        '
        Me.txtAnlNoCpx.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtAnlNoCpx.Location = New System.Drawing.Point(91, 43)
        Me.txtAnlNoCpx.Name = "txtAnlNoCpx"
        Me.txtAnlNoCpx.ReadOnly = True
        Me.txtAnlNoCpx.Size = New System.Drawing.Size(158, 20)
        Me.txtAnlNoCpx.TabIndex = 1
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Location = New System.Drawing.Point(5, 46)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(82, 13)
        Me.Label12.TabIndex = 0
        Me.Label12.Text = "Код анализа"
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.LightSteelBlue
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
        Me.GroupBox1.Location = New System.Drawing.Point(1, 6)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(266, 135)
        Me.GroupBox1.TabIndex = 4
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Hbl"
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
        Me.txtRecPosHbl.Location = New System.Drawing.Point(66, 108)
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
        Me.btnPrevHbl.Location = New System.Drawing.Point(42, 108)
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
        Me.btnNextHbl.Location = New System.Drawing.Point(186, 108)
        Me.btnNextHbl.Name = "btnNextHbl"
        Me.btnNextHbl.Size = New System.Drawing.Size(24, 24)
        Me.btnNextHbl.TabIndex = 21
        Me.btnNextHbl.UseVisualStyleBackColor = False
        '
        'txtMgHbl
        '
        Me.txtMgHbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtMgHbl.Location = New System.Drawing.Point(203, 81)
        Me.txtMgHbl.Name = "txtMgHbl"
        Me.txtMgHbl.ReadOnly = True
        Me.txtMgHbl.Size = New System.Drawing.Size(46, 20)
        Me.txtMgHbl.TabIndex = 7
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(175, 85)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(24, 13)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "Mg"
        '
        'txtFeHbl
        '
        Me.txtFeHbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtFeHbl.Location = New System.Drawing.Point(116, 80)
        Me.txtFeHbl.Name = "txtFeHbl"
        Me.txtFeHbl.ReadOnly = True
        Me.txtFeHbl.Size = New System.Drawing.Size(46, 20)
        Me.txtFeHbl.TabIndex = 5
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(88, 84)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(21, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Fe"
        '
        'txtFeiHbl
        '
        Me.txtFeiHbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtFeiHbl.Location = New System.Drawing.Point(36, 82)
        Me.txtFeiHbl.Name = "txtFeiHbl"
        Me.txtFeiHbl.ReadOnly = True
        Me.txtFeiHbl.Size = New System.Drawing.Size(46, 20)
        Me.txtFeiHbl.TabIndex = 3
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(5, 85)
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
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GroupBox4.Controls.Add(Me.btnInfo1)
        Me.GroupBox4.Controls.Add(Me.lblMist)
        Me.GroupBox4.Controls.Add(Me.Label13)
        Me.GroupBox4.Controls.Add(Me.Label8)
        Me.GroupBox4.Controls.Add(Me.txtT1)
        Me.GroupBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.GroupBox4.Location = New System.Drawing.Point(273, 6)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(168, 174)
        Me.GroupBox4.TabIndex = 6
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Температура"
        '
        'btnInfo1
        '
        Me.btnInfo1.Image = CType(resources.GetObject("btnInfo1.Image"), System.Drawing.Image)
        Me.btnInfo1.Location = New System.Drawing.Point(135, 65)
        Me.btnInfo1.Name = "btnInfo1"
        Me.btnInfo1.Size = New System.Drawing.Size(18, 17)
        Me.btnInfo1.TabIndex = 20
        Me.btnInfo1.UseVisualStyleBackColor = True
        '
        'lblMist
        '
        Me.lblMist.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblMist.ForeColor = System.Drawing.Color.DarkRed
        Me.lblMist.Location = New System.Drawing.Point(6, 87)
        Me.lblMist.Name = "lblMist"
        Me.lblMist.Size = New System.Drawing.Size(156, 30)
        Me.lblMist.TabIndex = 18
        Me.lblMist.Text = "Ошибка"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label13.Location = New System.Drawing.Point(101, 67)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(20, 13)
        Me.Label13.TabIndex = 2
        Me.Label13.Text = "°C"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label8.Location = New System.Drawing.Point(15, 67)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(29, 13)
        Me.Label8.TabIndex = 1
        Me.Label8.Text = "T1="
        '
        'txtT1
        '
        Me.txtT1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtT1.Location = New System.Drawing.Point(47, 64)
        Me.txtT1.Name = "txtT1"
        Me.txtT1.Size = New System.Drawing.Size(48, 20)
        Me.txtT1.TabIndex = 0
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Panel1.Controls.Add(Me.Label25)
        Me.Panel1.Controls.Add(Me.Label24)
        Me.Panel1.Controls.Add(Me.txtTmid)
        Me.Panel1.Location = New System.Drawing.Point(273, 186)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(168, 41)
        Me.Panel1.TabIndex = 7
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label25.Location = New System.Drawing.Point(15, 13)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(68, 13)
        Me.Label25.TabIndex = 19
        Me.Label25.Text = "T средняя"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label24.Location = New System.Drawing.Point(141, 14)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(20, 13)
        Me.Label24.TabIndex = 18
        Me.Label24.Text = "°C"
        '
        'txtTmid
        '
        Me.txtTmid.Location = New System.Drawing.Point(87, 10)
        Me.txtTmid.Name = "txtTmid"
        Me.txtTmid.Size = New System.Drawing.Size(48, 20)
        Me.txtTmid.TabIndex = 16
        '
        'btnCls
        '
        Me.btnCls.Location = New System.Drawing.Point(358, 250)
        Me.btnCls.Name = "btnCls"
        Me.btnCls.Size = New System.Drawing.Size(68, 25)
        Me.btnCls.TabIndex = 12
        Me.btnCls.Text = "Закрыть"
        Me.btnCls.UseVisualStyleBackColor = True
        '
        'btnCalc
        '
        Me.btnCalc.Location = New System.Drawing.Point(273, 250)
        Me.btnCalc.Name = "btnCalc"
        Me.btnCalc.Size = New System.Drawing.Size(66, 25)
        Me.btnCalc.TabIndex = 11
        Me.btnCalc.Text = "Считать"
        Me.btnCalc.UseVisualStyleBackColor = True
        '
        'frmPxnHblTerm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(444, 285)
        Me.Controls.Add(Me.btnCls)
        Me.Controls.Add(Me.btnCalc)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimizeBox = False
        Me.Name = "frmPxnHblTerm"
        Me.Text = "Амфибол-клинопироксеновый геотермометр"
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents txtSampNoCpx As System.Windows.Forms.TextBox
    Friend WithEvents txtRecPosCpx As System.Windows.Forms.TextBox
    Friend WithEvents btnPrevCpx As System.Windows.Forms.Button
    Friend WithEvents btnNextCpx As System.Windows.Forms.Button
    Friend WithEvents txtMgCpx As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtFeCpx As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtFeiCpx As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtAnlNoCpx As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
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
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents lblMist As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtT1 As System.Windows.Forms.TextBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents txtTmid As System.Windows.Forms.TextBox
    Friend WithEvents btnCls As System.Windows.Forms.Button
    Friend WithEvents btnCalc As System.Windows.Forms.Button
    Friend WithEvents btnInfo1 As System.Windows.Forms.Button
End Class
