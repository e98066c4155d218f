<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmKlassDgrm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmKlassDgrm))
        Me.pictDgrm = New System.Windows.Forms.PictureBox()
        Me.lblNdiag = New System.Windows.Forms.Label()
        Me.lblDgrInfo = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.cmbMark = New System.Windows.Forms.ComboBox()
        Me.pbMark = New System.Windows.Forms.PictureBox()
        Me.btnSaveImage = New System.Windows.Forms.Button()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.imlMark = New System.Windows.Forms.ImageList(Me.components)
        Me.SaveFileDlg = New System.Windows.Forms.SaveFileDialog()
        CType(Me.pictDgrm, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        CType(Me.pbMark, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pictDgrm
        '
        Me.pictDgrm.BackColor = System.Drawing.Color.White
        Me.pictDgrm.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pictDgrm.Location = New System.Drawing.Point(12, 45)
        Me.pictDgrm.Name = "pictDgrm"
        Me.pictDgrm.Size = New System.Drawing.Size(315, 315)
        Me.pictDgrm.TabIndex = 54
        Me.pictDgrm.TabStop = False
        '
        'lblNdiag
        '
        Me.lblNdiag.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblNdiag.Location = New System.Drawing.Point(12, 9)
        Me.lblNdiag.Name = "lblNdiag"
        Me.lblNdiag.Size = New System.Drawing.Size(315, 32)
        Me.lblNdiag.TabIndex = 55
        Me.lblNdiag.Text = "Диаграмма не выбрана"
        Me.lblNdiag.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblNdiag.UseCompatibleTextRendering = True
        '
        'lblDgrInfo
        '
        Me.lblDgrInfo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDgrInfo.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblDgrInfo.Location = New System.Drawing.Point(12, 363)
        Me.lblDgrInfo.Name = "lblDgrInfo"
        Me.lblDgrInfo.Size = New System.Drawing.Size(315, 72)
        Me.lblDgrInfo.TabIndex = 56
        Me.lblDgrInfo.Text = "Информация о диаграмме"
        Me.lblDgrInfo.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.cmbMark)
        Me.GroupBox3.Controls.Add(Me.pbMark)
        Me.GroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.GroupBox3.Location = New System.Drawing.Point(333, 45)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(120, 49)
        Me.GroupBox3.TabIndex = 60
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Маркеры"
        '
        'cmbMark
        '
        Me.cmbMark.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.cmbMark.FormattingEnabled = True
        Me.cmbMark.Items.AddRange(New Object() {"1 - Romb Red", "2 - Romb RedEmpty", "3 - Romb Yellow", "4 - Romb YellowEmpty", "5 - Romb Green", "6 - Romb GreenEmpty", "7 - Romb Blue", "8 - Romb BlueEmpty", "9 - Round Red", "10 - Round RedEmpty", "11 - Round Yellow", "12 - Round YellowEmpty", "13 - Round Green", "14 - Round GreenEmpty", "15 - Round Blue", "16 - Round BlueEmpty"})
        Me.cmbMark.Location = New System.Drawing.Point(7, 19)
        Me.cmbMark.Name = "cmbMark"
        Me.cmbMark.Size = New System.Drawing.Size(76, 21)
        Me.cmbMark.TabIndex = 48
        Me.cmbMark.Text = "Маркер"
        '
        'pbMark
        '
        Me.pbMark.BackColor = System.Drawing.Color.White
        Me.pbMark.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pbMark.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.pbMark.Location = New System.Drawing.Point(89, 19)
        Me.pbMark.Name = "pbMark"
        Me.pbMark.Size = New System.Drawing.Size(22, 21)
        Me.pbMark.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.pbMark.TabIndex = 47
        Me.pbMark.TabStop = False
        '
        'btnSaveImage
        '
        Me.btnSaveImage.Image = CType(resources.GetObject("btnSaveImage.Image"), System.Drawing.Image)
        Me.btnSaveImage.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSaveImage.Location = New System.Drawing.Point(333, 328)
        Me.btnSaveImage.Name = "btnSaveImage"
        Me.btnSaveImage.Size = New System.Drawing.Size(32, 32)
        Me.btnSaveImage.TabIndex = 61
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(393, 411)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(60, 24)
        Me.btnClose.TabIndex = 62
        Me.btnClose.Text = "Закрыть"
        Me.btnClose.UseVisualStyleBackColor = True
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
        'frmKlassDgrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(458, 442)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnSaveImage)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.lblDgrInfo)
        Me.Controls.Add(Me.lblNdiag)
        Me.Controls.Add(Me.pictDgrm)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmKlassDgrm"
        Me.Text = "Классификационная диаграмма"
        CType(Me.pictDgrm, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        CType(Me.pbMark, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pictDgrm As System.Windows.Forms.PictureBox
    Friend WithEvents lblNdiag As System.Windows.Forms.Label
    Friend WithEvents lblDgrInfo As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents cmbMark As System.Windows.Forms.ComboBox
    Friend WithEvents pbMark As System.Windows.Forms.PictureBox
    Friend WithEvents btnSaveImage As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents imlMark As System.Windows.Forms.ImageList
    Friend WithEvents SaveFileDlg As System.Windows.Forms.SaveFileDialog
End Class
