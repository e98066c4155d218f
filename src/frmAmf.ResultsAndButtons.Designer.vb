Partial Class frmAmf
    Inherits System.Windows.Forms.Form

    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents optSing1 As System.Windows.Forms.RadioButton
    Friend WithEvents optSing2 As System.Windows.Forms.RadioButton
    Friend WithEvents txtSum As System.Windows.Forms.TextBox
    Friend WithEvents lblSum As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnOk As System.Windows.Forms.Button
    Friend WithEvents btnCalc As System.Windows.Forms.Button
    Friend WithEvents btnKlassif As System.Windows.Forms.Button
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents txtRecPos As System.Windows.Forms.TextBox
    Friend WithEvents btnPrev As System.Windows.Forms.Button
    Friend WithEvents btnNext As System.Windows.Forms.Button
    Friend WithEvents btnAdNew As System.Windows.Forms.Button
    Friend WithEvents btnDel As System.Windows.Forms.Button
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents lblGroup As System.Windows.Forms.Label
    Friend WithEvents txtGroup As System.Windows.Forms.TextBox
    Friend WithEvents lblSort As System.Windows.Forms.Label
    Friend WithEvents txtSort As System.Windows.Forms.TextBox
    Friend WithEvents txtXca As System.Windows.Forms.TextBox
    Friend WithEvents txtXmn As System.Windows.Forms.TextBox
    Friend WithEvents txtXfe As System.Windows.Forms.TextBox
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents lblXca As System.Windows.Forms.Label
    Friend WithEvents lblXmn As System.Windows.Forms.Label
    Friend WithEvents lblXfe As System.Windows.Forms.Label
    Friend WithEvents lblModMg As System.Windows.Forms.Label
    Friend WithEvents txtModMg As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents lblAnlNo As System.Windows.Forms.Label
    Friend WithEvents txtAnlNo As System.Windows.Forms.TextBox
    Friend WithEvents lblDescr2 As System.Windows.Forms.Label
    Friend WithEvents txtDescr2 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents btnSetPrint As System.Windows.Forms.Button
    Friend WithEvents btnPrevPrint As System.Windows.Forms.Button
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents cbxSelect As System.Windows.Forms.CheckBox
    Friend WithEvents txtFe2 As System.Windows.Forms.TextBox
End Class
