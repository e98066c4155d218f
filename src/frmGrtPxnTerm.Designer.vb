<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmGrtPxnTerm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmGrtPxnTerm))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label38 = New System.Windows.Forms.Label
        Me.txtSampNoGrt = New System.Windows.Forms.TextBox
        Me.txtRecPosGrt = New System.Windows.Forms.TextBox
        Me.btnPrevGrt = New System.Windows.Forms.Button
        Me.btnNextGrt = New System.Windows.Forms.Button
        Me.txtCaGrt = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtMgGrt = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtMnGrt = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtFeGrt = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtAnlNoGrt = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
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
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.txtP = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.btnInfo4 = New System.Windows.Forms.Button
        Me.btnInfo3 = New System.Windows.Forms.Button
        Me.btnInfo2 = New System.Windows.Forms.Button
        Me.btnInfo1 = New System.Windows.Forms.Button
        Me.lblMist1 = New System.Windows.Forms.Label
        Me.lblMist2 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.txtT4 = New System.Windows.Forms.TextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.txtT3 = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.txtT2 = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.txtT1 = New System.Windows.Forms.TextBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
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
        Me.GroupBox1.BackColor = System.Drawing.Color.LavenderBlush
        Me.GroupBox1.Controls.Add(Me.Label38)
        Me.GroupBox1.Controls.Add(Me.txtSampNoGrt)
        Me.GroupBox1.Controls.Add(Me.txtRecPosGrt)
        Me.GroupBox1.Controls.Add(Me.btnPrevGrt)
        Me.GroupBox1.Controls.Add(Me.btnNextGrt)
        Me.GroupBox1.Controls.Add(Me.txtCaGrt)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.txtMgGrt)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.txtMnGrt)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.txtFeGrt)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.txtAnlNoGrt)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.Crimson
        Me.GroupBox1.Location = New System.Drawing.Point(1, 1)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(266, 151)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Grt"
        '
        'Label38
        '
        Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label38.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label38.Location = New System.Drawing.Point(5, 16)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(64, 16)
        Me.Label38.TabIndex = 23
        Me.Label38.Text = "Проба №"
        '
        'txtSampNoGrt
        '
        Me.txtSampNoGrt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtSampNoGrt.Location = New System.Drawing.Point(91, 16)
        Me.txtSampNoGrt.Name = "txtSampNoGrt"
        Me.txtSampNoGrt.ReadOnly = True
        Me.txtSampNoGrt.Size = New System.Drawing.Size(158, 20)
        Me.txtSampNoGrt.TabIndex = 22
        '
        'txtRecPosGrt
        '
        Me.txtRecPosGrt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtRecPosGrt.Location = New System.Drawing.Point(66, 122)
        Me.txtRecPosGrt.Name = "txtRecPosGrt"
        Me.txtRecPosGrt.ReadOnly = True
        Me.txtRecPosGrt.Size = New System.Drawing.Size(120, 20)
        Me.txtRecPosGrt.TabIndex = 19
        Me.txtRecPosGrt.TabStop = False
        Me.txtRecPosGrt.Text = "Запись"
        '
        'btnPrevGrt
        '
        Me.btnPrevGrt.BackColor = System.Drawing.SystemColors.Control
        Me.btnPrevGrt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnPrevGrt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnPrevGrt.Image = CType(resources.GetObject("btnPrevGrt.Image"), System.Drawing.Image)
        Me.btnPrevGrt.Location = New System.Drawing.Point(42, 122)
        Me.btnPrevGrt.Name = "btnPrevGrt"
        Me.btnPrevGrt.Size = New System.Drawing.Size(24, 24)
        Me.btnPrevGrt.TabIndex = 20
        Me.btnPrevGrt.UseVisualStyleBackColor = False
        '
        'btnNextGrt
        '
        Me.btnNextGrt.BackColor = System.Drawing.SystemColors.Control
        Me.btnNextGrt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnNextGrt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnNextGrt.Image = CType(resources.GetObject("btnNextGrt.Image"), System.Drawing.Image)
        Me.btnNextGrt.Location = New System.Drawing.Point(186, 122)
        Me.btnNextGrt.Name = "btnNextGrt"
        Me.btnNextGrt.Size = New System.Drawing.Size(24, 24)
        Me.btnNextGrt.TabIndex = 21
        Me.btnNextGrt.UseVisualStyleBackColor = False
        '
        'txtCaGrt
        '
        Me.txtCaGrt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtCaGrt.Location = New System.Drawing.Point(36, 93)
        Me.txtCaGrt.Name = "txtCaGrt"
        Me.txtCaGrt.ReadOnly = True
        Me.txtCaGrt.Size = New System.Drawing.Size(46, 20)
        Me.txtCaGrt.TabIndex = 11
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(8, 96)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(22, 13)
        Me.Label7.TabIndex = 10
        Me.Label7.Text = "Ca"
        '
        'txtMgGrt
        '
        Me.txtMgGrt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtMgGrt.Location = New System.Drawing.Point(214, 69)
        Me.txtMgGrt.Name = "txtMgGrt"
        Me.txtMgGrt.ReadOnly = True
        Me.txtMgGrt.Size = New System.Drawing.Size(46, 20)
        Me.txtMgGrt.TabIndex = 9
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(183, 72)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(24, 13)
        Me.Label6.TabIndex = 8
        Me.Label6.Text = "Mg"
        '
        'txtMnGrt
        '
        Me.txtMnGrt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtMnGrt.Location = New System.Drawing.Point(123, 68)
        Me.txtMnGrt.Name = "txtMnGrt"
        Me.txtMnGrt.ReadOnly = True
        Me.txtMnGrt.Size = New System.Drawing.Size(46, 20)
        Me.txtMnGrt.TabIndex = 7
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(95, 72)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(24, 13)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "Mn"
        '
        'txtFeGrt
        '
        Me.txtFeGrt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtFeGrt.Location = New System.Drawing.Point(36, 67)
        Me.txtFeGrt.Name = "txtFeGrt"
        Me.txtFeGrt.ReadOnly = True
        Me.txtFeGrt.Size = New System.Drawing.Size(46, 20)
        Me.txtFeGrt.TabIndex = 5
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(8, 71)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(21, 13)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "Fe"
        '
        'txtAnlNoGrt
        '
        Me.txtAnlNoGrt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtAnlNoGrt.Location = New System.Drawing.Point(91, 42)
        Me.txtAnlNoGrt.Name = "txtAnlNoGrt"
        Me.txtAnlNoGrt.ReadOnly = True
        Me.txtAnlNoGrt.Size = New System.Drawing.Size(158, 20)
        Me.txtAnlNoGrt.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(5, 45)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(82, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Код анализа"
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
        Me.GroupBox2.Location = New System.Drawing.Point(1, 153)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(266, 135)
        Me.GroupBox2.TabIndex = 2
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
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.SystemColors.Info
        Me.GroupBox3.Controls.Add(Me.txtP)
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(2, 291)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(265, 43)
        Me.GroupBox3.TabIndex = 3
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
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label2.Location = New System.Drawing.Point(146, 19)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(48, 13)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "P(kbar)"
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GroupBox4.Controls.Add(Me.btnInfo4)
        Me.GroupBox4.Controls.Add(Me.btnInfo3)
        Me.GroupBox4.Controls.Add(Me.btnInfo2)
        Me.GroupBox4.Controls.Add(Me.btnInfo1)
        Me.GroupBox4.Controls.Add(Me.lblMist1)
        Me.GroupBox4.Controls.Add(Me.lblMist2)
        Me.GroupBox4.Controls.Add(Me.Label18)
        Me.GroupBox4.Controls.Add(Me.Label19)
        Me.GroupBox4.Controls.Add(Me.txtT4)
        Me.GroupBox4.Controls.Add(Me.Label16)
        Me.GroupBox4.Controls.Add(Me.Label17)
        Me.GroupBox4.Controls.Add(Me.txtT3)
        Me.GroupBox4.Controls.Add(Me.Label14)
        Me.GroupBox4.Controls.Add(Me.Label15)
        Me.GroupBox4.Controls.Add(Me.txtT2)
        Me.GroupBox4.Controls.Add(Me.Label13)
        Me.GroupBox4.Controls.Add(Me.Label8)
        Me.GroupBox4.Controls.Add(Me.txtT1)
        Me.GroupBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.GroupBox4.Location = New System.Drawing.Point(273, 1)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(168, 240)
        Me.GroupBox4.TabIndex = 4
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Температура"
        '
        'btnInfo4
        '
        Me.btnInfo4.Image = CType(resources.GetObject("btnInfo4.Image"), System.Drawing.Image)
        Me.btnInfo4.Location = New System.Drawing.Point(135, 179)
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
        Me.btnInfo2.Location = New System.Drawing.Point(135, 73)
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
        'lblMist1
        '
        Me.lblMist1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblMist1.ForeColor = System.Drawing.Color.DarkRed
        Me.lblMist1.Location = New System.Drawing.Point(6, 42)
        Me.lblMist1.Name = "lblMist1"
        Me.lblMist1.Size = New System.Drawing.Size(156, 27)
        Me.lblMist1.TabIndex = 19
        Me.lblMist1.Text = "Ошибка"
        '
        'lblMist2
        '
        Me.lblMist2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblMist2.ForeColor = System.Drawing.Color.DarkRed
        Me.lblMist2.Location = New System.Drawing.Point(6, 95)
        Me.lblMist2.Name = "lblMist2"
        Me.lblMist2.Size = New System.Drawing.Size(156, 33)
        Me.lblMist2.TabIndex = 18
        Me.lblMist2.Text = "Ошибка"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label18.Location = New System.Drawing.Point(101, 181)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(20, 13)
        Me.Label18.TabIndex = 11
        Me.Label18.Text = "°C"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label19.Location = New System.Drawing.Point(15, 181)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(29, 13)
        Me.Label19.TabIndex = 10
        Me.Label19.Text = "T4="
        '
        'txtT4
        '
        Me.txtT4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtT4.Location = New System.Drawing.Point(47, 178)
        Me.txtT4.Name = "txtT4"
        Me.txtT4.Size = New System.Drawing.Size(48, 20)
        Me.txtT4.TabIndex = 9
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label16.Location = New System.Drawing.Point(101, 134)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(20, 13)
        Me.Label16.TabIndex = 8
        Me.Label16.Text = "°C"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label17.Location = New System.Drawing.Point(15, 134)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(29, 13)
        Me.Label17.TabIndex = 7
        Me.Label17.Text = "T3="
        '
        'txtT3
        '
        Me.txtT3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtT3.Location = New System.Drawing.Point(47, 131)
        Me.txtT3.Name = "txtT3"
        Me.txtT3.Size = New System.Drawing.Size(48, 20)
        Me.txtT3.TabIndex = 6
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label14.Location = New System.Drawing.Point(101, 75)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(20, 13)
        Me.Label14.TabIndex = 5
        Me.Label14.Text = "°C"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label15.Location = New System.Drawing.Point(15, 75)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(29, 13)
        Me.Label15.TabIndex = 4
        Me.Label15.Text = "T2="
        '
        'txtT2
        '
        Me.txtT2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtT2.Location = New System.Drawing.Point(47, 72)
        Me.txtT2.Name = "txtT2"
        Me.txtT2.Size = New System.Drawing.Size(48, 20)
        Me.txtT2.TabIndex = 3
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label13.Location = New System.Drawing.Point(101, 22)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(20, 13)
        Me.Label13.TabIndex = 2
        Me.Label13.Text = "°C"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label8.Location = New System.Drawing.Point(15, 22)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(29, 13)
        Me.Label8.TabIndex = 1
        Me.Label8.Text = "T1="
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
        Me.Panel1.Controls.Add(Me.Label25)
        Me.Panel1.Controls.Add(Me.Label24)
        Me.Panel1.Controls.Add(Me.txtTmid)
        Me.Panel1.Location = New System.Drawing.Point(273, 247)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(168, 41)
        Me.Panel1.TabIndex = 5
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
        Me.btnCls.Location = New System.Drawing.Point(358, 304)
        Me.btnCls.Name = "btnCls"
        Me.btnCls.Size = New System.Drawing.Size(68, 25)
        Me.btnCls.TabIndex = 8
        Me.btnCls.Text = "Закрыть"
        Me.btnCls.UseVisualStyleBackColor = True
        '
        'btnCalc
        '
        Me.btnCalc.Location = New System.Drawing.Point(273, 304)
        Me.btnCalc.Name = "btnCalc"
        Me.btnCalc.Size = New System.Drawing.Size(66, 25)
        Me.btnCalc.TabIndex = 7
        Me.btnCalc.Text = "Считать"
        Me.btnCalc.UseVisualStyleBackColor = True
        '
        'frmGrtPxnTerm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(446, 340)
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
        Me.Name = "frmGrtPxnTerm"
        Me.Text = "Гранат-клинопироксеновый геотермометр"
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
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents txtSampNoGrt As System.Windows.Forms.TextBox
    Friend WithEvents txtRecPosGrt As System.Windows.Forms.TextBox
    Friend WithEvents btnPrevGrt As System.Windows.Forms.Button
    Friend WithEvents btnNextGrt As System.Windows.Forms.Button
    Friend WithEvents txtCaGrt As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtMgGrt As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtMnGrt As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtFeGrt As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtAnlNoGrt As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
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
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents txtP As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents lblMist2 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents txtT4 As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents txtT3 As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtT2 As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtT1 As System.Windows.Forms.TextBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents txtTmid As System.Windows.Forms.TextBox
    Friend WithEvents btnCls As System.Windows.Forms.Button
    Friend WithEvents btnCalc As System.Windows.Forms.Button
    Friend WithEvents lblMist1 As System.Windows.Forms.Label
    Friend WithEvents btnInfo4 As System.Windows.Forms.Button
    Friend WithEvents btnInfo3 As System.Windows.Forms.Button
    Friend WithEvents btnInfo2 As System.Windows.Forms.Button
    Friend WithEvents btnInfo1 As System.Windows.Forms.Button
End Class
