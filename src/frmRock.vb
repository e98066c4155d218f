' Holds the designer-managed half of a Windows form: the constructor builds the form through
' InitializeComponent, and Dispose releases the designer's components container before handing off
' to the base form. The fields declare the form's labels, text boxes, group boxes, panel, buttons
' and check box. They also declare working state: an ADO recordset, printing objects, and two
' parallel sets of Single values.
Imports ADODB
Imports System.Drawing.Printing

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmRock
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' All construction is delegated to InitializeComponent; the constructor adds no setup of its
    ''' own.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The components container can be Nothing, so it is checked first. It is disposed only
        ' when disposing is True, so the finalizer path leaves other managed objects alone.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base Dispose runs whether or not the container existed, so the form itself is always
        ' released.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because these controls are declared WithEvents, Handles clauses can bind to them, and
    ''' assigning a new control to one of these fields moves its handlers to the new instance.
    ''' </summary>
    Friend WithEvents lblNorm20 As System.Windows.Forms.Label
    Friend WithEvents txtNorm19 As System.Windows.Forms.TextBox
    Friend WithEvents lblNorm19 As System.Windows.Forms.Label
    Friend WithEvents txtNorm18 As System.Windows.Forms.TextBox
    Friend WithEvents lblNorm18 As System.Windows.Forms.Label
    Friend WithEvents txtNorm17 As System.Windows.Forms.TextBox
    Friend WithEvents lblNorm17 As System.Windows.Forms.Label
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

    ''' <summary>
    ''' None of these fields is initialized here. The Integer fields and the Boolean start at 0 and
    ''' False, and the Recordset, Control, PrintDocument and PageSettings fields stay Nothing until
    ''' something assigns them.
    ''' </summary>
    Dim rsRock As Recordset
    Dim sNo As Integer
    Dim index As Integer
    Dim n As Integer
    Dim Nmax As Integer
    Dim Nmin As Integer
    Dim nonNumberEntered As Boolean
    Dim txtInp As Control
    Dim SampNo As String
    Dim sqlSamp As String
    Dim loc As String
    Dim PrintCard As PrintDocument
    Dim PrintSetup As PageSettings

    ''' <summary>
    ''' Like the fields above, every Single here starts at 0 until it is set.
    ''' </summary>
    Dim sic As Single
    Dim tic As Single
    Dim alc As Single
    Dim feic As Single
    Dim fec As Single
    Dim mnc As Single
    Dim mgc As Single
    Dim cac As Single
    Dim nac As Single
    Dim kc As Single
    Dim pc As Single
    Dim coc As Single
    Dim ost As Single
    Dim ohc As Single
    Dim hoc As Single
    Dim soc As Single
    Dim sc As Single
    Dim fc As Single
    Dim clc As Single
    Dim src As Single
    Dim bac As Single
    Dim nic As Single
    Dim crc As Single
    Dim zrc As Single
    Dim totalc As Single
    Dim templiq As Single
    Dim msi As Single
    Dim mti As Single
    Dim mal As Single
    Dim mfei As Single
    Dim mfe As Single
    Dim mmn As Single
    Dim mmg As Single
    Dim mca As Single
    Dim mna As Single
    Dim mk As Single
    Dim mp As Single
    Dim mco As Single
    Dim mso As Single
    Dim mf As Single
    Dim mcl As Single
    Dim ms As Single
    Dim msr As Single
    Dim mba As Single
    Dim mni As Single
    Dim mcr As Single
    Dim mzr As Single

End Class
