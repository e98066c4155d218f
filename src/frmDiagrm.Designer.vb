<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDiagrm
    Inherits System.Windows.Forms.Form

    'Форма переопределяет dispose для очистки списка компонентов.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDiagrm))
        Me.pictDgrm = New System.Windows.Forms.PictureBox
        Me.lblNdiag = New System.Windows.Forms.Label
        Me.lblTopleft = New System.Windows.Forms.Label
        Me.lblTop = New System.Windows.Forms.Label
        Me.lblLeft = New System.Windows.Forms.Label
        Me.lblRight = New System.Windows.Forms.Label
        Me.lblDgrInfo = New System.Windows.Forms.Label
        Me.btnClose = New System.Windows.Forms.Button
        Me.btnSaveImage = New System.Windows.Forms.Button
        Me.SaveFileDlg = New System.Windows.Forms.SaveFileDialog
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.cmbMark = New System.Windows.Forms.ComboBox
        Me.pbMark = New System.Windows.Forms.PictureBox
        Me.imlMark = New System.Windows.Forms.ImageList(Me.components)
        CType(Me.pictDgrm, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        CType(Me.pbMark, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pictDgrm
        '
        Me.pictDgrm.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.pictDgrm, "pictDgrm")
        Me.pictDgrm.Name = "pictDgrm"
        Me.pictDgrm.TabStop = False
        '
        'lblNdiag
        '
        resources.ApplyResources(Me.lblNdiag, "lblNdiag")
        Me.lblNdiag.Name = "lblNdiag"
        Me.lblNdiag.UseCompatibleTextRendering = True
        '
        'lblTopleft
        '
        resources.ApplyResources(Me.lblTopleft, "lblTopleft")
        Me.lblTopleft.Name = "lblTopleft"
        '
        'lblTop
        '
        resources.ApplyResources(Me.lblTop, "lblTop")
        Me.lblTop.Name = "lblTop"
        '
        'lblLeft
        '
        resources.ApplyResources(Me.lblLeft, "lblLeft")
        Me.lblLeft.Name = "lblLeft"
        '
        'lblRight
        '
        resources.ApplyResources(Me.lblRight, "lblRight")
        Me.lblRight.Name = "lblRight"
        '
        'lblDgrInfo
        '
        Me.lblDgrInfo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.lblDgrInfo, "lblDgrInfo")
        Me.lblDgrInfo.Name = "lblDgrInfo"
        '
        'btnClose
        '
        resources.ApplyResources(Me.btnClose, "btnClose")
        Me.btnClose.Name = "btnClose"
        '
        'btnSaveImage
        '
        resources.ApplyResources(Me.btnSaveImage, "btnSaveImage")
        Me.btnSaveImage.Name = "btnSaveImage"
        '
        'SaveFileDlg
        '
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.cmbMark)
        Me.GroupBox3.Controls.Add(Me.pbMark)
        resources.ApplyResources(Me.GroupBox3, "GroupBox3")
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.TabStop = False
        '
        'cmbMark
        '
        resources.ApplyResources(Me.cmbMark, "cmbMark")
        Me.cmbMark.FormattingEnabled = True
        Me.cmbMark.Items.AddRange(New Object() {resources.GetString("cmbMark.Items"), resources.GetString("cmbMark.Items1"), resources.GetString("cmbMark.Items2"), resources.GetString("cmbMark.Items3"), resources.GetString("cmbMark.Items4"), resources.GetString("cmbMark.Items5"), resources.GetString("cmbMark.Items6"), resources.GetString("cmbMark.Items7"), resources.GetString("cmbMark.Items8"), resources.GetString("cmbMark.Items9"), resources.GetString("cmbMark.Items10"), resources.GetString("cmbMark.Items11"), resources.GetString("cmbMark.Items12"), resources.GetString("cmbMark.Items13"), resources.GetString("cmbMark.Items14"), resources.GetString("cmbMark.Items15")})
        Me.cmbMark.Name = "cmbMark"
        '
        'pbMark
        '
        Me.pbMark.BackColor = System.Drawing.Color.White
        Me.pbMark.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.pbMark, "pbMark")
        Me.pbMark.Name = "pbMark"
        Me.pbMark.TabStop = False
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
        'frmDiagrm
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.btnSaveImage)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.lblDgrInfo)
        Me.Controls.Add(Me.lblRight)
        Me.Controls.Add(Me.lblLeft)
        Me.Controls.Add(Me.lblTop)
        Me.Controls.Add(Me.lblTopleft)
        Me.Controls.Add(Me.lblNdiag)
        Me.Controls.Add(Me.pictDgrm)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmDiagrm"
        CType(Me.pictDgrm, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        CType(Me.pbMark, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents pictDgrm As System.Windows.Forms.PictureBox
    Friend WithEvents lblNdiag As System.Windows.Forms.Label
    Friend WithEvents lblTopleft As System.Windows.Forms.Label
    Friend WithEvents lblTop As System.Windows.Forms.Label
    Friend WithEvents lblLeft As System.Windows.Forms.Label
    Friend WithEvents lblRight As System.Windows.Forms.Label
    Friend WithEvents lblDgrInfo As System.Windows.Forms.Label
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents btnSaveImage As System.Windows.Forms.Button
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents cmbMark As System.Windows.Forms.ComboBox
    Friend WithEvents pbMark As System.Windows.Forms.PictureBox
    Friend WithEvents imlMark As System.Windows.Forms.ImageList
    Friend WithEvents SaveFileDlg As System.Windows.Forms.SaveFileDialog
End Class
