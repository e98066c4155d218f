' Holds the declarations half of a Windows Forms dialog. It declares the form's controls: seven
' group boxes of label/text-box pairs, plus close, previous, next and add-new buttons and a
' record-position box. It also declares class-level state shared by the form's members: an ADODB
' recordset, integer counters, strings, printing objects and a large set of Single values. The
' constructor builds the controls through InitializeComponent. Dispose releases the designer's
' component container before handing off to the base Form.
#Region " Импорты по умолчанию "
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Imports System.ComponentModel
#End Region

Partial Public Class frmPyr
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets event handlers in this class bind to these controls with Handles clauses.
    ''' Each field stays Nothing until InitializeComponent assigns it, so touching a control before
    ''' the constructor finishes raises a NullReferenceException.
    ''' </summary>
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents btnClose As System.Windows.Forms.Button
    ''' <summary>
    ''' A text box placed next to the Prev/Next buttons; it is a display slot for the current record
    ''' position.
    ''' </summary>
    Friend WithEvents txtRecPos As System.Windows.Forms.TextBox
    Friend WithEvents btnPrev As System.Windows.Forms.Button
    Friend WithEvents btnNext As System.Windows.Forms.Button
    Friend WithEvents btnAdNew As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Labels lblInput1..lblInput11 pair one-to-one with txtInput1..txtInput11 declared below, so
    ''' adding or removing an input field means changing both lists.
    ''' </summary>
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
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Each label in this group has a matching text box of the same suffix (lblK/txtK, lblNa/txtNa
    ''' and so on), eleven pairs in all.
    ''' </summary>
    Friend WithEvents lblK As System.Windows.Forms.Label
    Friend WithEvents lblNa As System.Windows.Forms.Label
    Friend WithEvents lblCa As System.Windows.Forms.Label
    Friend WithEvents lblMg As System.Windows.Forms.Label
    Friend WithEvents lblMn As System.Windows.Forms.Label
    Friend WithEvents lblFe As System.Windows.Forms.Label
    Friend WithEvents lblFei As System.Windows.Forms.Label
    Friend WithEvents lblCr As System.Windows.Forms.Label
    Friend WithEvents lblAl As System.Windows.Forms.Label
    Friend WithEvents lblTi As System.Windows.Forms.Label
    Friend WithEvents lblSi As System.Windows.Forms.Label
    Friend WithEvents txtK As System.Windows.Forms.TextBox
    Friend WithEvents txtNa As System.Windows.Forms.TextBox
    Friend WithEvents txtCa As System.Windows.Forms.TextBox
    Friend WithEvents txtMg As System.Windows.Forms.TextBox
    Friend WithEvents txtMn As System.Windows.Forms.TextBox
    Friend WithEvents txtFe As System.Windows.Forms.TextBox
    Friend WithEvents txtFei As System.Windows.Forms.TextBox
    Friend WithEvents txtCr As System.Windows.Forms.TextBox
    Friend WithEvents txtAl As System.Windows.Forms.TextBox
    Friend WithEvents txtTi As System.Windows.Forms.TextBox
    Friend WithEvents txtSi As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents lblFe2 As System.Windows.Forms.Label
    Friend WithEvents lblFe1 As System.Windows.Forms.Label
    Friend WithEvents lblAlvi As System.Windows.Forms.Label
    Friend WithEvents lblAliv As System.Windows.Forms.Label
    Friend WithEvents txtFe2 As System.Windows.Forms.TextBox
    Friend WithEvents txtFe1 As System.Windows.Forms.TextBox
    Friend WithEvents txtAlvi As System.Windows.Forms.TextBox
    Friend WithEvents txtAliv As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents lblXca As System.Windows.Forms.Label
    Friend WithEvents lblXmn As System.Windows.Forms.Label
    Friend WithEvents lblXmg As System.Windows.Forms.Label
    Friend WithEvents lblXfe As System.Windows.Forms.Label
    Friend WithEvents txtXca As System.Windows.Forms.TextBox
    Friend WithEvents txtXmn As System.Windows.Forms.TextBox
    Friend WithEvents txtXmg As System.Windows.Forms.TextBox
    Friend WithEvents txtXfe As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Unlike the other groups, this one has nine numbered min boxes plus the txtSummin and txtDif
    ''' boxes, each paired with its own label.
    ''' </summary>
    Friend WithEvents lblSummin As System.Windows.Forms.Label
    Friend WithEvents lblMin6 As System.Windows.Forms.Label
    Friend WithEvents lblMin5 As System.Windows.Forms.Label
    Friend WithEvents lblMin4 As System.Windows.Forms.Label
    Friend WithEvents lblMin3 As System.Windows.Forms.Label
    Friend WithEvents lblMin2 As System.Windows.Forms.Label
    Friend WithEvents lblMin1 As System.Windows.Forms.Label
    Friend WithEvents txtDif As System.Windows.Forms.TextBox
    Friend WithEvents txtMin5 As System.Windows.Forms.TextBox
    Friend WithEvents txtMin6 As System.Windows.Forms.TextBox
    Friend WithEvents txtMin4 As System.Windows.Forms.TextBox
    Friend WithEvents txtMin3 As System.Windows.Forms.TextBox
    Friend WithEvents txtMin2 As System.Windows.Forms.TextBox
    Friend WithEvents txtMin1 As System.Windows.Forms.TextBox
    Friend WithEvents lblMin8 As System.Windows.Forms.Label
    Friend WithEvents txtMin8 As System.Windows.Forms.TextBox
    Friend WithEvents lblMin7 As System.Windows.Forms.Label
    Friend WithEvents txtMin7 As System.Windows.Forms.TextBox
    Friend WithEvents lblDif As System.Windows.Forms.Label
    Friend WithEvents txtSummin As System.Windows.Forms.TextBox
    Friend WithEvents lblMin9 As System.Windows.Forms.Label
    Friend WithEvents txtMin9 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents lblJ As System.Windows.Forms.Label
    Friend WithEvents lblCmf As System.Windows.Forms.Label
    Friend WithEvents lblEgir As System.Windows.Forms.Label
    Friend WithEvents lblJad As System.Windows.Forms.Label
    Friend WithEvents lblWoll As System.Windows.Forms.Label
    Friend WithEvents lblFslt As System.Windows.Forms.Label
    Friend WithEvents lblEnst As System.Windows.Forms.Label
    Friend WithEvents txtJ As System.Windows.Forms.TextBox
    Friend WithEvents txtEgir As System.Windows.Forms.TextBox
    Friend WithEvents txtCmf As System.Windows.Forms.TextBox
    Friend WithEvents txtJad As System.Windows.Forms.TextBox
    Friend WithEvents txtWoll As System.Windows.Forms.TextBox
    Friend WithEvents txtFslt As System.Windows.Forms.TextBox
    Friend WithEvents txtEnst As System.Windows.Forms.TextBox

#Region " Объявление переменн о в"

    ''' <summary>
    ''' A COM ADODB recordset reference; it is Nothing until assigned, so code that reads it must
    ''' first open or assign it.
    ''' </summary>
    Dim rsPyr As ADODB.Recordset
    ''' <summary>
    ''' In VB.NET every name in one Dim shares the trailing type, so all six are Integer. Declared
    ''' with Dim at class level they are Private and start at 0.
    ''' </summary>
    Dim sNo, index, n, Nmax, Nmin, td As Integer
    ''' <summary>
    ''' Private flag that starts as False until some handler sets it.
    ''' </summary>
    Dim nonNumberEntered As Boolean
    ''' <summary>
    ''' Holds a general Control reference, so any text box or other control can be stored in it. It
    ''' starts as Nothing.
    ''' </summary>
    Dim txtInp As Control
    ''' <summary>
    ''' All three are String and start as Nothing, not as an empty string; concatenation treats
    ''' Nothing as empty, but calling a method on it throws.
    ''' </summary>
    Dim SampNo, sqlSamp, loc As String
    ''' <summary>
    ''' The print objects are Nothing until created, so any printing path must construct them before
    ''' use.
    ''' </summary>
    Dim PrintCard As PrintDocument
    Dim PrintSetup As PageSettings
    ''' <summary>
    ''' Public, so these Single values are readable and writable from outside the form; the line
    ''' continuations make them one declaration, and every name, including min1c..min9c, is Single
    ''' and starts at 0.
    ''' </summary>
    Public si, ti, al, cr, fei, feit, feim, fe, mn, mg, ca, na, k, aliv, _
                   alvi, xmg, xfe, xmn, xca, _
                   min1c, min2c, min3c, min4c, min5c, min6c, min7c, min8c, min9c _
                                                                        As Single
    ''' <summary>
    ''' These Singles are Private to the form; like the public set they begin at 0, so a value read
    ''' before it is computed yields 0 instead of an error.
    ''' </summary>
    Dim sic, tic, alc, crc, feic, fec, mnc, mgc, cac, _
                                  nac, kc, totalc, summinc, dif, enst, _
                      fslt, woll, jad, egir, cmf, cdel, tx, ty, tz, px, py As Single

#End Region

    ''' <summary>
    ''' MyBase.New must run first so the Form base is ready before InitializeComponent creates and
    ''' lays out the controls declared above.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' disposing is True on an explicit Dispose call and False when called from the finalizer;
    ''' managed components are released only in the first case.
    ''' </summary>
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            ' components can be Nothing when no designer component needed a container, so the
            ' check avoids a NullReferenceException.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' Always called, whichever branch ran, so the base Form releases its own window handle and
        ' child controls.
        MyBase.Dispose(disposing)
    End Sub
End Class
