<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSelect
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSelect))
        Me.dsSelect = New System.Data.DataSet
        Me.dgvSelect = New System.Windows.Forms.DataGridView
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.optShowView1 = New System.Windows.Forms.RadioButton
        Me.optShowView2 = New System.Windows.Forms.RadioButton
        Me.btnRefresh = New System.Windows.Forms.Button
        Me.btnUpSelection = New System.Windows.Forms.Button
        Me.btnClose = New System.Windows.Forms.Button
        CType(Me.dsSelect, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvSelect, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'dsSelect
        '
        Me.dsSelect.DataSetName = "NewDataSet"
        '
        'dgvSelect
        '
        Me.dgvSelect.AllowUserToAddRows = False
        Me.dgvSelect.AllowUserToDeleteRows = False
        Me.dgvSelect.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvSelect.Location = New System.Drawing.Point(12, 12)
        Me.dgvSelect.Name = "dgvSelect"
        Me.dgvSelect.Size = New System.Drawing.Size(495, 164)
        Me.dgvSelect.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.SystemColors.ControlLight
        Me.GroupBox1.Controls.Add(Me.btnRefresh)
        Me.GroupBox1.Controls.Add(Me.optShowView2)
        Me.GroupBox1.Controls.Add(Me.optShowView1)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 182)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(495, 43)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Показать"
        '
        'optShowView1
        '
        Me.optShowView1.AutoSize = True
        Me.optShowView1.Checked = True
        Me.optShowView1.Location = New System.Drawing.Point(12, 20)
        Me.optShowView1.Name = "optShowView1"
        Me.optShowView1.Size = New System.Drawing.Size(91, 17)
        Me.optShowView1.TabIndex = 0
        Me.optShowView1.TabStop = True
        Me.optShowView1.Text = "Все анализы"
        Me.optShowView1.UseVisualStyleBackColor = True
        '
        'optShowView2
        '
        Me.optShowView2.AutoSize = True
        Me.optShowView2.Location = New System.Drawing.Point(205, 17)
        Me.optShowView2.Name = "optShowView2"
        Me.optShowView2.Size = New System.Drawing.Size(123, 17)
        Me.optShowView2.TabIndex = 1
        Me.optShowView2.Text = "Только выбранные"
        Me.optShowView2.UseVisualStyleBackColor = True
        '
        'btnRefresh
        '
        Me.btnRefresh.Image = CType(resources.GetObject("btnRefresh.Image"), System.Drawing.Image)
        Me.btnRefresh.Location = New System.Drawing.Point(451, 15)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(25, 22)
        Me.btnRefresh.TabIndex = 2
        Me.btnRefresh.UseVisualStyleBackColor = True
        '
        'btnUpSelection
        '
        Me.btnUpSelection.Location = New System.Drawing.Point(221, 253)
        Me.btnUpSelection.Name = "btnUpSelection"
        Me.btnUpSelection.Size = New System.Drawing.Size(74, 40)
        Me.btnUpSelection.TabIndex = 2
        Me.btnUpSelection.Text = "Сохранить изменения"
        Me.btnUpSelection.UseVisualStyleBackColor = True
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(428, 274)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(60, 19)
        Me.btnClose.TabIndex = 3
        Me.btnClose.Text = "Закрыть"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'frmSelect
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(521, 305)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnUpSelection)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.dgvSelect)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmSelect"
        Me.Text = "Выборка"
        CType(Me.dsSelect, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvSelect, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents dsSelect As System.Data.DataSet
    Friend WithEvents dgvSelect As System.Windows.Forms.DataGridView
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents optShowView2 As System.Windows.Forms.RadioButton
    Friend WithEvents optShowView1 As System.Windows.Forms.RadioButton
    Friend WithEvents btnRefresh As System.Windows.Forms.Button
    Friend WithEvents btnUpSelection As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
End Class
