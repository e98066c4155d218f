<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDgrmEdit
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDgrmEdit))
        Me.cbxSelect = New System.Windows.Forms.CheckBox
        Me.btnSaveImage = New System.Windows.Forms.Button
        Me.btnReDraw = New System.Windows.Forms.Button
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.cmbMark = New System.Windows.Forms.ComboBox
        Me.pbMark = New System.Windows.Forms.PictureBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.btnDivZ = New System.Windows.Forms.Button
        Me.btnMultZ = New System.Windows.Forms.Button
        Me.btnMinusZ = New System.Windows.Forms.Button
        Me.btnDivY = New System.Windows.Forms.Button
        Me.btnMultY = New System.Windows.Forms.Button
        Me.btnMinusY = New System.Windows.Forms.Button
        Me.btnDivX = New System.Windows.Forms.Button
        Me.btnMultX = New System.Windows.Forms.Button
        Me.btnMinusX = New System.Windows.Forms.Button
        Me.btnClearZ = New System.Windows.Forms.Button
        Me.btnClearY = New System.Windows.Forms.Button
        Me.btnClearX = New System.Windows.Forms.Button
        Me.lstMin = New System.Windows.Forms.ListBox
        Me.btnPlusZ = New System.Windows.Forms.Button
        Me.txtX = New System.Windows.Forms.TextBox
        Me.btnPlusY = New System.Windows.Forms.Button
        Me.btnZ = New System.Windows.Forms.Button
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.btnPlusX = New System.Windows.Forms.Button
        Me.txtZ = New System.Windows.Forms.TextBox
        Me.txtY = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.btnX = New System.Windows.Forms.Button
        Me.btnY = New System.Windows.Forms.Button
        Me.btnClose = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.optDig = New System.Windows.Forms.RadioButton
        Me.optTrig = New System.Windows.Forms.RadioButton
        Me.btnDraw = New System.Windows.Forms.Button
        Me.pbDgrm = New System.Windows.Forms.PictureBox
        Me.imlMark = New System.Windows.Forms.ImageList(Me.components)
        Me.sfdSaveDgrm = New System.Windows.Forms.SaveFileDialog
        Me.cbxShowName = New System.Windows.Forms.CheckBox
        Me.GroupBox3.SuspendLayout()
        CType(Me.pbMark, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.pbDgrm, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cbxSelect
        '
        Me.cbxSelect.AutoSize = True
        Me.cbxSelect.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.cbxSelect.Location = New System.Drawing.Point(333, 80)
        Me.cbxSelect.Name = "cbxSelect"
        Me.cbxSelect.Size = New System.Drawing.Size(200, 16)
        Me.cbxSelect.TabIndex = 61
        Me.cbxSelect.Text = "Отображать только выбранные анализы"
        Me.cbxSelect.UseVisualStyleBackColor = True
        '
        'btnSaveImage
        '
        Me.btnSaveImage.Image = CType(resources.GetObject("btnSaveImage.Image"), System.Drawing.Image)
        Me.btnSaveImage.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSaveImage.Location = New System.Drawing.Point(295, 333)
        Me.btnSaveImage.Name = "btnSaveImage"
        Me.btnSaveImage.Size = New System.Drawing.Size(32, 32)
        Me.btnSaveImage.TabIndex = 60
        '
        'btnReDraw
        '
        Me.btnReDraw.Image = CType(resources.GetObject("btnReDraw.Image"), System.Drawing.Image)
        Me.btnReDraw.Location = New System.Drawing.Point(51, 333)
        Me.btnReDraw.Name = "btnReDraw"
        Me.btnReDraw.Size = New System.Drawing.Size(31, 32)
        Me.btnReDraw.TabIndex = 59
        Me.btnReDraw.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.cmbMark)
        Me.GroupBox3.Controls.Add(Me.pbMark)
        Me.GroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(333, 277)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(200, 49)
        Me.GroupBox3.TabIndex = 58
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Маркеры"
        '
        'cmbMark
        '
        Me.cmbMark.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.cmbMark.FormattingEnabled = True
        Me.cmbMark.Items.AddRange(New Object() {"1 - Romb Red", "2 - Romb RedEmpty", "3 - Romb Yellow", "4 - Romb YellowEmpty", "5 - Romb Green", "6 - Romb GreenEmpty", "7 - Romb Blue", "8 - Romb BlueEmpty", "9 - Round Red", "10 - Round RedEmpty", "11 - Round Yellow", "12 - Round YellowEmpty", "13 - Round Green", "14 - Round GreenEmpty", "15 - Round Blue", "16 - Round BlueEmpty"})
        Me.cmbMark.Location = New System.Drawing.Point(7, 19)
        Me.cmbMark.Name = "cmbMark"
        Me.cmbMark.Size = New System.Drawing.Size(160, 21)
        Me.cmbMark.TabIndex = 48
        Me.cmbMark.Text = "Маркер"
        '
        'pbMark
        '
        Me.pbMark.BackColor = System.Drawing.Color.White
        Me.pbMark.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pbMark.Location = New System.Drawing.Point(173, 19)
        Me.pbMark.Name = "pbMark"
        Me.pbMark.Size = New System.Drawing.Size(22, 21)
        Me.pbMark.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.pbMark.TabIndex = 47
        Me.pbMark.TabStop = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.btnDivZ)
        Me.GroupBox2.Controls.Add(Me.btnMultZ)
        Me.GroupBox2.Controls.Add(Me.btnMinusZ)
        Me.GroupBox2.Controls.Add(Me.btnDivY)
        Me.GroupBox2.Controls.Add(Me.btnMultY)
        Me.GroupBox2.Controls.Add(Me.btnMinusY)
        Me.GroupBox2.Controls.Add(Me.btnDivX)
        Me.GroupBox2.Controls.Add(Me.btnMultX)
        Me.GroupBox2.Controls.Add(Me.btnMinusX)
        Me.GroupBox2.Controls.Add(Me.btnClearZ)
        Me.GroupBox2.Controls.Add(Me.btnClearY)
        Me.GroupBox2.Controls.Add(Me.btnClearX)
        Me.GroupBox2.Controls.Add(Me.lstMin)
        Me.GroupBox2.Controls.Add(Me.btnPlusZ)
        Me.GroupBox2.Controls.Add(Me.txtX)
        Me.GroupBox2.Controls.Add(Me.btnPlusY)
        Me.GroupBox2.Controls.Add(Me.btnZ)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.btnPlusX)
        Me.GroupBox2.Controls.Add(Me.txtZ)
        Me.GroupBox2.Controls.Add(Me.txtY)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.btnX)
        Me.GroupBox2.Controls.Add(Me.btnY)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(333, 119)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(200, 157)
        Me.GroupBox2.TabIndex = 57
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Оси координат"
        '
        'btnDivZ
        '
        Me.btnDivZ.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnDivZ.Location = New System.Drawing.Point(93, 130)
        Me.btnDivZ.Name = "btnDivZ"
        Me.btnDivZ.Size = New System.Drawing.Size(15, 18)
        Me.btnDivZ.TabIndex = 59
        Me.btnDivZ.Text = "/"
        Me.btnDivZ.UseVisualStyleBackColor = True
        '
        'btnMultZ
        '
        Me.btnMultZ.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnMultZ.Location = New System.Drawing.Point(77, 130)
        Me.btnMultZ.Name = "btnMultZ"
        Me.btnMultZ.Size = New System.Drawing.Size(15, 18)
        Me.btnMultZ.TabIndex = 58
        Me.btnMultZ.Text = "*"
        Me.btnMultZ.UseVisualStyleBackColor = True
        '
        'btnMinusZ
        '
        Me.btnMinusZ.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnMinusZ.Location = New System.Drawing.Point(60, 130)
        Me.btnMinusZ.Name = "btnMinusZ"
        Me.btnMinusZ.Size = New System.Drawing.Size(15, 18)
        Me.btnMinusZ.TabIndex = 57
        Me.btnMinusZ.Text = "-"
        Me.btnMinusZ.UseVisualStyleBackColor = True
        '
        'btnDivY
        '
        Me.btnDivY.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnDivY.Location = New System.Drawing.Point(93, 85)
        Me.btnDivY.Name = "btnDivY"
        Me.btnDivY.Size = New System.Drawing.Size(15, 18)
        Me.btnDivY.TabIndex = 56
        Me.btnDivY.Text = "/"
        Me.btnDivY.UseVisualStyleBackColor = True
        '
        'btnMultY
        '
        Me.btnMultY.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnMultY.Location = New System.Drawing.Point(77, 85)
        Me.btnMultY.Name = "btnMultY"
        Me.btnMultY.Size = New System.Drawing.Size(15, 18)
        Me.btnMultY.TabIndex = 55
        Me.btnMultY.Text = "*"
        Me.btnMultY.UseVisualStyleBackColor = True
        '
        'btnMinusY
        '
        Me.btnMinusY.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnMinusY.Location = New System.Drawing.Point(60, 85)
        Me.btnMinusY.Name = "btnMinusY"
        Me.btnMinusY.Size = New System.Drawing.Size(15, 18)
        Me.btnMinusY.TabIndex = 54
        Me.btnMinusY.Text = "-"
        Me.btnMinusY.UseVisualStyleBackColor = True
        '
        'btnDivX
        '
        Me.btnDivX.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnDivX.Location = New System.Drawing.Point(93, 40)
        Me.btnDivX.Name = "btnDivX"
        Me.btnDivX.Size = New System.Drawing.Size(15, 18)
        Me.btnDivX.TabIndex = 53
        Me.btnDivX.Text = "/"
        Me.btnDivX.UseVisualStyleBackColor = True
        '
        'btnMultX
        '
        Me.btnMultX.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnMultX.Location = New System.Drawing.Point(77, 40)
        Me.btnMultX.Name = "btnMultX"
        Me.btnMultX.Size = New System.Drawing.Size(15, 18)
        Me.btnMultX.TabIndex = 52
        Me.btnMultX.Text = "*"
        Me.btnMultX.UseVisualStyleBackColor = True
        '
        'btnMinusX
        '
        Me.btnMinusX.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnMinusX.Location = New System.Drawing.Point(60, 40)
        Me.btnMinusX.Name = "btnMinusX"
        Me.btnMinusX.Size = New System.Drawing.Size(15, 18)
        Me.btnMinusX.TabIndex = 51
        Me.btnMinusX.Text = "-"
        Me.btnMinusX.UseVisualStyleBackColor = True
        '
        'btnClearZ
        '
        Me.btnClearZ.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnClearZ.ForeColor = System.Drawing.Color.DarkRed
        Me.btnClearZ.Location = New System.Drawing.Point(109, 130)
        Me.btnClearZ.Name = "btnClearZ"
        Me.btnClearZ.Size = New System.Drawing.Size(15, 18)
        Me.btnClearZ.TabIndex = 47
        Me.btnClearZ.Text = "c"
        Me.btnClearZ.UseVisualStyleBackColor = True
        '
        'btnClearY
        '
        Me.btnClearY.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnClearY.ForeColor = System.Drawing.Color.DarkRed
        Me.btnClearY.Location = New System.Drawing.Point(109, 85)
        Me.btnClearY.Name = "btnClearY"
        Me.btnClearY.Size = New System.Drawing.Size(15, 18)
        Me.btnClearY.TabIndex = 46
        Me.btnClearY.Text = "c"
        Me.btnClearY.UseVisualStyleBackColor = True
        '
        'btnClearX
        '
        Me.btnClearX.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnClearX.ForeColor = System.Drawing.Color.DarkRed
        Me.btnClearX.Location = New System.Drawing.Point(109, 40)
        Me.btnClearX.Name = "btnClearX"
        Me.btnClearX.Size = New System.Drawing.Size(15, 18)
        Me.btnClearX.TabIndex = 45
        Me.btnClearX.Text = "c"
        Me.btnClearX.UseVisualStyleBackColor = True
        '
        'lstMin
        '
        Me.lstMin.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lstMin.FormattingEnabled = True
        Me.lstMin.Location = New System.Drawing.Point(129, 17)
        Me.lstMin.Name = "lstMin"
        Me.lstMin.Size = New System.Drawing.Size(66, 134)
        Me.lstMin.TabIndex = 13
        '
        'btnPlusZ
        '
        Me.btnPlusZ.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnPlusZ.Location = New System.Drawing.Point(43, 130)
        Me.btnPlusZ.Name = "btnPlusZ"
        Me.btnPlusZ.Size = New System.Drawing.Size(15, 18)
        Me.btnPlusZ.TabIndex = 44
        Me.btnPlusZ.Text = "+"
        Me.btnPlusZ.UseVisualStyleBackColor = True
        '
        'txtX
        '
        Me.txtX.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtX.Location = New System.Drawing.Point(27, 19)
        Me.txtX.Name = "txtX"
        Me.txtX.Size = New System.Drawing.Size(96, 20)
        Me.txtX.TabIndex = 14
        '
        'btnPlusY
        '
        Me.btnPlusY.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnPlusY.Location = New System.Drawing.Point(43, 85)
        Me.btnPlusY.Name = "btnPlusY"
        Me.btnPlusY.Size = New System.Drawing.Size(15, 18)
        Me.btnPlusY.TabIndex = 43
        Me.btnPlusY.Text = "+"
        Me.btnPlusY.UseVisualStyleBackColor = True
        '
        'btnZ
        '
        Me.btnZ.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnZ.ForeColor = System.Drawing.Color.Blue
        Me.btnZ.Location = New System.Drawing.Point(27, 130)
        Me.btnZ.Name = "btnZ"
        Me.btnZ.Size = New System.Drawing.Size(15, 18)
        Me.btnZ.TabIndex = 22
        Me.btnZ.Text = "v"
        Me.btnZ.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label5.Location = New System.Drawing.Point(7, 22)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(15, 13)
        Me.Label5.TabIndex = 15
        Me.Label5.Text = "X"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label7.Location = New System.Drawing.Point(7, 112)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(15, 13)
        Me.Label7.TabIndex = 19
        Me.Label7.Text = "Z"
        '
        'btnPlusX
        '
        Me.btnPlusX.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnPlusX.Location = New System.Drawing.Point(43, 40)
        Me.btnPlusX.Name = "btnPlusX"
        Me.btnPlusX.Size = New System.Drawing.Size(15, 18)
        Me.btnPlusX.TabIndex = 42
        Me.btnPlusX.Text = "+"
        Me.btnPlusX.UseVisualStyleBackColor = True
        '
        'txtZ
        '
        Me.txtZ.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtZ.Location = New System.Drawing.Point(27, 109)
        Me.txtZ.Name = "txtZ"
        Me.txtZ.Size = New System.Drawing.Size(96, 20)
        Me.txtZ.TabIndex = 18
        '
        'txtY
        '
        Me.txtY.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.txtY.Location = New System.Drawing.Point(27, 64)
        Me.txtY.Name = "txtY"
        Me.txtY.Size = New System.Drawing.Size(96, 20)
        Me.txtY.TabIndex = 16
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label6.Location = New System.Drawing.Point(7, 67)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(15, 13)
        Me.Label6.TabIndex = 17
        Me.Label6.Text = "Y"
        '
        'btnX
        '
        Me.btnX.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnX.ForeColor = System.Drawing.Color.Blue
        Me.btnX.Location = New System.Drawing.Point(26, 40)
        Me.btnX.Name = "btnX"
        Me.btnX.Size = New System.Drawing.Size(15, 18)
        Me.btnX.TabIndex = 20
        Me.btnX.Text = "v"
        Me.btnX.UseVisualStyleBackColor = True
        '
        'btnY
        '
        Me.btnY.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.btnY.ForeColor = System.Drawing.Color.Blue
        Me.btnY.Location = New System.Drawing.Point(27, 85)
        Me.btnY.Name = "btnY"
        Me.btnY.Size = New System.Drawing.Size(14, 18)
        Me.btnY.TabIndex = 21
        Me.btnY.Text = "v"
        Me.btnY.UseVisualStyleBackColor = True
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(473, 341)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(60, 24)
        Me.btnClose.TabIndex = 56
        Me.btnClose.Text = "Закрыть"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.optDig)
        Me.GroupBox1.Controls.Add(Me.optTrig)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(333, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(200, 64)
        Me.GroupBox1.TabIndex = 55
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Тип диаграммы"
        '
        'optDig
        '
        Me.optDig.AutoSize = True
        Me.optDig.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.optDig.Location = New System.Drawing.Point(7, 40)
        Me.optDig.Name = "optDig"
        Me.optDig.Size = New System.Drawing.Size(143, 17)
        Me.optDig.TabIndex = 1
        Me.optDig.Text = "Двумерная диаграмма"
        Me.optDig.UseVisualStyleBackColor = True
        '
        'optTrig
        '
        Me.optTrig.AutoSize = True
        Me.optTrig.Checked = True
        Me.optTrig.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.optTrig.Location = New System.Drawing.Point(7, 17)
        Me.optTrig.Name = "optTrig"
        Me.optTrig.Size = New System.Drawing.Size(150, 17)
        Me.optTrig.TabIndex = 0
        Me.optTrig.TabStop = True
        Me.optTrig.Text = "Треугольная диаграмма"
        Me.optTrig.UseVisualStyleBackColor = True
        '
        'btnDraw
        '
        Me.btnDraw.Image = CType(resources.GetObject("btnDraw.Image"), System.Drawing.Image)
        Me.btnDraw.Location = New System.Drawing.Point(12, 333)
        Me.btnDraw.Name = "btnDraw"
        Me.btnDraw.Size = New System.Drawing.Size(33, 32)
        Me.btnDraw.TabIndex = 54
        Me.btnDraw.UseVisualStyleBackColor = True
        '
        'pbDgrm
        '
        Me.pbDgrm.BackColor = System.Drawing.Color.White
        Me.pbDgrm.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbDgrm.Location = New System.Drawing.Point(12, 12)
        Me.pbDgrm.Name = "pbDgrm"
        Me.pbDgrm.Size = New System.Drawing.Size(315, 315)
        Me.pbDgrm.TabIndex = 53
        Me.pbDgrm.TabStop = False
        '
        'imlMark
        '
        Me.imlMark.ImageStream = CType(resources.GetObject("imlMark.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imlMark.TransparentColor = System.Drawing.Color.Transparent
        Me.imlMark.Images.SetKeyName(0, "Mark1.png")
        Me.imlMark.Images.SetKeyName(1, "Mark1-1.png")
        Me.imlMark.Images.SetKeyName(2, "Mark2.png")
        Me.imlMark.Images.SetKeyName(3, "Mark2-1.png")
        Me.imlMark.Images.SetKeyName(4, "Mark3.png")
        Me.imlMark.Images.SetKeyName(5, "Mark3-1.png")
        Me.imlMark.Images.SetKeyName(6, "Mark4.png")
        Me.imlMark.Images.SetKeyName(7, "Mark4-1.png")
        Me.imlMark.Images.SetKeyName(8, "Mark5.png")
        Me.imlMark.Images.SetKeyName(9, "Mark5-1.png")
        Me.imlMark.Images.SetKeyName(10, "Mark6.png")
        Me.imlMark.Images.SetKeyName(11, "Mark6-1.png")
        Me.imlMark.Images.SetKeyName(12, "Mark7.png")
        Me.imlMark.Images.SetKeyName(13, "Mark7-1.png")
        Me.imlMark.Images.SetKeyName(14, "Mark8.png")
        Me.imlMark.Images.SetKeyName(15, "Mark8-1.png")
        '
        'cbxShowName
        '
        Me.cbxShowName.AutoSize = True
        Me.cbxShowName.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.cbxShowName.Location = New System.Drawing.Point(333, 100)
        Me.cbxShowName.Name = "cbxShowName"
        Me.cbxShowName.Size = New System.Drawing.Size(153, 16)
        Me.cbxShowName.TabIndex = 62
        Me.cbxShowName.Text = "Показывать номера анализов"
        Me.cbxShowName.UseVisualStyleBackColor = True
        '
        'frmDgrmEdit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(540, 375)
        Me.Controls.Add(Me.cbxShowName)
        Me.Controls.Add(Me.cbxSelect)
        Me.Controls.Add(Me.btnSaveImage)
        Me.Controls.Add(Me.btnReDraw)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btnDraw)
        Me.Controls.Add(Me.pbDgrm)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmDgrmEdit"
        Me.Text = "Произвольные диаграммы"
        Me.GroupBox3.ResumeLayout(False)
        CType(Me.pbMark, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.pbDgrm, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cbxSelect As System.Windows.Forms.CheckBox
    Friend WithEvents btnSaveImage As System.Windows.Forms.Button
    Friend WithEvents btnReDraw As System.Windows.Forms.Button
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents cmbMark As System.Windows.Forms.ComboBox
    Friend WithEvents pbMark As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents btnClearZ As System.Windows.Forms.Button
    Friend WithEvents btnClearY As System.Windows.Forms.Button
    Friend WithEvents btnClearX As System.Windows.Forms.Button
    Friend WithEvents lstMin As System.Windows.Forms.ListBox
    Friend WithEvents btnPlusZ As System.Windows.Forms.Button
    Friend WithEvents txtX As System.Windows.Forms.TextBox
    Friend WithEvents btnPlusY As System.Windows.Forms.Button
    Friend WithEvents btnZ As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents btnPlusX As System.Windows.Forms.Button
    Friend WithEvents txtZ As System.Windows.Forms.TextBox
    Friend WithEvents txtY As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents btnX As System.Windows.Forms.Button
    Friend WithEvents btnY As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents optDig As System.Windows.Forms.RadioButton
    Friend WithEvents optTrig As System.Windows.Forms.RadioButton
    Friend WithEvents btnDraw As System.Windows.Forms.Button
    Friend WithEvents pbDgrm As System.Windows.Forms.PictureBox
    Friend WithEvents imlMark As System.Windows.Forms.ImageList
    Friend WithEvents sfdSaveDgrm As System.Windows.Forms.SaveFileDialog
    Friend WithEvents btnDivZ As System.Windows.Forms.Button
    Friend WithEvents btnMultZ As System.Windows.Forms.Button
    Friend WithEvents btnMinusZ As System.Windows.Forms.Button
    Friend WithEvents btnDivY As System.Windows.Forms.Button
    Friend WithEvents btnMultY As System.Windows.Forms.Button
    Friend WithEvents btnMinusY As System.Windows.Forms.Button
    Friend WithEvents btnDivX As System.Windows.Forms.Button
    Friend WithEvents btnMultX As System.Windows.Forms.Button
    Friend WithEvents btnMinusX As System.Windows.Forms.Button
    Friend WithEvents cbxShowName As System.Windows.Forms.CheckBox
End Class
