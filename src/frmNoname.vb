' Declares a Windows Forms form's controls and per-instance working state, plus its constructor
' and Dispose override. The constructor calls InitializeComponent before the controls can be used.
' Dispose releases the components container and then always hands off to the base form. With
' Option Strict Off, late binding and implicit narrowing conversions compile without error.
Option Strict Off
Option Explicit On

Imports ADODB
Partial Public Class frmNoname
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Holds the components that Dispose releases; it stays Nothing when nothing was added to it,
	''' which the check in Dispose allows for.
	''' </summary>
	Private components As System.ComponentModel.IContainer
	Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
	Friend WithEvents btnClose As System.Windows.Forms.Button
	Friend WithEvents txtRecPos As System.Windows.Forms.TextBox
	Friend WithEvents btnPrev As System.Windows.Forms.Button
	Friend WithEvents btnNext As System.Windows.Forms.Button
	Friend WithEvents btnAdNew As System.Windows.Forms.Button
	Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
	Friend WithEvents lblInput11 As System.Windows.Forms.Label
	Friend WithEvents lblInput10 As System.Windows.Forms.Label
	Friend WithEvents lblInput9 As System.Windows.Forms.Label
	Friend WithEvents lblInput8 As System.Windows.Forms.Label
	Friend WithEvents lblInput7 As System.Windows.Forms.Label
	Friend WithEvents lblInput6 As System.Windows.Forms.Label
	Friend WithEvents lblInput5 As System.Windows.Forms.Label
	Friend WithEvents lblInput4 As System.Windows.Forms.Label
	Friend WithEvents lblInput3 As System.Windows.Forms.Label
	Friend WithEvents lblInput2 As System.Windows.Forms.Label
	Friend WithEvents lblInput1 As System.Windows.Forms.Label
	Friend WithEvents lblInp As System.Windows.Forms.Label
	Friend WithEvents txtInput11 As System.Windows.Forms.TextBox
	Friend WithEvents txtInput10 As System.Windows.Forms.TextBox
	Friend WithEvents txtInput9 As System.Windows.Forms.TextBox
	Friend WithEvents txtInput8 As System.Windows.Forms.TextBox
	Friend WithEvents txtInput7 As System.Windows.Forms.TextBox
	Friend WithEvents txtInput6 As System.Windows.Forms.TextBox
	Friend WithEvents txtInput5 As System.Windows.Forms.TextBox
	Friend WithEvents txtInput4 As System.Windows.Forms.TextBox
	Friend WithEvents txtInput3 As System.Windows.Forms.TextBox
	Friend WithEvents txtInput2 As System.Windows.Forms.TextBox
	Friend WithEvents txtInput1 As System.Windows.Forms.TextBox
	Friend WithEvents lblInput12 As System.Windows.Forms.Label
	Friend WithEvents txtInput12 As System.Windows.Forms.TextBox
	Friend WithEvents txtSum As System.Windows.Forms.TextBox
	Friend WithEvents lblSum As System.Windows.Forms.Label
	Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
	Friend WithEvents lblK As System.Windows.Forms.Label
	Friend WithEvents lblNa As System.Windows.Forms.Label
	Friend WithEvents lblCa As System.Windows.Forms.Label
	Friend WithEvents lblMg As System.Windows.Forms.Label
	Friend WithEvents lblMn As System.Windows.Forms.Label
	Friend WithEvents lblFe As System.Windows.Forms.Label
	Friend WithEvents lblFei As System.Windows.Forms.Label
	Friend WithEvents lblCr As System.Windows.Forms.Label

    ''' <summary>
    ''' ADODB recordset kept in a field, so it lives as long as the form instance.
    ''' </summary>
    Dim rsNon As ADODB.Recordset
	Dim sNo As Integer
    ''' <summary>
    ''' In VB.NET one As clause covers the whole list, so all four of these are Integer.
    ''' </summary>
    Dim index, n, Nmax, Nmin As Integer
	
	Dim nonNumberEntered As Boolean

    Dim txtInp As Control
	''' <summary>
	''' Both SampNo and sqlSamp are String, since the single As clause applies to each name.
	''' </summary>
	Dim SampNo, sqlSamp As String

    Dim loc As String

	Dim PrintCard As System.Drawing.Printing.PrintDocument
	Dim PrintSetup As System.Drawing.Printing.PageSettings
	
    ''' <summary>
    ''' Every name on this line is Single and starts at 0.
    ''' </summary>
    Dim sic, tic, alc, crc, feic, fec, mnc, mgc, cac, nac, kc, ohc, totalc As Single
    Dim summinc As Single
    ''' <summary>
    ''' These Singles are Public, so code holding a form instance can read or set them directly.
    ''' </summary>
    Public si, ti, al, cr, fei, fe, mn, mg, ca, na, k, oh As Single
    Public xmg, xfe, xmn, xca As Single

	Dim nmbo As Integer
    ''' <summary>
    ''' Typed zero constant, so comparisons and assignments with Single fields need no conversion.
    ''' </summary>
    Const snull As Single = 0

	Public Sub New()
		MyBase.New()
		InitializeComponent()
	End Sub

	Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		' Components are released only on an explicit Dispose call; when Disposing is False,
		' managed objects are not touched.
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		' Runs whatever the value of Disposing, so the base form always cleans up its own
		' resources.
		MyBase.Dispose(Disposing)
	End Sub

End Class
