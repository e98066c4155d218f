' Prints a one-page card of a pyroxene analysis from the text of this form's labels and text
' boxes, which are drawn at fixed offsets down and across the page in a single PrintPage handler.
' The page has a title, the sample fields with word-wrapped descriptions, a three-column block of
' values, a three-column block of mineral values, the group and sort rows and a dated footer, with
' horizontal rules between sections. The preview button builds a new PrintDocument, applies the
' shared PrintSetup page settings when the setup button has created them, and wires PrintCardPage
' to it. Clicking the setup button before previewing is what gives landscape and 100-unit margins;
' otherwise the printer defaults are used. The print button only updates the main form's status
' text and calls PrintingCard.
Imports ADODB

Partial Public Class frmPyr
    Inherits System.Windows.Forms.Form

#Region "Печать"

    ''' <summary>
    ''' Draws the whole card on one page. Every position is an integer in page units, worked out
    ''' from the margin bounds plus fixed offsets, and each row moves down by one line of the field
    ''' font plus 3. Nothing is measured against the bottom margin and HasMorePages is always set to
    ''' False, so rows that run past the page end are not carried onto a further page.
    ''' </summary>
    Sub PrintCardPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        Dim Today As Date = Date.Today
        Dim Row As String

        ' These four fonts are created each time a page is printed and disposed at the end of this
        ' method, so nothing may keep a reference to them after it returns.
        Dim fntLabel As New Font("Arial", 12, FontStyle.Bold)
        Dim fntListHead As New Font("Times", 8, FontStyle.Italic)
        Dim fntField As New Font("Arial", 10, FontStyle.Regular)
        Dim fntLabelSmall As New Font("Sans Serif", 10, FontStyle.Bold)

        Dim xpos1 As Integer
        Dim ypos1 As Integer
        Dim ypos2 As Integer

        Dim yLabel As Integer
        Dim xLabel As Integer

        Dim sLabel As String
        Dim sField As String

        Dim sLength1 As Integer
        Dim Sym_Width As Integer
        Dim sLength2 As Integer

        Dim Describe As String
        Dim Date_Row As String

        Dim MR As Integer
        Dim max_length As Integer
        Dim split_idx As Integer
        Dim s_Left As String
        Dim s_Right As String

        Dim marginLeft As Integer
        Dim marginRight As Integer
        Dim marginTop As Integer
        Dim marginBottom As Integer
        ' The margin bounds come from the document's page settings, so landscape or the margins
        ' chosen in the setup dialog move every item on the card.
        marginLeft = e.MarginBounds.Left
        marginRight = e.MarginBounds.Right
        marginTop = e.MarginBounds.Top
        marginBottom = e.MarginBounds.Bottom


        yLabel = marginTop


        xLabel = marginLeft


        Row = "Анализы пироксенов"
        e.Graphics.DrawString(Row, fntLabel, Brushes.Black, xLabel, yLabel)

        xLabel = marginLeft
        ' The title gets a fixed 50-unit gap below it instead of a gap based on the font height.
        yLabel = yLabel + 50
        sLabel = lblSampNo.Text
        sField = txtSampNo.Text
        e.Graphics.DrawString(sLabel, fntLabelSmall, Brushes.Black, xLabel, yLabel)
        ' SizeInPoints is a Single and is rounded into an Integer here, so a 10-point font counts
        ' as 10 units for each character in the rough width estimates.
        Sym_Width = fntLabelSmall.SizeInPoints
        sLength1 = sLabel.Length * Sym_Width
        ' The value always starts 100 units right of the left margin, whatever the label's length,
        ' so a label wider than that is overdrawn by its value.
        xLabel = xLabel + 100

        e.Graphics.DrawString(sField, fntField, Brushes.Black, xLabel, yLabel)

        xLabel = marginLeft
        ' GetHeight returns a fractional line height in the page's units, and adding it to an
        ' Integer rounds the total, so each row step is about one line plus 3.
        yLabel = yLabel + fntField.GetHeight(e.Graphics) + 3
        sLabel = lblDescr1.Text
        sField = txtDescr1.Text
        e.Graphics.DrawString(sLabel, fntLabelSmall, Brushes.Black, xLabel, yLabel)
        Sym_Width = fntLabelSmall.SizeInPoints
        sLength1 = sLabel.Length * Sym_Width
        xLabel = xLabel + 100
        ' The description wraps on a rough width: its character count times the field font's point
        ' size, added to its starting x.
        Sym_Width = fntField.SizeInPoints
        sLength2 = (sField.Length * Sym_Width) + xLabel
        ' Example: with xLabel 200, marginRight 1000 and width 10, a 120-character text is
        ' estimated at 1400 and goes past the margin, so MR = 800 and max_length = 80. The text is
        ' cut at the first space at index 80 or later, that left part is drawn, y moves down one
        ' line, and the rest (about 40 characters, estimated at 600) leaves the loop and is drawn
        ' below.
        While sLength2 > marginRight
            MR = marginRight - xLabel
            max_length = MR / Sym_Width
            ' The search starts at the estimated number of characters that fit, so the cut comes
            ' at the first word break after that point and the drawn line can be a little longer
            ' than the estimate.
            split_idx = sField.IndexOf(" ", max_length)
            ' When no space follows the break point, the loop stops and the whole remainder is
            ' drawn on one line, even if it runs past the right margin.
            If split_idx < 0 Then Exit While
            ' The cut is made at the space itself, so each continuation line begins with that
            ' space.
            s_Right = sField.Substring(split_idx)
            s_Left = sField.Remove(split_idx)
            e.Graphics.DrawString(s_Left, fntField, Brushes.Black, xLabel, yLabel)
            yLabel = yLabel + fntField.GetHeight(e.Graphics)
            sField = s_Right
            ' The width is estimated again for the remainder only; the loop ends once that
            ' estimate fits or no space is left.
            sLength2 = (sField.Length * Sym_Width) + xLabel
        End While
        e.Graphics.DrawString(sField, fntField, Brushes.Black, xLabel, yLabel)

        xLabel = marginLeft
        yLabel = yLabel + fntField.GetHeight(e.Graphics) + 3
        sLabel = lblAnlNo.Text
        sField = txtAnlNo.Text
        e.Graphics.DrawString(sLabel, fntLabelSmall, Brushes.Black, xLabel, yLabel)
        Sym_Width = fntLabelSmall.SizeInPoints
        sLength1 = sLabel.Length * Sym_Width
        xLabel = xLabel + 100
        e.Graphics.DrawString(sField, fntField, Brushes.Black, xLabel, yLabel)

        xLabel = marginLeft
        yLabel = yLabel + fntField.GetHeight(e.Graphics) + 3
        sLabel = lblDescr2.Text
        sField = txtDescr2.Text
        e.Graphics.DrawString(sLabel, fntLabelSmall, Brushes.Black, xLabel, yLabel)
        Sym_Width = fntLabelSmall.SizeInPoints
        sLength1 = sLabel.Length * Sym_Width
        xLabel = xLabel + 100
        ' Same wrapping as for the first description, with the same width estimate and the same
        ' cut rule.
        Sym_Width = fntField.SizeInPoints
        sLength2 = (sField.Length * Sym_Width) + xLabel
        While sLength2 > marginRight
            MR = marginRight - xLabel
            max_length = MR / Sym_Width
            split_idx = sField.IndexOf(" ", max_length)
            If split_idx < 0 Then Exit While
            s_Right = sField.Substring(split_idx)
            s_Left = sField.Remove(split_idx)
            e.Graphics.DrawString(s_Left, fntField, Brushes.Black, xLabel, yLabel)
            yLabel = yLabel + fntField.GetHeight(e.Graphics)
            sField = s_Right
            sLength2 = (sField.Length * Sym_Width) + xLabel
        End While
        e.Graphics.DrawString(sField, fntField, Brushes.Black, xLabel, yLabel)

        xLabel = marginLeft
        yLabel = yLabel + fntField.GetHeight(e.Graphics) + 3
        ' The rule sits one line plus 3 below the last description line, and the next block starts
        ' one more line lower.
        e.Graphics.DrawLine(Pens.Black, xLabel, yLabel, marginRight, yLabel)

        xLabel = marginLeft
        yLabel = yLabel + fntField.GetHeight(e.Graphics) + 3
        ' ypos1 holds the top of the three-column value block, so the second and third columns can
        ' return to this height after the first is drawn.
        ypos1 = yLabel

        sLabel = lblInput1.Text
        sField = txtInput1.Text
        e.Graphics.DrawString(sLabel, fntLabelSmall, Brushes.Black, xLabel, yLabel)
        ' Labels in this first column get a 60-unit offset to their values.
        xLabel = xLabel + 60
        e.Graphics.DrawString(sField, fntField, Brushes.Black, xLabel, yLabel)

        xLabel = marginLeft
        yLabel = yLabel + fntField.GetHeight(e.Graphics) + 3
        sLabel = lblInput2.Text
        sField = txtInput2.Text
        e.Graphics.DrawString(sLabel, fntLabelSmall, Brushes.Black, xLabel, yLabel)
        xLabel = xLabel + 60
        e.Graphics.DrawString(sField, fntField, Brushes.Black, xLabel, yLabel)

        xLabel = marginLeft
        yLabel = yLabel + fntField.GetHeight(e.Graphics) + 3
        sLabel = lblInput3.Text
        sField = txtInput3.Text
        e.Graphics.DrawString(sLabel, fntLabelSmall, Brushes.Black, xLabel, yLabel)
        xLabel = xLabel + 60
        e.Graphics.DrawString(sField, fntField, Brushes.Black, xLabel, yLabel)

        xLabel = marginLeft
        yLabel = yLabel + fntField.GetHeight(e.Graphics) + 3
        sLabel = lblInput4.Text
        sField = txtInput4.Text
        e.Graphics.DrawString(sLabel, fntLabelSmall, Brushes.Black, xLabel, yLabel)
        xLabel = xLabel + 60
        e.Graphics.DrawString(sField, fntField, Brushes.Black, xLabel, yLabel)

        xLabel = marginLeft
        yLabel = yLabel + fntField.GetHeight(e.Graphics) + 3
        sLabel = lblInput5.Text
        sField = txtInput5.Text
        e.Graphics.DrawString(sLabel, fntLabelSmall, Brushes.Black, xLabel, yLabel)
        xLabel = xLabel + 60
        e.Graphics.DrawString(sField, fntField, Brushes.Black, xLabel, yLabel)

        xLabel = marginLeft
        yLabel = yLabel + fntField.GetHeight(e.Graphics) + 3
        sLabel = lblInput6.Text
        sField = txtInput6.Text
        e.Graphics.DrawString(sLabel, fntLabelSmall, Brushes.Black, xLabel, yLabel)
        xLabel = xLabel + 60
        e.Graphics.DrawString(sField, fntField, Brushes.Black, xLabel, yLabel)

        xLabel = marginLeft
        yLabel = yLabel + fntField.GetHeight(e.Graphics) + 3
        sLabel = lblInput7.Text
        sField = txtInput7.Text
        e.Graphics.DrawString(sLabel, fntLabelSmall, Brushes.Black, xLabel, yLabel)
        xLabel = xLabel + 60
        e.Graphics.DrawString(sField, fntField, Brushes.Black, xLabel, yLabel)

        xLabel = marginLeft
        yLabel = yLabel + fntField.GetHeight(e.Graphics) + 3
        sLabel = lblInput8.Text
        sField = txtInput8.Text
        e.Graphics.DrawString(sLabel, fntLabelSmall, Brushes.Black, xLabel, yLabel)
        xLabel = xLabel + 60
        e.Graphics.DrawString(sField, fntField, Brushes.Black, xLabel, yLabel)

        xLabel = marginLeft
        yLabel = yLabel + fntField.GetHeight(e.Graphics) + 3
        sLabel = lblInput9.Text
        sField = txtInput9.Text
        e.Graphics.DrawString(sLabel, fntLabelSmall, Brushes.Black, xLabel, yLabel)
        xLabel = xLabel + 60
        e.Graphics.DrawString(sField, fntField, Brushes.Black, xLabel, yLabel)

        xLabel = marginLeft
        yLabel = yLabel + fntField.GetHeight(e.Graphics) + 3
        sLabel = lblInput10.Text
        sField = txtInput10.Text
        e.Graphics.DrawString(sLabel, fntLabelSmall, Brushes.Black, xLabel, yLabel)
        xLabel = xLabel + 60
        e.Graphics.DrawString(sField, fntField, Brushes.Black, xLabel, yLabel)

        xLabel = marginLeft
        yLabel = yLabel + fntField.GetHeight(e.Graphics) + 3
        sLabel = lblInput11.Text
        sField = txtInput11.Text
        e.Graphics.DrawString(sLabel, fntLabelSmall, Brushes.Black, xLabel, yLabel)
        xLabel = xLabel + 60
        e.Graphics.DrawString(sField, fntField, Brushes.Black, xLabel, yLabel)

        xLabel = marginLeft
        yLabel = yLabel + fntField.GetHeight(e.Graphics) + 3
        sLabel = lblSum.Text
        sField = txtSum.Text
        e.Graphics.DrawString(sLabel, fntLabelSmall, Brushes.Black, xLabel, yLabel)
        xLabel = xLabel + 60
        e.Graphics.DrawString(sField, fntField, Brushes.Black, xLabel, yLabel)

        xLabel = marginLeft
        yLabel = yLabel + fntField.GetHeight(e.Graphics) + 3
        e.Graphics.DrawLine(Pens.Black, xLabel, yLabel, marginRight, yLabel)

        yLabel = yLabel + fntField.GetHeight(e.Graphics) + 3
        ' ypos2 is taken from the end of the first column only. That column has 12 rows, against
        ' 11 and 4 in the other two, so adding rows to the other columns without matching the
        ' first would make them run into the rule above and the block below.
        ypos2 = yLabel

        ' The second column starts at one third of the right margin coordinate, not one third of
        ' the printable width; for example, marginRight 1000 gives x 333 after rounding.
        xLabel = marginRight / 3
        xpos1 = xLabel
        yLabel = ypos1
        sLabel = lblSi.Text
        sField = txtSi.Text
        e.Graphics.DrawString(sLabel, fntLabelSmall, Brushes.Black, xLabel, yLabel)
        xLabel = xLabel + 60
        e.Graphics.DrawString(sField, fntField, Brushes.Black, xLabel, yLabel)

        xLabel = xpos1
        yLabel = yLabel + fntField.GetHeight(e.Graphics) + 3
        sLabel = lblTi.Text
        sField = txtTi.Text
        e.Graphics.DrawString(sLabel, fntLabelSmall, Brushes.Black, xLabel, yLabel)
        xLabel = xLabel + 60
        e.Graphics.DrawString(sField, fntField, Brushes.Black, xLabel, yLabel)

        xLabel = xpos1
        yLabel = yLabel + fntField.GetHeight(e.Graphics) + 3
        sLabel = lblAl.Text
        sField = txtAl.Text
        e.Graphics.DrawString(sLabel, fntLabelSmall, Brushes.Black, xLabel, yLabel)
        xLabel = xLabel + 60
        e.Graphics.DrawString(sField, fntField, Brushes.Black, xLabel, yLabel)

        xLabel = xpos1
        yLabel = yLabel + fntField.GetHeight(e.Graphics) + 3
        sLabel = lblCr.Text
        sField = txtCr.Text
        e.Graphics.DrawString(sLabel, fntLabelSmall, Brushes.Black, xLabel, yLabel)
        xLabel = xLabel + 60
        e.Graphics.DrawString(sField, fntField, Brushes.Black, xLabel, yLabel)

        xLabel = xpos1
        yLabel = yLabel + fntField.GetHeight(e.Graphics) + 3
        sLabel = lblFei.Text
        sField = txtFei.Text
        e.Graphics.DrawString(sLabel, fntLabelSmall, Brushes.Black, xLabel, yLabel)
        xLabel = xLabel + 60
        e.Graphics.DrawString(sField, fntField, Brushes.Black, xLabel, yLabel)

        xLabel = xpos1
        yLabel = yLabel + fntField.GetHeight(e.Graphics) + 3
        sLabel = lblFe.Text
        sField = txtFe.Text
        e.Graphics.DrawString(sLabel, fntLabelSmall, Brushes.Black, xLabel, yLabel)
        xLabel = xLabel + 60
        e.Graphics.DrawString(sField, fntField, Brushes.Black, xLabel, yLabel)

        xLabel = xpos1
        yLabel = yLabel + fntField.GetHeight(e.Graphics) + 3
        sLabel = lblMn.Text
        sField = txtMn.Text
        e.Graphics.DrawString(sLabel, fntLabelSmall, Brushes.Black, xLabel, yLabel)
        xLabel = xLabel + 60
        e.Graphics.DrawString(sField, fntField, Brushes.Black, xLabel, yLabel)

        xLabel = xpos1
        yLabel = yLabel + fntField.GetHeight(e.Graphics) + 3
        sLabel = lblMg.Text
        sField = txtMg.Text
        e.Graphics.DrawString(sLabel, fntLabelSmall, Brushes.Black, xLabel, yLabel)
        xLabel = xLabel + 60
        e.Graphics.DrawString(sField, fntField, Brushes.Black, xLabel, yLabel)

        xLabel = xpos1
        yLabel = yLabel + fntField.GetHeight(e.Graphics) + 3
        sLabel = lblCa.Text
        sField = txtCa.Text
        e.Graphics.DrawString(sLabel, fntLabelSmall, Brushes.Black, xLabel, yLabel)
        xLabel = xLabel + 60
        e.Graphics.DrawString(sField, fntField, Brushes.Black, xLabel, yLabel)

        xLabel = xpos1
        yLabel = yLabel + fntField.GetHeight(e.Graphics) + 3
        sLabel = lblNa.Text
        sField = txtNa.Text
        e.Graphics.DrawString(sLabel, fntLabelSmall, Brushes.Black, xLabel, yLabel)
        xLabel = xLabel + 60
        e.Graphics.DrawString(sField, fntField, Brushes.Black, xLabel, yLabel)

        xLabel = xpos1
        yLabel = yLabel + fntField.GetHeight(e.Graphics) + 3
        sLabel = lblK.Text
        sField = txtK.Text
        e.Graphics.DrawString(sLabel, fntLabelSmall, Brushes.Black, xLabel, yLabel)
        xLabel = xLabel + 60
        e.Graphics.DrawString(sField, fntField, Brushes.Black, xLabel, yLabel)

        xLabel = xpos1
        yLabel = yLabel + fntField.GetHeight(e.Graphics) + 3
        ' xLabel was just reset to xpos1, so this doubles the second column's x: 333 becomes 666
        ' for the third column.
        xpos1 = xpos1 + xLabel
        xLabel = xpos1
        yLabel = ypos1
        sLabel = lblXfe.Text
        sField = txtXfe.Text
        e.Graphics.DrawString(sLabel, fntLabelSmall, Brushes.Black, xLabel, yLabel)
        ' The third column uses a 100-unit offset between label and value, wider than the 60 used
        ' in the first two columns.
        xLabel = xLabel + 100
        e.Graphics.DrawString(sField, fntField, Brushes.Black, xLabel, yLabel)

        xLabel = xpos1
        yLabel = yLabel + fntField.GetHeight(e.Graphics) + 3
        sLabel = lblXmn.Text
        sField = txtXmn.Text
        e.Graphics.DrawString(sLabel, fntLabelSmall, Brushes.Black, xLabel, yLabel)
        xLabel = xLabel + 100
        e.Graphics.DrawString(sField, fntField, Brushes.Black, xLabel, yLabel)

        xLabel = xpos1
        yLabel = yLabel + fntField.GetHeight(e.Graphics) + 3
        sLabel = lblXmg.Text
        sField = txtXmg.Text
        e.Graphics.DrawString(sLabel, fntLabelSmall, Brushes.Black, xLabel, yLabel)
        xLabel = xLabel + 100
        e.Graphics.DrawString(sField, fntField, Brushes.Black, xLabel, yLabel)

        xLabel = xpos1
        yLabel = yLabel + fntField.GetHeight(e.Graphics) + 3
        sLabel = lblXca.Text
        sField = txtXca.Text
        e.Graphics.DrawString(sLabel, fntLabelSmall, Brushes.Black, xLabel, yLabel)
        xLabel = xLabel + 100
        e.Graphics.DrawString(sField, fntField, Brushes.Black, xLabel, yLabel)



        xLabel = xpos1
        yLabel = yLabel + fntField.GetHeight(e.Graphics) + 3

        xLabel = marginLeft
        yLabel = yLabel + fntField.GetHeight(e.Graphics) + 3
        ' The mineral block starts at ypos2, below the second rule, whatever y the value columns
        ' ended at. Its left column uses a 140-unit label offset.
        yLabel = ypos2
        sLabel = lblMin1.Text
        sField = txtMin1.Text
        e.Graphics.DrawString(sLabel, fntLabelSmall, Brushes.Black, xLabel, yLabel)
        xLabel = xLabel + 140
        e.Graphics.DrawString(sField, fntField, Brushes.Black, xLabel, yLabel)

        xLabel = marginLeft
        yLabel = yLabel + fntField.GetHeight(e.Graphics) + 3
        sLabel = lblMin2.Text
        sField = txtMin2.Text
        e.Graphics.DrawString(sLabel, fntLabelSmall, Brushes.Black, xLabel, yLabel)
        xLabel = xLabel + 140
        e.Graphics.DrawString(sField, fntField, Brushes.Black, xLabel, yLabel)

        xLabel = marginLeft
        yLabel = yLabel + fntField.GetHeight(e.Graphics) + 3
        sLabel = lblMin3.Text
        sField = txtMin3.Text
        e.Graphics.DrawString(sLabel, fntLabelSmall, Brushes.Black, xLabel, yLabel)
        xLabel = xLabel + 140
        e.Graphics.DrawString(sField, fntField, Brushes.Black, xLabel, yLabel)

        xLabel = marginLeft
        yLabel = yLabel + fntField.GetHeight(e.Graphics) + 3
        sLabel = lblMin4.Text
        sField = txtMin4.Text
        e.Graphics.DrawString(sLabel, fntLabelSmall, Brushes.Black, xLabel, yLabel)
        xLabel = xLabel + 140
        e.Graphics.DrawString(sField, fntField, Brushes.Black, xLabel, yLabel)

        xLabel = marginLeft
        yLabel = yLabel + fntField.GetHeight(e.Graphics) + 3
        sLabel = lblMin5.Text
        sField = txtMin5.Text
        e.Graphics.DrawString(sLabel, fntLabelSmall, Brushes.Black, xLabel, yLabel)
        xLabel = xLabel + 140
        e.Graphics.DrawString(sField, fntField, Brushes.Black, xLabel, yLabel)

        xLabel = marginLeft
        yLabel = yLabel + fntField.GetHeight(e.Graphics) + 3
        sLabel = lblMin6.Text
        sField = txtMin6.Text
        e.Graphics.DrawString(sLabel, fntLabelSmall, Brushes.Black, xLabel, yLabel)
        xLabel = xLabel + 140
        e.Graphics.DrawString(sField, fntField, Brushes.Black, xLabel, yLabel)

        xLabel = marginLeft
        yLabel = yLabel + fntField.GetHeight(e.Graphics) + 3

        ' The second mineral column is placed 50 units right of the second value column; for
        ' example, marginRight 1000 gives 383. Its values sit 120 units right of their labels.
        xLabel = (marginRight / 3) + 50
        xpos1 = xLabel
        yLabel = ypos2
        sLabel = lblMin7.Text
        sField = txtMin7.Text
        e.Graphics.DrawString(sLabel, fntLabelSmall, Brushes.Black, xLabel, yLabel)
        xLabel = xLabel + 120
        e.Graphics.DrawString(sField, fntField, Brushes.Black, xLabel, yLabel)

        xLabel = xpos1
        yLabel = yLabel + fntField.GetHeight(e.Graphics) + 3
        sLabel = lblMin8.Text
        sField = txtMin8.Text
        e.Graphics.DrawString(sLabel, fntLabelSmall, Brushes.Black, xLabel, yLabel)
        xLabel = xLabel + 120
        e.Graphics.DrawString(sField, fntField, Brushes.Black, xLabel, yLabel)

        xLabel = xpos1
        yLabel = yLabel + fntField.GetHeight(e.Graphics) + 3
        sLabel = lblMin9.Text
        sField = txtMin9.Text
        e.Graphics.DrawString(sLabel, fntLabelSmall, Brushes.Black, xLabel, yLabel)
        xLabel = xLabel + 120
        e.Graphics.DrawString(sField, fntField, Brushes.Black, xLabel, yLabel)

        xLabel = xpos1
        yLabel = yLabel + fntField.GetHeight(e.Graphics) + 3
        sLabel = lblSummin.Text
        sField = txtSummin.Text
        e.Graphics.DrawString(sLabel, fntLabelSmall, Brushes.Black, xLabel, yLabel)
        xLabel = xLabel + 120
        e.Graphics.DrawString(sField, fntField, Brushes.Black, xLabel, yLabel)

        xLabel = xpos1
        yLabel = yLabel + fntField.GetHeight(e.Graphics) + 3
        sLabel = lblDif.Text
        sField = txtDif.Text
        e.Graphics.DrawString(sLabel, fntLabelSmall, Brushes.Black, xLabel, yLabel)
        xLabel = xLabel + 120
        e.Graphics.DrawString(sField, fntField, Brushes.Black, xLabel, yLabel)

        xLabel = xpos1
        yLabel = yLabel + fntField.GetHeight(e.Graphics) + 3

        ' xLabel equals xpos1 at this point, so this gives 2 × xpos1 − 100; 383 gives 666, which
        ' lines the third mineral column up with the third value column.
        xLabel = xpos1 + xLabel - 100
        xpos1 = xLabel
        yLabel = ypos2
        sLabel = lblEnst.Text
        sField = txtEnst.Text
        e.Graphics.DrawString(sLabel, fntLabelSmall, Brushes.Black, xLabel, yLabel)
        xLabel = xLabel + 100
        e.Graphics.DrawString(sField, fntField, Brushes.Black, xLabel, yLabel)

        xLabel = xpos1
        yLabel = yLabel + fntField.GetHeight(e.Graphics) + 3
        sLabel = lblFslt.Text
        sField = txtFslt.Text
        e.Graphics.DrawString(sLabel, fntLabelSmall, Brushes.Black, xLabel, yLabel)
        xLabel = xLabel + 100
        e.Graphics.DrawString(sField, fntField, Brushes.Black, xLabel, yLabel)

        xLabel = xpos1
        yLabel = yLabel + fntField.GetHeight(e.Graphics) + 3
        sLabel = lblWoll.Text
        sField = txtWoll.Text
        e.Graphics.DrawString(sLabel, fntLabelSmall, Brushes.Black, xLabel, yLabel)
        xLabel = xLabel + 100
        e.Graphics.DrawString(sField, fntField, Brushes.Black, xLabel, yLabel)

        xLabel = xpos1
        yLabel = yLabel + fntField.GetHeight(e.Graphics) + 3
        sLabel = lblJad.Text
        sField = txtJad.Text
        e.Graphics.DrawString(sLabel, fntLabelSmall, Brushes.Black, xLabel, yLabel)
        xLabel = xLabel + 100
        e.Graphics.DrawString(sField, fntField, Brushes.Black, xLabel, yLabel)

        xLabel = xpos1
        yLabel = yLabel + fntField.GetHeight(e.Graphics) + 3
        sLabel = lblEgir.Text
        sField = txtEgir.Text
        e.Graphics.DrawString(sLabel, fntLabelSmall, Brushes.Black, xLabel, yLabel)
        xLabel = xLabel + 100
        e.Graphics.DrawString(sField, fntField, Brushes.Black, xLabel, yLabel)

        ' This is the sixth row of the third mineral column, so the column has as many rows as the
        ' left column (six) and one more than the middle one (five).
        xLabel = xpos1
        yLabel = yLabel + fntField.GetHeight(e.Graphics) + 3

        sLabel = lblCmf.Text
        sField = txtCmf.Text
        e.Graphics.DrawString(sLabel, fntLabelSmall, Brushes.Black, xLabel, yLabel)
        xLabel = xLabel + 100
        e.Graphics.DrawString(sField, fntField, Brushes.Black, xLabel, yLabel)

        xLabel = xpos1
        yLabel = yLabel + fntField.GetHeight(e.Graphics) + 3

        ' The rule below the mineral block uses the y reached by the third mineral column. That is
        ' right only while this column has at least as many rows as the other two mineral columns.
        xLabel = marginLeft
        e.Graphics.DrawLine(Pens.Black, xLabel, yLabel, marginRight, yLabel)

        ' The group and sort rows start again at the left margin, with a 100-unit offset to their
        ' values.
        yLabel = yLabel + fntField.GetHeight(e.Graphics) + 3
        sLabel = lblGroup.Text
        sField = txtGroup.Text
        e.Graphics.DrawString(sLabel, fntLabelSmall, Brushes.Black, xLabel, yLabel)
        xLabel = xLabel + 100
        e.Graphics.DrawString(sField, fntField, Brushes.Black, xLabel, yLabel)

        xLabel = marginLeft
        yLabel = yLabel + fntField.GetHeight(e.Graphics) + 3
        sLabel = lblSort.Text
        sField = txtSort.Text
        e.Graphics.DrawString(sLabel, fntLabelSmall, Brushes.Black, xLabel, yLabel)
        xLabel = xLabel + 100
        e.Graphics.DrawString(sField, fntField, Brushes.Black, xLabel, yLabel)

        xLabel = marginLeft
        yLabel = yLabel + fntField.GetHeight(e.Graphics) + 3
        e.Graphics.DrawLine(Pens.Black, xLabel, yLabel, marginRight, yLabel)

        yLabel = yLabel + fntField.GetHeight(e.Graphics) + 3
        ' The footer is a fixed credit string followed by today's date. The month is written as
        ' the abbreviated name of the current culture, so the footer's length can change with the
        ' system language.
        Describe = "Created by PetroExplorer  "
        Date_Row = Format(Today, "dd/MMM/yyyy")
        Describe = Describe + Date_Row
        Sym_Width = fntListHead.SizeInPoints
        ' The footer is right-aligned on an estimate of its width, using the 8-point list font:
        ' about 37 characters give 296 units, so marginRight 1000 puts it at x 804. The +100
        ' shifts it past the estimated right edge, because the real glyphs are narrower than one
        ' em.
        sLength1 = Describe.Length * Sym_Width
        xLabel = marginRight - sLength1 + 100
        e.Graphics.DrawString(Describe, fntListHead, Brushes.Black, xLabel, yLabel)
        ' Only one page is ever printed; any content below the page end is lost rather than moved
        ' to a second page.
        e.HasMorePages = False

        fntLabel.Dispose()
        fntListHead.Dispose()
        fntField.Dispose()
        fntLabelSmall.Dispose()

    End Sub

    ''' <summary>
    ''' A new PrintDocument is built on every click, so PrintCardPage is attached exactly once to
    ''' the document being previewed. The page settings from the setup button are applied only when
    ''' they exist.
    ''' </summary>
    Private Sub btnPrevPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrevPrint.Click

        PrintCard = New Printing.PrintDocument
        If PrintSetup IsNot Nothing Then PrintCard.DefaultPageSettings = PrintSetup
        Dim preView As New PrintPreviewDialog

        ' The handler must be attached before the dialog is shown, because the preview renders
        ' pages while it opens and calls PrintCardPage for each one.
        AddHandler PrintCard.PrintPage, AddressOf Me.PrintCardPage
        preView.Document = PrintCard
        preView.ShowDialog()
        ' The preview dialog is modal, so it is disposed only after the user closes it.
        preView.Dispose()

    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click

        ' Shows a status message on the main form, then hands off to PrintingCard.
        frmMain.tslblInfo.Text = "Печать карточки анализа"
        PrintingCard()

    End Sub

    Private Sub btnSetPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSetPrint.Click

        ' Each click starts from fresh settings (landscape, 100-unit margins on all four sides),
        ' so choices made in an earlier setup dialog are dropped. The dialog edits this object
        ' directly, and its result is not checked, so PrintSetup stays set after either OK or
        ' Cancel and is used by the next preview.
        PrintSetup = New Printing.PageSettings
        PrintSetup.Landscape = True
        PrintSetup.Margins = New Printing.Margins(100, 100, 100, 100)
        Dim pageSetupDialog As New PageSetupDialog
        pageSetupDialog.PageSettings = PrintSetup
        pageSetupDialog.ShowDialog()

    End Sub

#End Region

End Class
