Partial Class frmPyr
    Inherits System.Windows.Forms.Form

    Friend WithEvents lblTd As System.Windows.Forms.Label
    Friend WithEvents txtTd As System.Windows.Forms.TextBox
    Friend WithEvents lblQ As System.Windows.Forms.Label
    Friend WithEvents txtQ As System.Windows.Forms.TextBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnKlassif As System.Windows.Forms.Button
    Friend WithEvents btnOk As System.Windows.Forms.Button
    Friend WithEvents btnCalc As System.Windows.Forms.Button
    Friend WithEvents txtSum As System.Windows.Forms.TextBox
    Friend WithEvents lblSum As System.Windows.Forms.Label
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents txtSort As System.Windows.Forms.TextBox
    Friend WithEvents lblSort As System.Windows.Forms.Label
    Friend WithEvents txtGroup As System.Windows.Forms.TextBox
    Friend WithEvents lblGroup As System.Windows.Forms.Label
    Friend WithEvents btnDraw As System.Windows.Forms.Button
    Friend WithEvents btnDgrm As System.Windows.Forms.Button
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents lblAnlNo As System.Windows.Forms.Label
    Friend WithEvents txtAnlNo As System.Windows.Forms.TextBox
    Friend WithEvents lblDescr2 As System.Windows.Forms.Label
    Friend WithEvents txtDescr2 As System.Windows.Forms.TextBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents lblDescr1 As System.Windows.Forms.Label
    Friend WithEvents txtDescr1 As System.Windows.Forms.TextBox
    Friend WithEvents lblSampNo As System.Windows.Forms.Label
    Friend WithEvents txtSampNo As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents btnSetPrint As System.Windows.Forms.Button
    Friend WithEvents btnPrevPrint As System.Windows.Forms.Button
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents cbxSelect As System.Windows.Forms.CheckBox
    Friend WithEvents btnDel As System.Windows.Forms.Button
End Class
