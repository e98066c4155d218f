' Handles the rock form's buttons for printing the analysis card, previewing it and setting up the
' page. The page chosen in setup is kept in PrintSetup and reused by the preview.
Imports ADODB
Imports System.Drawing.Printing
Partial Public Class frmRock
    Inherits System.Windows.Forms.Form

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        frmMain.tslblInfo.Text = "Печать карточки анализа"
        PrintingCard()
    End Sub

    Private Sub btnPrevPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrevPrint.Click
        PrintCard = New PrintDocument()
        ' PrintSetup stays Nothing until the setup button has been used, so before that the
        ' preview uses the printer's default page settings.
        If PrintSetup IsNot Nothing Then PrintCard.DefaultPageSettings = PrintSetup
        Dim PrintPreview As PrintPreviewDialog = New PrintPreviewDialog()
        ' The handler must be attached before the dialog opens, because the preview renders by
        ' raising PrintPage on this fresh document.
        AddHandler PrintCard.PrintPage, AddressOf PrintCardPage
        PrintPreview.Document = PrintCard
        PrintPreview.ShowDialog()
        PrintPreview.Dispose()
    End Sub

    Private Sub btnSetPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSetPrint.Click
        ' Each setup click starts again from landscape pages with one-inch margins (Margins are in
        ' hundredths of an inch) rather than from the previous choice.
        PrintSetup = New PageSettings()
        PrintSetup.Landscape = True
        PrintSetup.Margins = New Margins(100, 100, 100, 100)
        Dim SetPrint As PageSetupDialog = New PageSetupDialog()
        SetPrint.PageSettings = PrintSetup
        SetPrint.ShowDialog()
    End Sub
End Class
