' Declares a Windows Forms form that holds labelled input text boxes, navigation and close
' buttons, and a record position box, plus form-level fields for an ADODB recordset, printing
' settings and many Single values. The constructor builds the form through InitializeComponent,
' and Dispose releases the component container before handing off to the base form.
Partial Public Class frmMic
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' May be Nothing, which is why Dispose tests it before calling Dispose on it.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets event handlers bind to these controls through Handles clauses, and rebinds
    ''' them whenever a field is reassigned.
    ''' </summary>
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents txtRecPos As System.Windows.Forms.TextBox
    Friend WithEvents btnPrev As System.Windows.Forms.Button
    Friend WithEvents btnNext As System.Windows.Forms.Button
    Friend WithEvents btnAdNew As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lblInput17 As System.Windows.Forms.Label
    Friend WithEvents lblInput16 As System.Windows.Forms.Label
    Friend WithEvents lblInput15 As System.Windows.Forms.Label
    Friend WithEvents lblInput14 As System.Windows.Forms.Label
    Friend WithEvents lblInput11 As System.Windows.Forms.Label
    Friend WithEvents lblInput5 As System.Windows.Forms.Label
    Friend WithEvents txtInput17 As System.Windows.Forms.TextBox
    Friend WithEvents txtInput16 As System.Windows.Forms.TextBox
    Friend WithEvents txtInput15 As System.Windows.Forms.TextBox
    Friend WithEvents txtInput14 As System.Windows.Forms.TextBox
    Friend WithEvents txtInput13 As System.Windows.Forms.TextBox
    Friend WithEvents txtInput12 As System.Windows.Forms.TextBox
    Friend WithEvents lblInput13 As System.Windows.Forms.Label
    Friend WithEvents lblInput12 As System.Windows.Forms.Label
    Friend WithEvents lblInput10 As System.Windows.Forms.Label
    Friend WithEvents lblInput9 As System.Windows.Forms.Label
    Friend WithEvents lblInput8 As System.Windows.Forms.Label
    Friend WithEvents lblInput7 As System.Windows.Forms.Label
    Friend WithEvents lblInput6 As System.Windows.Forms.Label
    Friend WithEvents lblInput4 As System.Windows.Forms.Label
    Friend WithEvents lblInput3 As System.Windows.Forms.Label
    Friend WithEvents lblInput2 As System.Windows.Forms.Label
    Friend WithEvents lblInput1 As System.Windows.Forms.Label
    Friend WithEvents lblInp As System.Windows.Forms.Label
    Friend WithEvents txtInput11 As System.Windows.Forms.TextBox
    Friend WithEvents txtInput10 As System.Windows.Forms.TextBox
    Friend WithEvents txtInput9 As System.Windows.Forms.TextBox
    Friend WithEvents txtInput8 As System.Windows.Forms.TextBox

    Dim rsMic As ADODB.Recordset
    Dim sNo As Integer                                             'Sample No from base
    Dim index As Integer
    Dim n As Integer
    Dim nonNumberEntered As Boolean
    ''' <summary>
    ''' Typed as the general Control, so it can refer to any control on the form, not only a
    ''' TextBox.
    ''' </summary>
    Dim txtInp As System.Windows.Forms.Control
    Dim SampNo, sqlSamp As String
    Dim loc As String
    Dim PrintCard As Printing.PrintDocument
    Dim PrintSetup As Printing.PageSettings

    'Define variables for minerals dusting
    Dim sic, tic, alc, crc, vc, feic, fec, mnc, mgc, cac As Single
    ''' <summary>
    ''' Single holds about seven significant digits, so any result built from these values carries
    ''' that precision.
    ''' </summary>
    Dim nac, kc, bac, fc, clc, ohc, hoc, totalc As Single
    Dim si, ti, al, cr, v, fei, fe, mn, mg, ca, ba As Single
    Dim na, k, aliv, alvi, f, cl, oh, flog, ann, xmg, xfe, xmn, xca As Single
#Region "#Initial Minerals#"
    Dim Nmax As Integer
    Dim Nmin As Integer

#End Region

    ''' <summary>
    ''' The control fields stay Nothing until InitializeComponent assigns them, so it runs first.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only on an explicit Dispose; during finalization they
        ' may already be collected.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' Runs whether or not disposing is True, so the base form always releases its own
        ' resources.
        MyBase.Dispose(disposing)
    End Sub

End Class
