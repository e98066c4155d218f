' Declares part of a Windows Form: its WithEvents controls, an ADODB Recordset, sample and query
' strings, print objects, and many Single fields held as form-level state. The constructor builds
' the controls through InitializeComponent, and Dispose releases the designer's component
' container only on an explicit dispose before handing off to the base Form.
Imports System.Math
Imports System.Data.OleDb
Imports VB = Microsoft.VisualBasic
Imports System.Drawing.Printing
Imports ADODB

Partial Public Class frmAmf
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses on this class bind to these controls' events.
    ''' </summary>
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents lblDescr1 As System.Windows.Forms.Label
    Friend WithEvents txtDescr1 As System.Windows.Forms.TextBox
    Friend WithEvents lblSampNo As System.Windows.Forms.Label
    Friend WithEvents txtSampNo As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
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
    Friend WithEvents txtInput7 As System.Windows.Forms.TextBox
    Friend WithEvents txtInput6 As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Recordset resolves to ADODB.Recordset, because System.Data.OleDb has no type of that name.
    ''' </summary>
    Private rsAmf As Recordset
    Private sNo As Integer
    Private index As Integer
    Private n As Integer
    ''' <summary>
    ''' In VB.NET the trailing As Integer applies to both names, so Nmax and Nmin are both Integer.
    ''' </summary>
    Private Nmax, Nmin As Integer
    Private nonNumberEntered As Boolean
    ''' <summary>
    ''' Typed as Control, so it can refer to any control on the form; it stays Nothing until
    ''' assigned.
    ''' </summary>
    Private txtInp As Control
    Private SampNo As String
    Private sqlSamp As String
    Private loc As String

    ''' <summary>
    ''' PrintCard and PrintSetup are Nothing until code creates them. Until Settings has made
    ''' PrintSetup, the preview keeps the document's default page settings.
    ''' </summary>
    Private PrintCard As PrintDocument
    Private PrintSetup As PageSettings

    ''' <summary>
    ''' Every name in each of these lists takes the list's closing As Single, and each starts at 0.
    ''' </summary>
    Private sic, tic, alc, crc, vc, feic, fec, mnc, mgc, cac, nac, kc As Single
    Private bac, fc, clc, ohc, hoc, totalc As Single

    Private si, al, aliv, alvi, ti, cr, v, fei As Single
    Private fe, fe1, fe2, mn, mn1, mn2, mg, mg1, mg2, ca As Single
    Private na, na1, na2, k, ba, f, cl, oh As Single

    Private xmg, xfe, xmn, xca As Single
    Private sumt, sumc, sumb, suma, sumz, total As Single

    ''' <summary>
    ''' InitializeComponent must run first, since every control field is Nothing until it does.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' When disposing is False, managed objects such as components are left alone.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' Runs whether or not disposing is True, so the base Form always does its own cleanup.
        MyBase.Dispose(disposing)
    End Sub

End Class
