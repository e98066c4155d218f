<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmHblBar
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmHblBar))
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.txtSampNoHbl = New System.Windows.Forms.TextBox()
        Me.txtRecPosHbl = New System.Windows.Forms.TextBox()
        Me.btnPrevHbl = New System.Windows.Forms.Button()
        Me.btnNextHbl = New System.Windows.Forms.Button()
        Me.txtAlviHbl = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtAlivHbl = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtAlHbl = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtAnlNoHbl = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.btnInfo2 = New System.Windows.Forms.Button()
        Me.btnInfo1 = New System.Windows.Forms.Button()
        Me.lblMist = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txtP2 = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtP1 = New System.Windows.Forms.TextBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.txtPmid = New System.Windows.Forms.TextBox()
        Me.btnCls = New System.Windows.Forms.Button()
        Me.btnCalc = New System.Windows.Forms.Button()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.LightSteelBlue
        Me.GroupBox2.Controls.Add(Me.Label26)
        Me.GroupBox2.Controls.Add(Me.txtSampNoHbl)
        Me.GroupBox2.Controls.Add(Me.txtRecPosHbl)
        Me.GroupBox2.Controls.Add(Me.btnPrevHbl)
        Me.GroupBox2.Controls.Add(Me.btnNextHbl)
        Me.GroupBox2.Controls.Add(Me.txtAlviHbl)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.txtAlivHbl)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.txtAlHbl)
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Controls.Add(Me.txtAnlNoHbl)
        Me.GroupBox2.Controls.Add(Me.Label12)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox2.Location = New System.Drawing.Point(1, 1)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(266, 144)
        Me.GroupBox2.TabIndex = 2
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
        'txtAlviHbl
        '
        Me.txtAlviHbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtAlviHbl.Location = New System.Drawing.Point(203, 81)
        Me.txtAlviHbl.Name = "txtAlviHbl"
        Me.txtAlviHbl.ReadOnly = True
        Me.txtAlviHbl.Size = New System.Drawing.Size(46, 20)
        Me.txtAlviHbl.TabIndex = 7
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(168, 85)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(30, 13)
        Me.Label9.TabIndex = 6
        Me.Label9.Text = "AlVI"
        '
        'txtAlivHbl
        '
        Me.txtAlivHbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtAlivHbl.Location = New System.Drawing.Point(116, 80)
        Me.txtAlivHbl.Name = "txtAlivHbl"
        Me.txtAlivHbl.ReadOnly = True
        Me.txtAlivHbl.Size = New System.Drawing.Size(46, 20)
        Me.txtAlivHbl.TabIndex = 5
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(80, 85)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(30, 13)
        Me.Label10.TabIndex = 4
        Me.Label10.Text = "AlIV"
        '
        'txtAlHbl
        '
        Me.txtAlHbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtAlHbl.Location = New System.Drawing.Point(29, 82)
        Me.txtAlHbl.Name = "txtAlHbl"
        Me.txtAlHbl.ReadOnly = True
        Me.txtAlHbl.Size = New System.Drawing.Size(46, 20)
        Me.txtAlHbl.TabIndex = 3
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(5, 85)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(18, 13)
        Me.Label11.TabIndex = 2
        Me.Label11.Text = "Al"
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
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GroupBox4.Controls.Add(Me.btnInfo2)
        Me.GroupBox4.Controls.Add(Me.btnInfo1)
        Me.GroupBox4.Controls.Add(Me.lblMist)
        Me.GroupBox4.Controls.Add(Me.Label14)
        Me.GroupBox4.Controls.Add(Me.Label15)
        Me.GroupBox4.Controls.Add(Me.txtP2)
        Me.GroupBox4.Controls.Add(Me.Label13)
        Me.GroupBox4.Controls.Add(Me.Label8)
        Me.GroupBox4.Controls.Add(Me.txtP1)
        Me.GroupBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.GroupBox4.Location = New System.Drawing.Point(273, 1)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(168, 86)
        Me.GroupBox4.TabIndex = 4
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Давление"
        '
        'btnInfo2
        '
        Me.btnInfo2.Image = CType(resources.GetObject("btnInfo2.Image"), System.Drawing.Image)
        Me.btnInfo2.Location = New System.Drawing.Point(140, 46)
        Me.btnInfo2.Name = "btnInfo2"
        Me.btnInfo2.Size = New System.Drawing.Size(18, 17)
        Me.btnInfo2.TabIndex = 22
        Me.btnInfo2.UseVisualStyleBackColor = True
        '
        'btnInfo1
        '
        Me.btnInfo1.Image = CType(resources.GetObject("btnInfo1.Image"), System.Drawing.Image)
        Me.btnInfo1.Location = New System.Drawing.Point(140, 20)
        Me.btnInfo1.Name = "btnInfo1"
        Me.btnInfo1.Size = New System.Drawing.Size(18, 17)
        Me.btnInfo1.TabIndex = 21
        Me.btnInfo1.UseVisualStyleBackColor = True
        '
        'lblMist
        '
        Me.lblMist.AutoSize = True
        Me.lblMist.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblMist.ForeColor = System.Drawing.Color.DarkRed
        Me.lblMist.Location = New System.Drawing.Point(15, 68)
        Me.lblMist.Name = "lblMist"
        Me.lblMist.Size = New System.Drawing.Size(47, 13)
        Me.lblMist.TabIndex = 18
        Me.lblMist.Text = "Ошибка"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label14.Location = New System.Drawing.Point(101, 48)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(32, 13)
        Me.Label14.TabIndex = 5
        Me.Label14.Text = "kbar"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label15.Location = New System.Drawing.Point(15, 48)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(29, 13)
        Me.Label15.TabIndex = 4
        Me.Label15.Text = "P2="
        '
        'txtP2
        '
        Me.txtP2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtP2.Location = New System.Drawing.Point(47, 45)
        Me.txtP2.Name = "txtP2"
        Me.txtP2.Size = New System.Drawing.Size(48, 20)
        Me.txtP2.TabIndex = 3
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label13.Location = New System.Drawing.Point(101, 22)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(32, 13)
        Me.Label13.TabIndex = 2
        Me.Label13.Text = "kbar"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label8.Location = New System.Drawing.Point(15, 22)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(29, 13)
        Me.Label8.TabIndex = 1
        Me.Label8.Text = "P1="
        '
        'txtP1
        '
        Me.txtP1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtP1.Location = New System.Drawing.Point(47, 19)
        Me.txtP1.Name = "txtP1"
        Me.txtP1.Size = New System.Drawing.Size(48, 20)
        Me.txtP1.TabIndex = 0
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Panel1.Controls.Add(Me.Label25)
        Me.Panel1.Controls.Add(Me.Label24)
        Me.Panel1.Controls.Add(Me.txtPmid)
        Me.Panel1.Location = New System.Drawing.Point(273, 88)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(168, 26)
        Me.Panel1.TabIndex = 5
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label25.Location = New System.Drawing.Point(3, 6)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(68, 13)
        Me.Label25.TabIndex = 19
        Me.Label25.Text = "P среднее"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label24.Location = New System.Drawing.Point(131, 6)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(32, 13)
        Me.Label24.TabIndex = 18
        Me.Label24.Text = "kbar"
        '
        'txtPmid
        '
        Me.txtPmid.Location = New System.Drawing.Point(77, 3)
        Me.txtPmid.Name = "txtPmid"
        Me.txtPmid.Size = New System.Drawing.Size(48, 20)
        Me.txtPmid.TabIndex = 16
        '
        'btnCls
        '
        Me.btnCls.Location = New System.Drawing.Point(358, 120)
        Me.btnCls.Name = "btnCls"
        Me.btnCls.Size = New System.Drawing.Size(68, 25)
        Me.btnCls.TabIndex = 8
        Me.btnCls.Text = "Закрыть"
        Me.btnCls.UseVisualStyleBackColor = True
        '
        'btnCalc
        '
        Me.btnCalc.Location = New System.Drawing.Point(273, 120)
        Me.btnCalc.Name = "btnCalc"
        Me.btnCalc.Size = New System.Drawing.Size(66, 25)
        Me.btnCalc.TabIndex = 7
        Me.btnCalc.Text = "Считать"
        Me.btnCalc.UseVisualStyleBackColor = True
        '
        'frmHblBar
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(443, 148)
        Me.Controls.Add(Me.btnCls)
        Me.Controls.Add(Me.btnCalc)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmHblBar"
        Me.Text = "Амфиболовый геобарометр"
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents txtSampNoHbl As System.Windows.Forms.TextBox
    Friend WithEvents txtRecPosHbl As System.Windows.Forms.TextBox
    Friend WithEvents btnPrevHbl As System.Windows.Forms.Button
    Friend WithEvents btnNextHbl As System.Windows.Forms.Button
    Friend WithEvents txtAlviHbl As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtAlivHbl As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtAlHbl As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtAnlNoHbl As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents lblMist As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtP2 As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtP1 As System.Windows.Forms.TextBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents txtPmid As System.Windows.Forms.TextBox
    Friend WithEvents btnCls As System.Windows.Forms.Button
    Friend WithEvents btnCalc As System.Windows.Forms.Button
    Friend WithEvents btnInfo2 As System.Windows.Forms.Button
    Friend WithEvents btnInfo1 As System.Windows.Forms.Button
End Class
