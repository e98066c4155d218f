' Prints an analysis card on a single page, using the captions and values currently shown in the
' form's labels and text boxes. btnSetPrint_Click stores landscape page settings in PrintSetup.
' btnPrevPrint_Click builds a fresh PrintDocument, applies those settings if they exist, and wires
' PrintCardPage to it for the preview. PrintCardPage draws the card from top to bottom. It lays
' out a title, the sample and analysis rows with two wrapped descriptions, then three side-by-side
' columns that start at a shared height between two rules, and finally a dated credit line.
' btnPrint_Click only sets a status text and hands off to PrintingCard.
Partial Public Class frmNoname
    Inherits System.Windows.Forms.Form

#Region " Печать карточки"
    ''' <summary>
    ''' PrintPage handler that positions every item by moving xPos/yPos in page units. Nothing
    ''' compares yPos with bottom, and HasMorePages is always set False, so long descriptions push
    ''' everything below them downward on the same single page.
    ''' </summary>
    Sub PrintCardPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        Dim SetMargins As Rectangle
        Dim left, right, top, bottom As Integer
        Dim timeprint As Date = Today
        Dim printTextFont, printTextFontItal As Font


        ' MarginBounds already excludes the page margins, so every x and y below is measured
        ' inside them; with 1-inch margins on a landscape letter page, left is 100 and right is
        ' 1000.
        SetMargins = e.MarginBounds

        left = SetMargins.Left
        right = SetMargins.Right
        top = SetMargins.Top
        bottom = SetMargins.Bottom

        Dim xPos, yPos As Integer
        Dim str1, str2 As String
        '      Заголовки и тексты
        Dim printItemFont, printHFont As Font

        ' Four fonts are created per page and disposed together at the end, so an exception before
        ' that point would leave them undisposed.
        printHFont = New Font("Arial", 12, FontStyle.Bold)
        printTextFontItal = New Font("Times", 8, FontStyle.Italic)
        printTextFont = New Font("Arial", 10, FontStyle.Regular)
        printItemFont = New Font("Sans Serif", 10, FontStyle.Bold)

        '      1 строка
        xPos = left
        yPos = top
        ' The card title is whatever the window caption currently reads.
        str1 = Me.Text
        e.Graphics.DrawString(str1, printHFont, Brushes.Black, xPos, yPos)


        xPos = left
        yPos = yPos + 50


        '      Номер пробы
        str1 = lblSampNo.Text : str2 = txtSampNo.Text
        e.Graphics.DrawString(str1, printItemFont, Brushes.Black, xPos, yPos)
        ' SizeInPoints is converted to Integer and later used as a rough per-character width, so a
        ' 10-point font counts as 10 units per character.
        Dim symb As Integer = printItemFont.SizeInPoints
        Dim kS As Integer = str1.Length * symb

        ' Values always start 100 units right of the label, whatever the label's length.
        xPos = xPos + 100
        e.Graphics.DrawString(str2, printTextFont, Brushes.Black, xPos, yPos)

        '      Первое описание
        xPos = left
        ' Each row advances by the regular font's line height plus a 3-unit gap; the same step is
        ' used throughout so rows in different columns line up.
        yPos = yPos + CType(printTextFont.GetHeight(e.Graphics) + 3, Integer)
        str1 = lblDescr1.Text : str2 = txtDescr1.Text
        e.Graphics.DrawString(str1, printItemFont, Brushes.Black, xPos, yPos)
        symb = printItemFont.SizeInPoints
        kS = str1.Length * symb

        xPos = xPos + 100
        symb = printTextFont.SizeInPoints
        ' k estimates where the description would end if drawn on one line (characters × font size
        ' + start x); wrapping happens only while this passes the right margin.
        Dim k As Integer = str2.Length * symb + xPos

        Dim qtemp As Integer
        Dim posk As Integer
        Dim s1, s2 As String

        ' Each pass draws the text before the first space found at or after the estimated break
        ' index, then loops on the remainder; a string with no later space exits and is drawn
        ' whole, overrunning the margin.
        Do Until k <= right

            ' Dividing with / yields a Double that is rounded into the Integer. Example: right
            ' 1000, xPos 200, symb 10 gives 80 characters per line.
            qtemp = (right - xPos) / symb
            ' Searching from qtemp onward means the break falls at or past the estimated fit, so a
            ' drawn line can run slightly beyond right. Because the loop runs only when the text
            ' is longer than the fit, qtemp is never more than the string length.
            posk = str2.IndexOf(" ", qtemp)
            If posk < 0 Then Exit Do

            ' s1 keeps the space at the break, so each continuation line starts with a space.
            ' Example: 150 characters breaking at index 84 draws 84 characters, leaving 66 (660 +
            ' 200 = 860 ≤ 1000), which ends the loop.
            s1 = str2.Substring(posk)
            s2 = str2.Remove(posk)
            e.Graphics.DrawString(s2, printTextFont, Brushes.Black, xPos, yPos)
            yPos = yPos + CType(printTextFont.GetHeight(e.Graphics), Integer)
            str2 = s1
            k = str2.Length * symb + xPos
        Loop
        ' Draws the last, or only, piece of the description on the current line.
        e.Graphics.DrawString(str2, printTextFont, Brushes.Black, xPos, yPos)

        '      Номер анализа
        xPos = left
        yPos = yPos + CType(printTextFont.GetHeight(e.Graphics) + 3, Integer)
        str1 = lblAnlNo.Text : str2 = txtAnlNo.Text
        e.Graphics.DrawString(str1, printItemFont, Brushes.Black, xPos, yPos)
        symb = printItemFont.SizeInPoints
        kS = str1.Length * symb
        xPos = xPos + 100
        e.Graphics.DrawString(str2, printTextFont, Brushes.Black, xPos, yPos)


        '      Второе описание
        xPos = left
        yPos = yPos + CType(printTextFont.GetHeight(e.Graphics) + 3, Integer)
        str1 = lblDescr2.Text : str2 = txtDescr2.Text
        e.Graphics.DrawString(str1, printItemFont, Brushes.Black, xPos, yPos)
        symb = printItemFont.SizeInPoints
        kS = str1.Length * symb

        xPos = xPos + 100
        symb = printTextFont.SizeInPoints
        ' Second description uses the same estimate-and-wrap as the first; symb is reset to the
        ' regular font size first because the label lines changed it.
        k = str2.Length * symb + xPos

        Do Until k <= right

            qtemp = (right - xPos) / symb
            posk = str2.IndexOf(" ", qtemp)
            If posk < 0 Then Exit Do

            s1 = str2.Substring(posk)
            s2 = str2.Remove(posk)
            e.Graphics.DrawString(s2, printTextFont, Brushes.Black, xPos, yPos)
            yPos = yPos + CType(printTextFont.GetHeight(e.Graphics), Integer)
            str2 = s1
            k = str2.Length * symb + xPos
        Loop
        e.Graphics.DrawString(str2, printTextFont, Brushes.Black, xPos, yPos)


        xPos = left
        yPos = yPos + CType(printTextFont.GetHeight(e.Graphics) + 3, Integer)

        ' First horizontal rule across the margin width, separating the header rows from the three
        ' columns.
        e.Graphics.DrawLine(Pens.Black, xPos, yPos, right, yPos)

        '      Входные окислы

        xPos = left
        yPos = yPos + CType(printTextFont.GetHeight(e.Graphics) + 3, Integer)
        '      Линия-разграничитель из ТОР
        Dim topGor As Integer = yPos
        str1 = lblInput1.Text : str2 = txtInput1.Text
        e.Graphics.DrawString(str1, printItemFont, Brushes.Black, xPos, yPos)
        ' Input values use a smaller 60-unit offset than the header rows.
        xPos = xPos + 60
        e.Graphics.DrawString(str2, printTextFont, Brushes.Black, xPos, yPos)

        xPos = left
        yPos = yPos + CType(printTextFont.GetHeight(e.Graphics) + 3, Integer)
        str1 = lblInput2.Text : str2 = txtInput2.Text
        e.Graphics.DrawString(str1, printItemFont, Brushes.Black, xPos, yPos)
        xPos = xPos + 60
        e.Graphics.DrawString(str2, printTextFont, Brushes.Black, xPos, yPos)

        xPos = left
        yPos = yPos + CType(printTextFont.GetHeight(e.Graphics) + 3, Integer)
        str1 = lblInput3.Text : str2 = txtInput3.Text
        e.Graphics.DrawString(str1, printItemFont, Brushes.Black, xPos, yPos)
        xPos = xPos + 60
        e.Graphics.DrawString(str2, printTextFont, Brushes.Black, xPos, yPos)

        xPos = left
        yPos = yPos + CType(printTextFont.GetHeight(e.Graphics) + 3, Integer)
        str1 = lblInput4.Text : str2 = txtInput4.Text
        e.Graphics.DrawString(str1, printItemFont, Brushes.Black, xPos, yPos)
        xPos = xPos + 60
        e.Graphics.DrawString(str2, printTextFont, Brushes.Black, xPos, yPos)

        xPos = left
        yPos = yPos + CType(printTextFont.GetHeight(e.Graphics) + 3, Integer)
        str1 = lblInput5.Text : str2 = txtInput5.Text
        e.Graphics.DrawString(str1, printItemFont, Brushes.Black, xPos, yPos)
        xPos = xPos + 60
        e.Graphics.DrawString(str2, printTextFont, Brushes.Black, xPos, yPos)

        xPos = left
        yPos = yPos + CType(printTextFont.GetHeight(e.Graphics) + 3, Integer)
        str1 = lblInput6.Text : str2 = txtInput6.Text
        e.Graphics.DrawString(str1, printItemFont, Brushes.Black, xPos, yPos)
        xPos = xPos + 60
        e.Graphics.DrawString(str2, printTextFont, Brushes.Black, xPos, yPos)

        xPos = left
        yPos = yPos + CType(printTextFont.GetHeight(e.Graphics) + 3, Integer)
        str1 = lblInput7.Text : str2 = txtInput7.Text
        e.Graphics.DrawString(str1, printItemFont, Brushes.Black, xPos, yPos)
        xPos = xPos + 60
        e.Graphics.DrawString(str2, printTextFont, Brushes.Black, xPos, yPos)

        xPos = left
        yPos = yPos + CType(printTextFont.GetHeight(e.Graphics) + 3, Integer)
        str1 = lblInput8.Text : str2 = txtInput8.Text
        e.Graphics.DrawString(str1, printItemFont, Brushes.Black, xPos, yPos)
        xPos = xPos + 60
        e.Graphics.DrawString(str2, printTextFont, Brushes.Black, xPos, yPos)

        xPos = left
        yPos = yPos + CType(printTextFont.GetHeight(e.Graphics) + 3, Integer)
        str1 = lblInput9.Text : str2 = txtInput9.Text
        e.Graphics.DrawString(str1, printItemFont, Brushes.Black, xPos, yPos)
        xPos = xPos + 60
        e.Graphics.DrawString(str2, printTextFont, Brushes.Black, xPos, yPos)

        xPos = left
        yPos = yPos + CType(printTextFont.GetHeight(e.Graphics) + 3, Integer)
        str1 = lblInput10.Text : str2 = txtInput10.Text
        e.Graphics.DrawString(str1, printItemFont, Brushes.Black, xPos, yPos)
        xPos = xPos + 60
        e.Graphics.DrawString(str2, printTextFont, Brushes.Black, xPos, yPos)

        xPos = left
        yPos = yPos + CType(printTextFont.GetHeight(e.Graphics) + 3, Integer)
        str1 = lblInput11.Text : str2 = txtInput11.Text
        e.Graphics.DrawString(str1, printItemFont, Brushes.Black, xPos, yPos)
        xPos = xPos + 60
        e.Graphics.DrawString(str2, printTextFont, Brushes.Black, xPos, yPos)

        xPos = left
        yPos = yPos + CType(printTextFont.GetHeight(e.Graphics) + 3, Integer)
        str1 = lblInput12.Text : str2 = txtInput12.Text
        e.Graphics.DrawString(str1, printItemFont, Brushes.Black, xPos, yPos)
        xPos = xPos + 60
        e.Graphics.DrawString(str2, printTextFont, Brushes.Black, xPos, yPos)

        xPos = left
        yPos = yPos + CType(printTextFont.GetHeight(e.Graphics) + 3, Integer)
        ' The sum row is the 13th row of the left column, after the twelve input rows.
        str1 = lblSum.Text : str2 = txtSum.Text
        e.Graphics.DrawString(str1, printItemFont, Brushes.Black, xPos, yPos)
        xPos = xPos + 60
        e.Graphics.DrawString(str2, printTextFont, Brushes.Black, xPos, yPos)

        xPos = left
        yPos = yPos + CType(printTextFont.GetHeight(e.Graphics) + 3, Integer)

        ' Second rule. The element column also has 13 rows stepping from topGor, so it ends above
        ' this line.
        e.Graphics.DrawLine(Pens.Black, xPos, yPos, right, yPos)
        yPos = yPos + CType(printTextFont.GetHeight(e.Graphics) + 3, Integer)
        ' linY is one row step below the second rule and becomes the baseline of the credit line.
        Dim linY As Integer = yPos
        '      Элементы
        xPos = right / 3
        Dim linX As Integer = xPos
        ' Jumps back up to the first column row rather than continuing downward.
        yPos = topGor
        str1 = lblSi.Text : str2 = txtSi.Text
        e.Graphics.DrawString(str1, printItemFont, Brushes.Black, xPos, yPos)
        ' Element values sit 70 units right of their labels.
        xPos = xPos + 70
        e.Graphics.DrawString(str2, printTextFont, Brushes.Black, xPos, yPos)

        xPos = linX
        yPos = yPos + CType(printTextFont.GetHeight(e.Graphics) + 3, Integer)
        str1 = lblTi.Text : str2 = txtTi.Text
        e.Graphics.DrawString(str1, printItemFont, Brushes.Black, xPos, yPos)
        xPos = xPos + 70
        e.Graphics.DrawString(str2, printTextFont, Brushes.Black, xPos, yPos)

        xPos = linX
        yPos = yPos + CType(printTextFont.GetHeight(e.Graphics) + 3, Integer)
        str1 = lblAl.Text : str2 = txtAl.Text
        e.Graphics.DrawString(str1, printItemFont, Brushes.Black, xPos, yPos)
        xPos = xPos + 70
        e.Graphics.DrawString(str2, printTextFont, Brushes.Black, xPos, yPos)

        xPos = linX
        yPos = yPos + CType(printTextFont.GetHeight(e.Graphics) + 3, Integer)
        str1 = lblCr.Text : str2 = txtCr.Text
        e.Graphics.DrawString(str1, printItemFont, Brushes.Black, xPos, yPos)
        xPos = xPos + 70
        e.Graphics.DrawString(str2, printTextFont, Brushes.Black, xPos, yPos)

        xPos = linX
        yPos = yPos + CType(printTextFont.GetHeight(e.Graphics) + 3, Integer)
        str1 = lblFei.Text : str2 = txtFei.Text
        e.Graphics.DrawString(str1, printItemFont, Brushes.Black, xPos, yPos)
        xPos = xPos + 70
        e.Graphics.DrawString(str2, printTextFont, Brushes.Black, xPos, yPos)

        xPos = linX
        yPos = yPos + CType(printTextFont.GetHeight(e.Graphics) + 3, Integer)
        str1 = lblFe.Text : str2 = txtFe.Text
        e.Graphics.DrawString(str1, printItemFont, Brushes.Black, xPos, yPos)
        xPos = xPos + 70
        e.Graphics.DrawString(str2, printTextFont, Brushes.Black, xPos, yPos)

        xPos = linX
        yPos = yPos + CType(printTextFont.GetHeight(e.Graphics) + 3, Integer)
        str1 = lblMn.Text : str2 = txtMn.Text
        e.Graphics.DrawString(str1, printItemFont, Brushes.Black, xPos, yPos)
        xPos = xPos + 70
        e.Graphics.DrawString(str2, printTextFont, Brushes.Black, xPos, yPos)

        xPos = linX
        yPos = yPos + CType(printTextFont.GetHeight(e.Graphics) + 3, Integer)
        str1 = lblMg.Text : str2 = txtMg.Text
        e.Graphics.DrawString(str1, printItemFont, Brushes.Black, xPos, yPos)
        xPos = xPos + 70
        e.Graphics.DrawString(str2, printTextFont, Brushes.Black, xPos, yPos)

        xPos = linX
        yPos = yPos + CType(printTextFont.GetHeight(e.Graphics) + 3, Integer)
        str1 = lblCa.Text : str2 = txtCa.Text
        e.Graphics.DrawString(str1, printItemFont, Brushes.Black, xPos, yPos)
        xPos = xPos + 70
        e.Graphics.DrawString(str2, printTextFont, Brushes.Black, xPos, yPos)

        xPos = linX
        yPos = yPos + CType(printTextFont.GetHeight(e.Graphics) + 3, Integer)
        str1 = lblNa.Text : str2 = txtNa.Text
        e.Graphics.DrawString(str1, printItemFont, Brushes.Black, xPos, yPos)
        xPos = xPos + 70
        e.Graphics.DrawString(str2, printTextFont, Brushes.Black, xPos, yPos)

        xPos = linX
        yPos = yPos + CType(printTextFont.GetHeight(e.Graphics) + 3, Integer)
        str1 = lblK.Text : str2 = txtK.Text
        e.Graphics.DrawString(str1, printItemFont, Brushes.Black, xPos, yPos)
        xPos = xPos + 70
        e.Graphics.DrawString(str2, printTextFont, Brushes.Black, xPos, yPos)

        xPos = linX
        yPos = yPos + CType(printTextFont.GetHeight(e.Graphics) + 3, Integer)
        str1 = lblOH.Text : str2 = txtOH.Text
        e.Graphics.DrawString(str1, printItemFont, Brushes.Black, xPos, yPos)
        xPos = xPos + 70
        e.Graphics.DrawString(str2, printTextFont, Brushes.Black, xPos, yPos)

        xPos = linX
        yPos = yPos + CType(printTextFont.GetHeight(e.Graphics) + 3, Integer)
        str1 = lblOcalc.Text : str2 = txtOcalc.Text
        e.Graphics.DrawString(str1, printItemFont, Brushes.Black, xPos, yPos)
        xPos = xPos + 70
        e.Graphics.DrawString(str2, printTextFont, Brushes.Black, xPos, yPos)

        xPos = linX

        yPos = yPos + CType(printTextFont.GetHeight(e.Graphics) + 3, Integer)


        '      Столбец справа
        Dim rightX As Integer = xPos + linX - 80
        xPos = rightX
        ' The right column's four rows also start at topGor, beside the other two columns.
        yPos = topGor

        str1 = lblXfe.Text : str2 = txtXfe.Text
        e.Graphics.DrawString(str1, printItemFont, Brushes.Black, xPos, yPos)
        xPos = xPos + 100
        e.Graphics.DrawString(str2, printTextFont, Brushes.Black, xPos, yPos)

        xPos = rightX
        yPos = yPos + CType(printTextFont.GetHeight(e.Graphics) + 3, Integer)
        str1 = lblXmn.Text : str2 = txtXmn.Text
        e.Graphics.DrawString(str1, printItemFont, Brushes.Black, xPos, yPos)
        xPos = xPos + 100
        e.Graphics.DrawString(str2, printTextFont, Brushes.Black, xPos, yPos)

        xPos = rightX
        yPos = yPos + CType(printTextFont.GetHeight(e.Graphics) + 3, Integer)
        str1 = lblXmg.Text : str2 = txtXmg.Text
        e.Graphics.DrawString(str1, printItemFont, Brushes.Black, xPos, yPos)
        xPos = xPos + 100
        e.Graphics.DrawString(str2, printTextFont, Brushes.Black, xPos, yPos)

        xPos = rightX
        yPos = yPos + CType(printTextFont.GetHeight(e.Graphics) + 3, Integer)
        str1 = lblXca.Text : str2 = txtXca.Text
        e.Graphics.DrawString(str1, printItemFont, Brushes.Black, xPos, yPos)
        xPos = xPos + 100
        e.Graphics.DrawString(str2, printTextFont, Brushes.Black, xPos, yPos)

        xPos = rightX
        yPos = yPos + CType(printTextFont.GetHeight(e.Graphics) + 3, Integer)

        '      Подпись
        yPos = linY
        str1 = "Created by PetroExplorer  "
        ' In a custom format string, / is replaced by the current culture's date separator and MMM
        ' by its abbreviated month name, so the printed text and its length depend on the culture.
        str2 = Format(timeprint, "dd/MMM/yyyy")
        str1 = str1 & str2
        symb = printTextFontItal.SizeInPoints

        ' Same characters × point size width estimate, using the 8-point italic font.
        Dim len As Integer = str1.Length * symb
        ' The +100 moves the text right of a right-aligned position. Example: 37 characters × 8 =
        ' 296 gives 1000 − 296 + 100 = 804.
        xPos = right - len + 100
        e.Graphics.DrawString(str1, printTextFontItal, Brushes.Black, xPos, yPos)

        '      Конец
        printHFont.Dispose() : printTextFontItal.Dispose() : printTextFont.Dispose() : printItemFont.Dispose()
        ' Tells the print system this is the last page, so PrintCardPage runs once per print or
        ' preview.
        e.HasMorePages = False
    End Sub
    ''' <summary>
    ''' Printing itself is delegated to PrintingCard; this handler only updates the main form's
    ''' status label first.
    ''' </summary>
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        frmMain.tslblInfo.Text = "Печать карточки анализа"
        PrintingCard()
    End Sub
    Private Sub btnPrevPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrevPrint.Click
        ' A new PrintDocument on each click means PrintCardPage is attached only once per
        ' document, so repeated previews don't stack handlers.
        PrintCard = New Drawing.Printing.PrintDocument
        ' Without a prior page setup, the document keeps the printer's default page settings.
        If PrintSetup IsNot Nothing Then PrintCard.DefaultPageSettings = PrintSetup  'используются настройки печати

        Dim PrintPreviewDialog1 As New PrintPreviewDialog
        AddHandler PrintCard.PrintPage, AddressOf PrintCardPage
        PrintPreviewDialog1.Document = PrintCard
        ' The modal preview calls PrintCardPage to render the page, and the dialog is disposed
        ' once it closes.
        PrintPreviewDialog1.ShowDialog()
        PrintPreviewDialog1.Dispose()
    End Sub
    Private Sub btnSetPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSetPrint.Click
        ' Replacing PrintSetup on every click discards earlier choices, so each dialog opens at
        ' landscape with 1-inch margins. The dialog's result is ignored, and PrintSetup keeps
        ' whatever state it has when the dialog closes.
        PrintSetup = New System.Drawing.Printing.PageSettings
        PrintSetup.Landscape = True
        ' Margins are in hundredths of an inch, so 100 on each side is one inch.
        PrintSetup.Margins = New Printing.Margins(100, 100, 100, 100)

        Dim PageSetupDialog1 As New PageSetupDialog
        PageSetupDialog1.PageSettings = PrintSetup
        ' The dialog edits the PageSettings object referenced by PrintSetup, which a later preview
        ' copies into its new PrintDocument.
        PageSetupDialog1.ShowDialog()
    End Sub
#End Region
End Class
