Partial Class frmGarnet
    Inherits System.Windows.Forms.Form

    Private rsGarn As ADODB.Recordset
    Private sNo As Integer
    Private index As Integer
    Private n As Integer
    Private Nmax As Integer
    Private Nmin As Integer
    Private nonNumberEntered As Boolean
    Private txtInp As System.Windows.Forms.Control
    Private SampNo As String
    Private sqlSamp As String
    Private loc As String
    Private PrintCard As System.Drawing.Printing.PrintDocument
    Private PrintSetup As System.Drawing.Printing.PageSettings
    Private tx As Single
    Private ty As Single
    Private tz As Single
    Private px As Single
    Private py As Single
    Private sic As Single
    Private tic As Single
    Private alc As Single
    Private crc As Single
    Private feic As Single
    Private fec As Single
    Private mnc As Single
    Private mgc As Single
    Private cac As Single
    Private nac As Single
    Private kc As Single
    Private totalc As Single
    Private summinc As Single
    Public si As Single
    Public ti As Single
    Public al As Single
    Public cr As Single
    Public fei As Single
    Public fe As Single
    Public mn As Single
    Public mg As Single
    Public ca As Single
    Public na As Single
    Public k As Single
    Public xmg As Single
    Public xfe As Single
    Public xmn As Single
    Public xca As Single
    Public modmg As Single
    Public pyr As Single
    Public alm As Single
    Public spess As Single
    Public gross As Single
    Public andr As Single
    Public uvar As Single
    Public ng As Single
    Public a0 As Single
    Public sum As Single
    Public summin As Single
    Public td As Integer

    Public Sub New()
        InitializeComponent()
    End Sub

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

    Friend WithEvents txtSampNo As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtInput1 As System.Windows.Forms.TextBox
    Friend WithEvents txtInput2 As System.Windows.Forms.TextBox
    Friend WithEvents txtInput3 As System.Windows.Forms.TextBox
    Friend WithEvents txtInput4 As System.Windows.Forms.TextBox
    Friend WithEvents txtInput5 As System.Windows.Forms.TextBox
    Friend WithEvents txtInput6 As System.Windows.Forms.TextBox
    Friend WithEvents txtInput7 As System.Windows.Forms.TextBox
    Friend WithEvents txtInput8 As System.Windows.Forms.TextBox
    Friend WithEvents txtInput9 As System.Windows.Forms.TextBox
    Friend WithEvents txtInput10 As System.Windows.Forms.TextBox
    Friend WithEvents txtInput11 As System.Windows.Forms.TextBox
    Friend WithEvents lblInp As System.Windows.Forms.Label
    Friend WithEvents lblInput1 As System.Windows.Forms.Label
    Friend WithEvents lblInput2 As System.Windows.Forms.Label
    Friend WithEvents lblInput3 As System.Windows.Forms.Label
    Friend WithEvents lblInput4 As System.Windows.Forms.Label
    Friend WithEvents lblInput5 As System.Windows.Forms.Label
    Friend WithEvents lblInput6 As System.Windows.Forms.Label
    Friend WithEvents lblInput7 As System.Windows.Forms.Label
    Friend WithEvents lblInput8 As System.Windows.Forms.Label
    Friend WithEvents lblInput9 As System.Windows.Forms.Label
    Friend WithEvents lblInput10 As System.Windows.Forms.Label
    Friend WithEvents lblInput11 As System.Windows.Forms.Label
    Friend WithEvents lblSum As System.Windows.Forms.Label
    Friend WithEvents txtSum As System.Windows.Forms.TextBox
    Friend WithEvents btnOk As System.Windows.Forms.Button
    Friend WithEvents txtRecPos As System.Windows.Forms.TextBox
    Friend WithEvents btnPrev As System.Windows.Forms.Button
    Friend WithEvents btnNext As System.Windows.Forms.Button
    Friend WithEvents btnAdNew As System.Windows.Forms.Button
    Friend WithEvents btnDel As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents txtSi As System.Windows.Forms.TextBox
    Friend WithEvents txtTi As System.Windows.Forms.TextBox
    Friend WithEvents txtAl As System.Windows.Forms.TextBox
    Friend WithEvents txtCr As System.Windows.Forms.TextBox
    Friend WithEvents txtFei As System.Windows.Forms.TextBox
    Friend WithEvents txtFe As System.Windows.Forms.TextBox
    Friend WithEvents txtMn As System.Windows.Forms.TextBox
    Friend WithEvents txtMg As System.Windows.Forms.TextBox
    Friend WithEvents txtCa As System.Windows.Forms.TextBox
    Friend WithEvents txtNa As System.Windows.Forms.TextBox
    Friend WithEvents txtK As System.Windows.Forms.TextBox
    Friend WithEvents lblSi As System.Windows.Forms.Label
    Friend WithEvents lblTi As System.Windows.Forms.Label
    Friend WithEvents lblAl As System.Windows.Forms.Label
    Friend WithEvents lblCr As System.Windows.Forms.Label
    Friend WithEvents lblFei As System.Windows.Forms.Label
    Friend WithEvents lblFe As System.Windows.Forms.Label
    Friend WithEvents lblMn As System.Windows.Forms.Label
    Friend WithEvents lblMg As System.Windows.Forms.Label
    Friend WithEvents lblCa As System.Windows.Forms.Label
    Friend WithEvents lblNa As System.Windows.Forms.Label
    Friend WithEvents lblK As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnCalc As System.Windows.Forms.Button
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents txtPyrop As System.Windows.Forms.TextBox
    Friend WithEvents txtAlm As System.Windows.Forms.TextBox
    Friend WithEvents txtSpess As System.Windows.Forms.TextBox
    Friend WithEvents txtAndr As System.Windows.Forms.TextBox
    Friend WithEvents txtUvar As System.Windows.Forms.TextBox
    Friend WithEvents txtGross As System.Windows.Forms.TextBox
    Friend WithEvents txtSummin As System.Windows.Forms.TextBox
    Friend WithEvents lblPyrop As System.Windows.Forms.Label
    Friend WithEvents lblAlm As System.Windows.Forms.Label
    Friend WithEvents lblSpess As System.Windows.Forms.Label
    Friend WithEvents lblAndr As System.Windows.Forms.Label
    Friend WithEvents lblGross As System.Windows.Forms.Label
    Friend WithEvents lblUvar As System.Windows.Forms.Label
    Friend WithEvents lblSummin As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents txtNg As System.Windows.Forms.TextBox
    Friend WithEvents txtA0 As System.Windows.Forms.TextBox
    Friend WithEvents lblNg As System.Windows.Forms.Label
    Friend WithEvents lblA0 As System.Windows.Forms.Label
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents txtXfe As System.Windows.Forms.TextBox
    Friend WithEvents txtXmg As System.Windows.Forms.TextBox
    Friend WithEvents txtModmg As System.Windows.Forms.TextBox
    Friend WithEvents txtXmn As System.Windows.Forms.TextBox
    Friend WithEvents txtXca As System.Windows.Forms.TextBox
    Friend WithEvents lblXfe As System.Windows.Forms.Label
    Friend WithEvents lblXmg As System.Windows.Forms.Label
    Friend WithEvents lblModmg As System.Windows.Forms.Label
    Friend WithEvents lblXmn As System.Windows.Forms.Label
    Friend WithEvents lblXca As System.Windows.Forms.Label
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents optBelk1 As System.Windows.Forms.RadioButton
    Friend WithEvents optSob As System.Windows.Forms.RadioButton
    Friend WithEvents optBelk2 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents btnDgrm As System.Windows.Forms.Button
    Friend WithEvents btnDraw As System.Windows.Forms.Button
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents lblSampNo As System.Windows.Forms.Label
    Friend WithEvents txtDescr1 As System.Windows.Forms.TextBox
    Friend WithEvents lblDescr1 As System.Windows.Forms.Label
    Friend WithEvents txtDescr2 As System.Windows.Forms.TextBox
    Friend WithEvents lblDescr2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents txtAnlNo As System.Windows.Forms.TextBox
    Friend WithEvents lblAnlNo As System.Windows.Forms.Label
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents btnSetPrint As System.Windows.Forms.Button
    Friend WithEvents btnPrevPrint As System.Windows.Forms.Button
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents cbxSelect As System.Windows.Forms.CheckBox
End Class
