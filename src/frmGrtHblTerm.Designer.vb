<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmGrtHblTerm
    Inherits System.Windows.Forms.Form

    'Форма (Form) переопределяет метод Dispose для очистки списка компонентов.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmGrtHblTerm))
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
        Me.txtFeiGrt = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtAnlNoGrt = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label26 = New System.Windows.Forms.Label
        Me.txtSampNoHbl = New System.Windows.Forms.TextBox
        Me.txtRecPosHbl = New System.Windows.Forms.TextBox
        Me.btnPrevHbl = New System.Windows.Forms.Button
        Me.btnNextHbl = New System.Windows.Forms.Button
        Me.txtMgHbl = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.txtFeHbl = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.txtFeiHbl = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.txtAnlNoHbl = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.txtP = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.btnInfo6 = New System.Windows.Forms.Button
        Me.btnInfo5 = New System.Windows.Forms.Button
        Me.btnInfo4 = New System.Windows.Forms.Button
        Me.btnInfo3 = New System.Windows.Forms.Button
        Me.btnInfo2 = New System.Windows.Forms.Button
        Me.btnInfo1 = New System.Windows.Forms.Button
        Me.lblMist = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.txtT6 = New System.Windows.Forms.TextBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.txtT5 = New System.Windows.Forms.TextBox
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
        Me.btnCalc = New System.Windows.Forms.Button
        Me.btnCls = New System.Windows.Forms.Button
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
        Me.GroupBox1.Controls.Add(Me.txtFeiGrt)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.txtAnlNoGrt)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.Crimson
        Me.GroupBox1.Location = New System.Drawing.Point(2, 1)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(266, 151)
        Me.GroupBox1.TabIndex = 0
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
        Me.txtCaGrt.Location = New System.Drawing.Point(116, 96)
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
        Me.Label7.Location = New System.Drawing.Point(88, 99)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(22, 13)
        Me.Label7.TabIndex = 10
        Me.Label7.Text = "Ca"
        '
        'txtMgGrt
        '
        Me.txtMgGrt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtMgGrt.Location = New System.Drawing.Point(36, 96)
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
        Me.Label6.Location = New System.Drawing.Point(5, 99)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(24, 13)
        Me.Label6.TabIndex = 8
        Me.Label6.Text = "Mg"
        '
        'txtMnGrt
        '
        Me.txtMnGrt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtMnGrt.Location = New System.Drawing.Point(203, 69)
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
        Me.Label5.Location = New System.Drawing.Point(175, 73)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(24, 13)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "Mn"
        '
        'txtFeGrt
        '
        Me.txtFeGrt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtFeGrt.Location = New System.Drawing.Point(116, 68)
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
        Me.Label4.Location = New System.Drawing.Point(88, 72)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(21, 13)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "Fe"
        '
        'txtFeiGrt
        '
        Me.txtFeiGrt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtFeiGrt.Location = New System.Drawing.Point(36, 70)
        Me.txtFeiGrt.Name = "txtFeiGrt"
        Me.txtFeiGrt.ReadOnly = True
        Me.txtFeiGrt.Size = New System.Drawing.Size(46, 20)
        Me.txtFeiGrt.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(5, 73)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(28, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Fe3"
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
        Me.GroupBox2.BackColor = System.Drawing.Color.LightSteelBlue
        Me.GroupBox2.Controls.Add(Me.Label26)
        Me.GroupBox2.Controls.Add(Me.txtSampNoHbl)
        Me.GroupBox2.Controls.Add(Me.txtRecPosHbl)
        Me.GroupBox2.Controls.Add(Me.btnPrevHbl)
        Me.GroupBox2.Controls.Add(Me.btnNextHbl)
        Me.GroupBox2.Controls.Add(Me.txtMgHbl)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.txtFeHbl)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.txtFeiHbl)
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Controls.Add(Me.txtAnlNoHbl)
        Me.GroupBox2.Controls.Add(Me.Label12)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox2.Location = New System.Drawing.Point(2, 153)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(266, 135)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Hbl"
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
        'txtFeHbl
        '
        Me.txtFeHbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtFeHbl.Location = New System.Drawing.Point(116, 80)
        Me.txtFeHbl.Name = "txtFeHbl"
        Me.txtFeHbl.ReadOnly = True
        Me.txtFeHbl.Size = New System.Drawing.Size(46, 20)
        Me.txtFeHbl.TabIndex = 5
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
        'txtFeiHbl
        '
        Me.txtFeiHbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtFeiHbl.Location = New System.Drawing.Point(36, 82)
        Me.txtFeiHbl.Name = "txtFeiHbl"
        Me.txtFeiHbl.ReadOnly = True
        Me.txtFeiHbl.Size = New System.Drawing.Size(46, 20)
        Me.txtFeiHbl.TabIndex = 3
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
        'txtAnlNoHbl
        '
        Me.txtAnlNoHbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtAnlNoHbl.Location = New System.Drawing.Point(91, 43)
        Me.txtAnlNoHbl.Name = "txtAnlNoHbl"
        Me.txtAnlNoHbl.ReadOnly = True
        Me.txtAnlNoHbl.Size = New System.Drawing.Size(158, 20)
        Me.txtAnlNoHbl.TabIndex = 1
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
        Me.GroupBox3.Location = New System.Drawing.Point(2, 294)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(265, 43)
        Me.GroupBox3.TabIndex = 2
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
        Me.GroupBox4.Controls.Add(Me.btnInfo6)
        Me.GroupBox4.Controls.Add(Me.btnInfo5)
        Me.GroupBox4.Controls.Add(Me.btnInfo4)
        Me.GroupBox4.Controls.Add(Me.btnInfo3)
        Me.GroupBox4.Controls.Add(Me.btnInfo2)
        Me.GroupBox4.Controls.Add(Me.btnInfo1)
        Me.GroupBox4.Controls.Add(Me.lblMist)
        Me.GroupBox4.Controls.Add(Me.Label22)
        Me.GroupBox4.Controls.Add(Me.Label23)
        Me.GroupBox4.Controls.Add(Me.txtT6)
        Me.GroupBox4.Controls.Add(Me.Label20)
        Me.GroupBox4.Controls.Add(Me.Label21)
        Me.GroupBox4.Controls.Add(Me.txtT5)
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
        Me.GroupBox4.Location = New System.Drawing.Point(271, 1)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(168, 237)
        Me.GroupBox4.TabIndex = 3
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Температура"
        '
        'btnInfo6
        '
        Me.btnInfo6.Image = CType(resources.GetObject("btnInfo6.Image"), System.Drawing.Image)
        Me.btnInfo6.Location = New System.Drawing.Point(140, 192)
        Me.btnInfo6.Name = "btnInfo6"
        Me.btnInfo6.Size = New System.Drawing.Size(18, 17)
        Me.btnInfo6.TabIndex = 24
        Me.btnInfo6.UseVisualStyleBackColor = True
        '
        'btnInfo5
        '
        Me.btnInfo5.Image = CType(resources.GetObject("btnInfo5.Image"), System.Drawing.Image)
        Me.btnInfo5.Location = New System.Drawing.Point(140, 166)
        Me.btnInfo5.Name = "btnInfo5"
        Me.btnInfo5.Size = New System.Drawing.Size(18, 17)
        Me.btnInfo5.TabIndex = 23
        Me.btnInfo5.UseVisualStyleBackColor = True
        '
        'btnInfo4
        '
        Me.btnInfo4.Image = CType(resources.GetObject("btnInfo4.Image"), System.Drawing.Image)
        Me.btnInfo4.Location = New System.Drawing.Point(140, 98)
        Me.btnInfo4.Name = "btnInfo4"
        Me.btnInfo4.Size = New System.Drawing.Size(18, 17)
        Me.btnInfo4.TabIndex = 22
        Me.btnInfo4.UseVisualStyleBackColor = True
        '
        'btnInfo3
        '
        Me.btnInfo3.Image = CType(resources.GetObject("btnInfo3.Image"), System.Drawing.Image)
        Me.btnInfo3.Location = New System.Drawing.Point(140, 72)
        Me.btnInfo3.Name = "btnInfo3"
        Me.btnInfo3.Size = New System.Drawing.Size(18, 17)
        Me.btnInfo3.TabIndex = 21
        Me.btnInfo3.UseVisualStyleBackColor = True
        '
        'btnInfo2
        '
        Me.btnInfo2.Image = CType(resources.GetObject("btnInfo2.Image"), System.Drawing.Image)
        Me.btnInfo2.Location = New System.Drawing.Point(140, 46)
        Me.btnInfo2.Name = "btnInfo2"
        Me.btnInfo2.Size = New System.Drawing.Size(18, 17)
        Me.btnInfo2.TabIndex = 20
        Me.btnInfo2.UseVisualStyleBackColor = True
        '
        'btnInfo1
        '
        Me.btnInfo1.Image = CType(resources.GetObject("btnInfo1.Image"), System.Drawing.Image)
        Me.btnInfo1.Location = New System.Drawing.Point(140, 20)
        Me.btnInfo1.Name = "btnInfo1"
        Me.btnInfo1.Size = New System.Drawing.Size(18, 17)
        Me.btnInfo1.TabIndex = 19
        Me.btnInfo1.UseVisualStyleBackColor = True
        '
        'lblMist
        '
        Me.lblMist.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblMist.ForeColor = System.Drawing.Color.DarkRed
        Me.lblMist.Location = New System.Drawing.Point(3, 120)
        Me.lblMist.Name = "lblMist"
        Me.lblMist.Size = New System.Drawing.Size(159, 43)
        Me.lblMist.TabIndex = 18
        Me.lblMist.Text = "Ошибка"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label22.Location = New System.Drawing.Point(101, 194)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(20, 13)
        Me.Label22.TabIndex = 17
        Me.Label22.Text = "°C"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label23.Location = New System.Drawing.Point(15, 194)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(29, 13)
        Me.Label23.TabIndex = 16
        Me.Label23.Text = "T6="
        '
        'txtT6
        '
        Me.txtT6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtT6.Location = New System.Drawing.Point(47, 191)
        Me.txtT6.Name = "txtT6"
        Me.txtT6.Size = New System.Drawing.Size(48, 20)
        Me.txtT6.TabIndex = 15
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label20.Location = New System.Drawing.Point(101, 168)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(20, 13)
        Me.Label20.TabIndex = 14
        Me.Label20.Text = "°C"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label21.Location = New System.Drawing.Point(15, 168)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(29, 13)
        Me.Label21.TabIndex = 13
        Me.Label21.Text = "T5="
        '
        'txtT5
        '
        Me.txtT5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtT5.Location = New System.Drawing.Point(47, 165)
        Me.txtT5.Name = "txtT5"
        Me.txtT5.Size = New System.Drawing.Size(48, 20)
        Me.txtT5.TabIndex = 12
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label18.Location = New System.Drawing.Point(101, 100)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(20, 13)
        Me.Label18.TabIndex = 11
        Me.Label18.Text = "°C"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label19.Location = New System.Drawing.Point(15, 100)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(29, 13)
        Me.Label19.TabIndex = 10
        Me.Label19.Text = "T4="
        '
        'txtT4
        '
        Me.txtT4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtT4.Location = New System.Drawing.Point(47, 97)
        Me.txtT4.Name = "txtT4"
        Me.txtT4.Size = New System.Drawing.Size(48, 20)
        Me.txtT4.TabIndex = 9
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label16.Location = New System.Drawing.Point(101, 74)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(20, 13)
        Me.Label16.TabIndex = 8
        Me.Label16.Text = "°C"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label17.Location = New System.Drawing.Point(15, 74)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(29, 13)
        Me.Label17.TabIndex = 7
        Me.Label17.Text = "T3="
        '
        'txtT3
        '
        Me.txtT3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtT3.Location = New System.Drawing.Point(47, 71)
        Me.txtT3.Name = "txtT3"
        Me.txtT3.Size = New System.Drawing.Size(48, 20)
        Me.txtT3.TabIndex = 6
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label14.Location = New System.Drawing.Point(101, 48)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(20, 13)
        Me.Label14.TabIndex = 5
        Me.Label14.Text = "°C"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label15.Location = New System.Drawing.Point(15, 48)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(29, 13)
        Me.Label15.TabIndex = 4
        Me.Label15.Text = "T2="
        '
        'txtT2
        '
        Me.txtT2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtT2.Location = New System.Drawing.Point(47, 45)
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
        Me.Panel1.Location = New System.Drawing.Point(271, 247)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(168, 41)
        Me.Panel1.TabIndex = 4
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
        'btnCalc
        '
        Me.btnCalc.Location = New System.Drawing.Point(273, 307)
        Me.btnCalc.Name = "btnCalc"
        Me.btnCalc.Size = New System.Drawing.Size(66, 25)
        Me.btnCalc.TabIndex = 5
        Me.btnCalc.Text = "Считать"
        Me.btnCalc.UseVisualStyleBackColor = True
        '
        'btnCls
        '
        Me.btnCls.Location = New System.Drawing.Point(358, 307)
        Me.btnCls.Name = "btnCls"
        Me.btnCls.Size = New System.Drawing.Size(68, 25)
        Me.btnCls.TabIndex = 6
        Me.btnCls.Text = "Закрыть"
        Me.btnCls.UseVisualStyleBackColor = True
        '
        'frmGrtHblTerm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(441, 340)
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
        Me.Name = "frmGrtHblTerm"
        Me.Text = "Гранат-амфиболовый геотермометр"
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
    Friend WithEvents txtAnlNoGrt As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtCaGrt As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtMgGrt As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtMnGrt As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtFeGrt As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtFeiGrt As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtRecPosGrt As System.Windows.Forms.TextBox
    Friend WithEvents btnPrevGrt As System.Windows.Forms.Button
    Friend WithEvents btnNextGrt As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents txtRecPosHbl As System.Windows.Forms.TextBox
    Friend WithEvents btnPrevHbl As System.Windows.Forms.Button
    Friend WithEvents btnNextHbl As System.Windows.Forms.Button
    Friend WithEvents txtMgHbl As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtFeHbl As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtFeiHbl As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtAnlNoHbl As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents txtP As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents txtT1 As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents lblMist As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents txtT6 As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents txtT5 As System.Windows.Forms.TextBox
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
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents txtTmid As System.Windows.Forms.TextBox
    Friend WithEvents btnCalc As System.Windows.Forms.Button
    Friend WithEvents btnCls As System.Windows.Forms.Button
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents txtSampNoGrt As System.Windows.Forms.TextBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents txtSampNoHbl As System.Windows.Forms.TextBox
    Friend WithEvents btnInfo1 As System.Windows.Forms.Button
    Friend WithEvents btnInfo3 As System.Windows.Forms.Button
    Friend WithEvents btnInfo2 As System.Windows.Forms.Button
    Friend WithEvents btnInfo6 As System.Windows.Forms.Button
    Friend WithEvents btnInfo5 As System.Windows.Forms.Button
    Friend WithEvents btnInfo4 As System.Windows.Forms.Button
End Class
