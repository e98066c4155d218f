' Handles the form's print buttons: one replaces the shared PrintSetup with landscape page
' settings and opens a page setup dialog on them, the other calls PrintingCard and reports the
' action in the main form's status label.
Imports mshtml
Imports stdole
Imports ADODB
Imports System.Drawing.Printing
Imports System.Data.OleDb
Partial Public Class frmGarnet
    Inherits System.Windows.Forms.Form

    'Переменные для настройки параметров страницы 

    Private Sub btnSetPrint_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSetPrint.Click
        ' A new object on each click drops any earlier choices and starts again from these
        ' defaults.
        PrintSetup = New PageSettings
        PrintSetup.Landscape = True
        ' Margins are in hundredths of an inch, so 100 gives one inch on every side.
        PrintSetup.Margins = New Margins(100, 100, 100, 100)
        'Используется стандартный диалог настройки страницы
        Dim dlg As New PageSetupDialog()
        dlg.PageSettings = PrintSetup
        dlg.ShowDialog()
    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        PrintingCard()
        My.Forms.frmMain.tslblInfo.Text = "Печать карточки анализа"
    End Sub


End Class
