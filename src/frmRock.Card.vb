' Prints a one-page card of a rock sample's analysis: PrintCardPage is a PrintPage handler that
' reads the current Text of the form's labels and text boxes and draws each as a label/value pair
' on the page's Graphics. Layout is one top-down pass driven by two running coordinates, xPos and
' yPos, and most rows advance yPos by the text font's height plus 3. A caption, the sample number,
' the analysis number and two wrapped descriptions come first, followed by a rule and a block of
' three side-by-side columns that all restart at a saved top coordinate. A second rule follows,
' then a second block of three columns plus a dated author mark. The fonts are created at the
' start and disposed at the end, and HasMorePages is set to False, so one call always produces a
' single page.
Partial Public Class frmRock
    Inherits System.Windows.Forms.Form

    '********************* Печать *************************
    Public Sub PrintCardPage(ByVal sender As Object, ByVal e As Drawing.Printing.PrintPageEventArgs)
        ' Today carries only the local date with a zero time part; it is used solely for the date
        ' in the author mark near the end.
        Dim dat As Date = Today
        Dim strDate As String
        ' xMarg and yMarg are the left and top margin edges where the layout starts, and xRight is
        ' both the wrap limit for descriptions and the end point of the horizontal rules.
        Dim xMarg, yMarg, xRight, yBottom As Integer
        Dim fCaption As Font
        Dim fFieldName As Font
        Dim fText, fLabel As Font
        Dim xPos As Integer
        Dim yPos As Integer
        Dim strLabel As String
        Dim labelWidth As Integer
        Dim strText As String
        Dim intFontSize As Integer
        ' Despite its name, this holds a character index: the estimated count of characters that
        ' fit between xPos and xRight, used as the starting point for the search for a word break.
        Dim outOfTheRectangle As Integer
        Dim textLength As Integer
        ' xPos1 and yPos1 hold the x of the middle column and the top y of the first column block,
        ' yPos2 holds the top y of the second block, and xPos2 holds the x of a right-hand column;
        ' later rows return to them so that columns line up side by side.
        Dim xPos1, yPos1 As Integer
        Dim yPos2 As Integer
        Dim xPos2 As Integer
        Dim textToPrint As String
        Dim textPart As String
        Dim partBreakPosition As Integer
        Dim strAuthor As String
        Dim lineHeight As Integer

        ' MarginBounds is given in hundredths of an inch, which are also the default units of the
        ' print Graphics, so fixed offsets such as 100 or 60 below are roughly one inch and 0.6
        ' inch on paper.
        xMarg = e.MarginBounds.Left
        xRight = e.MarginBounds.Right
        yMarg = e.MarginBounds.Top
        yBottom = e.MarginBounds.Bottom

        ' The four fonts are created anew for each page and disposed at the end of the handler;
        ' fLabel is used for every field name, fText for every value, fFieldName only for the
        ' author mark.
        fCaption = New Font("Arial", 12, FontStyle.Bold)
        fFieldName = New Font("Times", 8, FontStyle.Italic)
        fText = New Font("Arial", 10, FontStyle.Regular)
        fLabel = New Font("Sans Serif", 10, FontStyle.Bold)
        ''''''''''''''''''''''''''' Название таблицы

        xPos = xMarg
        ' The caption is drawn in the top-left corner of the margin rectangle, and every later row
        ' is positioned relative to this point.
        yPos = yMarg
        strLabel = "Анализы пород"
        e.Graphics.DrawString(strLabel, fCaption, Brushes.Black, xPos, yPos)

        ''''''''''''''''''''''''''''  Шифр пробы
        xPos = xMarg
        ' A fixed gap of 50 units (about half an inch) separates the caption from the first field
        ' row, instead of a font-height step.
        yPos = yPos + 50

        strLabel = lblSampNo.Text
        strText = txtSampNo.Text

        e.Graphics.DrawString(strLabel, fLabel, Brushes.Black, xPos, yPos)
        ' SizeInPoints is a Single and is rounded into an Integer here, so the 10-point label font
        ' gives 10; labelWidth is then a rough width of characters times point size, e.g. a
        ' 12-character label gives 120.
        intFontSize = fLabel.SizeInPoints
        labelWidth = strLabel.Length * intFontSize

        ' Values in this header block sit at a fixed offset of 100 from the margin, so all header
        ' values share one left edge whatever the label length.
        xPos = xPos + 100

        e.Graphics.DrawString(strText, fText, Brushes.Black, xPos, yPos)

        xPos = xMarg
        ' GetHeight returns a Single in the Graphics units and the sum is rounded into the Integer
        ' lineHeight; a height of 15.8 gives 18.8, stored as 19. The extra 3 units are the gap
        ' between field rows.
        lineHeight = fText.GetHeight(e.Graphics) + 3
        yPos = yPos + lineHeight

        strLabel = lblDescr1.Text
        strText = txtDescr1.Text

        e.Graphics.DrawString(strLabel, fLabel, Brushes.Black, xPos, yPos)
        intFontSize = fLabel.SizeInPoints
        labelWidth = strLabel.Length * intFontSize

        xPos = xPos + 100

        ' Text width is estimated as characters times point size rather than measured, so the wrap
        ' follows character count only. Example: with xMarg 100 and xRight 750, xPos is 200 and a
        ' 60-character description gives 60 * 10 + 200 = 800, which exceeds 750, so the loop runs.
        intFontSize = fText.SizeInPoints
        textLength = strText.Length * intFontSize + xPos
        Do While textLength > xRight
            ' Continuing the example, (750 - 200) / 10 = 55 characters are taken to fit, and the
            ' search for a space starts at index 55.
            outOfTheRectangle = (xRight - xPos) / intFontSize
            ' IndexOf returns the first space at or after the estimate, so a line may run past the
            ' estimate up to the end of the current word; with the first space at index 57, the
            ' first printed line is characters 0 to 56.
            partBreakPosition = strText.IndexOf(" ", outOfTheRectangle)
            ' When no space follows the estimate, the loop stops and the whole remaining text is
            ' drawn on one line by the statement after the loop, even if that line is longer than
            ' the estimate allows.
            If partBreakPosition < 0 Then Exit Do
            ' The remainder starts at the space itself, so every continuation line begins with one
            ' leading space; that space sits at index 0 and the next search starts past it.
            textPart = strText.Substring(partBreakPosition)
            textToPrint = strText.Remove(partBreakPosition)

            e.Graphics.DrawString(textToPrint, fText, Brushes.Black, xPos, yPos)
            ' Wrapped lines of one description step by the bare font height without the extra 3,
            ' so they sit closer together than separate field rows.
            lineHeight = fText.GetHeight(e.Graphics)
            yPos = yPos + lineHeight
            strText = textPart
            ' The width estimate is recomputed for the shortened remainder; the loop ends once the
            ' remainder fits or no further space is found.
            textLength = strText.Length * intFontSize + xPos
        Loop
        ' This draws the last segment of a wrapped description, or the whole text when it already
        ' fits and the loop body never ran.
        e.Graphics.DrawString(strText, fText, Brushes.Black, xPos, yPos)

        ''''''''''''''''''''''''''''  Номер анализа шлифа
        xPos = xMarg
        ' The next row is placed one field row below the last wrapped line of the description,
        ' since yPos was already advanced inside the loop.
        lineHeight = fText.GetHeight(e.Graphics) + 3
        yPos = yPos + lineHeight

        strLabel = lblAnlNo.Text
        strText = txtAnlNo.Text

        e.Graphics.DrawString(strLabel, fLabel, Brushes.Black, xPos, yPos)
        intFontSize = fLabel.SizeInPoints
        labelWidth = strLabel.Length * intFontSize

        xPos = xPos + 100

        ' The analysis number is drawn as a single line with no wrapping, unlike the two
        ' descriptions around it.
        e.Graphics.DrawString(strText, fText, Brushes.Black, xPos, yPos)

        ''''''''''''''''''''''''''''  Описание вскрытых пород
        xPos = xMarg
        lineHeight = fText.GetHeight(e.Graphics) + 3
        yPos = yPos + lineHeight

        strLabel = lblDescr2.Text
        strText = txtDescr2.Text

        e.Graphics.DrawString(strLabel, fLabel, Brushes.Black, xPos, yPos)
        intFontSize = fLabel.SizeInPoints
        labelWidth = strLabel.Length * intFontSize

        xPos = xPos + 100

        ' The second description uses the same character-count wrapping as the first, restarting
        ' from this text's own length.
        intFontSize = fText.SizeInPoints
        textLength = strText.Length * intFontSize + xPos
        Do While textLength > xRight
            outOfTheRectangle = (xRight - xPos) / intFontSize
            partBreakPosition = strText.IndexOf(" ", outOfTheRectangle)
            If partBreakPosition < 0 Then Exit Do
            textPart = strText.Substring(partBreakPosition)
            textToPrint = strText.Remove(partBreakPosition)

            e.Graphics.DrawString(textToPrint, fText, Brushes.Black, xPos, yPos)
            lineHeight = fText.GetHeight(e.Graphics)
            yPos = yPos + lineHeight
            strText = textPart
            textLength = strText.Length * intFontSize + xPos
        Loop
        ' As before, this draws the final or only segment at the yPos reached after any wrapped
        ' lines.
        e.Graphics.DrawString(strText, fText, Brushes.Black, xPos, yPos)

        ''''''''''''''''''''''''''''  Рисование горизионтальной линии
        xPos = xMarg
        lineHeight = fText.GetHeight(e.Graphics) + 3
        yPos = yPos + lineHeight

        ' The rule spans the full width from the left margin to xRight and separates the header
        ' from the first column block.
        e.Graphics.DrawLine(Pens.Black, xPos, yPos, xRight, yPos)

        ''''''''''''''''''''''''''''  Входные данные  ''''''''''''''''''''''''''''''''''''
        xPos = xMarg
        lineHeight = fText.GetHeight(e.Graphics) + 3
        yPos = yPos + lineHeight
        ' yPos1 marks the top of the first block; the middle and right columns later reset yPos to
        ' it so that their first rows align with this one.
        yPos1 = yPos
        ''''''''''''''''''''''''''''  Fe2O3
        strLabel = lblInput1.Text
        strText = txtInput1.Text

        e.Graphics.DrawString(strLabel, fLabel, Brushes.Black, xPos, yPos)

        ' The first column uses a narrower value offset of 60, so its values start 0.6 inch right
        ' of the margin.
        xPos = xPos + 60

        e.Graphics.DrawString(strText, fText, Brushes.Black, xPos, yPos)

        ''''''''''''''''''''''''''''  CaO
        xPos = xMarg
        lineHeight = fText.GetHeight(e.Graphics) + 3
        ' Each of the fourteen rows in this column steps down by the same rounded lineHeight, so
        ' the column ends fourteen rows below yPos1.
        yPos = yPos + lineHeight

        strLabel = lblInput2.Text
        strText = txtInput2.Text

        e.Graphics.DrawString(strLabel, fLabel, Brushes.Black, xPos, yPos)

        xPos = xPos + 60

        e.Graphics.DrawString(strText, fText, Brushes.Black, xPos, yPos)
        ''''''''''''''''''''''''''''  MgO
        xPos = xMarg
        lineHeight = fText.GetHeight(e.Graphics) + 3
        yPos = yPos + lineHeight

        strLabel = lblInput3.Text
        strText = txtInput3.Text
        e.Graphics.DrawString(strLabel, fLabel, Brushes.Black, xPos, yPos)

        xPos = xPos + 60

        e.Graphics.DrawString(strText, fText, Brushes.Black, xPos, yPos)
        ''''''''''''''''''''''''''''  K2O
        xPos = xMarg
        lineHeight = fText.GetHeight(e.Graphics) + 3
        yPos = yPos + lineHeight

        strLabel = lblInput4.Text
        strText = txtInput4.Text
        e.Graphics.DrawString(strLabel, fLabel, Brushes.Black, xPos, yPos)

        xPos = xPos + 60

        e.Graphics.DrawString(strText, fText, Brushes.Black, xPos, yPos)
        ''''''''''''''''''''''''''''  MnO
        xPos = xMarg
        lineHeight = fText.GetHeight(e.Graphics) + 3
        yPos = yPos + lineHeight

        strLabel = lblInput5.Text
        strText = txtInput5.Text
        e.Graphics.DrawString(strLabel, fLabel, Brushes.Black, xPos, yPos)

        ' Same pattern as the rows above: the label is drawn at the margin and the value 60 units
        ' to its right.
        xPos = xPos + 60

        e.Graphics.DrawString(strText, fText, Brushes.Black, xPos, yPos)
        ''''''''''''''''''''''''''''  P2O5
        xPos = xMarg
        lineHeight = fText.GetHeight(e.Graphics) + 3
        yPos = yPos + lineHeight

        strLabel = lblInput6.Text
        strText = txtInput6.Text
        e.Graphics.DrawString(strLabel, fLabel, Brushes.Black, xPos, yPos)

        xPos = xPos + 60

        e.Graphics.DrawString(strText, fText, Brushes.Black, xPos, yPos)
        ''''''''''''''''''''''''''''  TiO2
        xPos = xMarg
        lineHeight = fText.GetHeight(e.Graphics) + 3
        yPos = yPos + lineHeight

        strLabel = lblInput7.Text
        strText = txtInput7.Text
        e.Graphics.DrawString(strLabel, fLabel, Brushes.Black, xPos, yPos)

        xPos = xPos + 60

        e.Graphics.DrawString(strText, fText, Brushes.Black, xPos, yPos)
        ''''''''''''''''''''''''''''  SO3
        xPos = xMarg
        lineHeight = fText.GetHeight(e.Graphics) + 3
        yPos = yPos + lineHeight

        strLabel = lblInput8.Text
        strText = txtInput8.Text
        e.Graphics.DrawString(strLabel, fLabel, Brushes.Black, xPos, yPos)

        xPos = xPos + 60

        e.Graphics.DrawString(strText, fText, Brushes.Black, xPos, yPos)
        ''''''''''''''''''''''''''''  I.n.п.п.
        xPos = xMarg
        lineHeight = fText.GetHeight(e.Graphics) + 3
        yPos = yPos + lineHeight

        strLabel = lblInput9.Text
        strText = txtInput9.Text
        e.Graphics.DrawString(strLabel, fLabel, Brushes.Black, xPos, yPos)

        xPos = xPos + 60

        ' The value is drawn exactly as typed into the text box; no unit or number formatting is
        ' added in this column.
        e.Graphics.DrawString(strText, fText, Brushes.Black, xPos, yPos)
        ''''''''''''''''''''''''''''  Na2O
        xPos = xMarg
        lineHeight = fText.GetHeight(e.Graphics) + 3
        yPos = yPos + lineHeight

        strLabel = lblInput10.Text
        strText = txtInput10.Text
        e.Graphics.DrawString(strLabel, fLabel, Brushes.Black, xPos, yPos)

        xPos = xPos + 60

        e.Graphics.DrawString(strText, fText, Brushes.Black, xPos, yPos)
        ''''''''''''''''''''''''''''  SiO2
        xPos = xMarg
        lineHeight = fText.GetHeight(e.Graphics) + 3
        yPos = yPos + lineHeight

        strLabel = lblInput11.Text
        strText = txtInput11.Text
        e.Graphics.DrawString(strLabel, fLabel, Brushes.Black, xPos, yPos)

        xPos = xPos + 60

        e.Graphics.DrawString(strText, fText, Brushes.Black, xPos, yPos)
        ''''''''''''''''''''''''''''  Al2O3
        xPos = xMarg
        lineHeight = fText.GetHeight(e.Graphics) + 3
        yPos = yPos + lineHeight

        strLabel = lblInput12.Text
        strText = txtInput12.Text
        e.Graphics.DrawString(strLabel, fLabel, Brushes.Black, xPos, yPos)

        xPos = xPos + 60

        e.Graphics.DrawString(strText, fText, Brushes.Black, xPos, yPos)
        ''''''''''''''''''''''''''''  Rb2O
        xPos = xMarg
        lineHeight = fText.GetHeight(e.Graphics) + 3
        yPos = yPos + lineHeight

        strLabel = lblInput13.Text
        strText = txtInput13.Text
        e.Graphics.DrawString(strLabel, fLabel, Brushes.Black, xPos, yPos)

        xPos = xPos + 60

        e.Graphics.DrawString(strText, fText, Brushes.Black, xPos, yPos)
        ''''''''''''''''''''''''''''  Cr2O3
        xPos = xMarg
        lineHeight = fText.GetHeight(e.Graphics) + 3
        yPos = yPos + lineHeight

        strLabel = lblInput14.Text
        strText = txtInput14.Text
        e.Graphics.DrawString(strLabel, fLabel, Brushes.Black, xPos, yPos)

        xPos = xPos + 60

        ' This is the fourteenth and last row of the left column; yPos now stands at its last row.
        e.Graphics.DrawString(strText, fText, Brushes.Black, xPos, yPos)
        ''''''''''''''''''''''''''''  рисуем горизонтальную линию
        xPos = xMarg
        lineHeight = fText.GetHeight(e.Graphics) + 3
        yPos = yPos + lineHeight

        ' The rule is placed one row below the left column's last row. The right column also has
        ' fourteen rows and the middle column eleven, so the rule sits below all three columns.
        e.Graphics.DrawLine(Pens.Black, xPos, yPos, xRight, yPos)
        yPos = yPos + lineHeight
        ' yPos2 is one row below the second rule and becomes the shared top of every column in the
        ' second block.
        yPos2 = yPos

        ' The middle column starts at one third of xRight, measured from the page's left edge and
        ' not from the margin; with xRight 750 it is at 250, and with 775 the Double 258.33 is
        ' rounded to 258.
        xPos = xRight / 3
        xPos1 = xPos
        ' yPos jumps back up to yPos1 so the middle column's first row is level with the first
        ' oxide row.
        yPos = yPos1

        strLabel = lblInput15.Text
        strText = txtInput15.Text
        e.Graphics.DrawString(strLabel, fLabel, Brushes.Black, xPos, yPos)

        ' Middle-column values sit 70 units right of the column's left edge.
        xPos = xPos + 70

        e.Graphics.DrawString(strText, fText, Brushes.Black, xPos, yPos)

        xPos = xPos1
        lineHeight = fText.GetHeight(e.Graphics) + 3
        yPos = yPos + lineHeight

        strLabel = lblInput16.Text
        strText = txtInput16.Text
        e.Graphics.DrawString(strLabel, fLabel, Brushes.Black, xPos, yPos)

        xPos = xPos + 70

        e.Graphics.DrawString(strText, fText, Brushes.Black, xPos, yPos)

        xPos = xPos1
        lineHeight = fText.GetHeight(e.Graphics) + 3
        yPos = yPos + lineHeight

        strLabel = lblInput17.Text
        strText = txtInput17.Text
        e.Graphics.DrawString(strLabel, fLabel, Brushes.Black, xPos, yPos)

        xPos = xPos + 70

        e.Graphics.DrawString(strText, fText, Brushes.Black, xPos, yPos)

        xPos = xPos1
        lineHeight = fText.GetHeight(e.Graphics) + 3
        yPos = yPos + lineHeight

        strLabel = lblInput18.Text
        strText = txtInput18.Text
        e.Graphics.DrawString(strLabel, fLabel, Brushes.Black, xPos, yPos)

        xPos = xPos + 70

        e.Graphics.DrawString(strText, fText, Brushes.Black, xPos, yPos)

        xPos = xPos1
        lineHeight = fText.GetHeight(e.Graphics) + 3
        yPos = yPos + lineHeight

        strLabel = lblInput19.Text
        strText = txtInput19.Text
        ' " ppm" is appended to the value as shown in the text box, so an empty box prints just
        ' the unit; the same suffix is added for the next four rows.
        strText = strText + " ppm"
        e.Graphics.DrawString(strLabel, fLabel, Brushes.Black, xPos, yPos)

        xPos = xPos + 70

        e.Graphics.DrawString(strText, fText, Brushes.Black, xPos, yPos)

        xPos = xPos1
        lineHeight = fText.GetHeight(e.Graphics) + 3
        yPos = yPos + lineHeight

        strLabel = lblInput20.Text
        strText = txtInput20.Text
        strText = strText + " ppm"
        e.Graphics.DrawString(strLabel, fLabel, Brushes.Black, xPos, yPos)

        xPos = xPos + 70

        e.Graphics.DrawString(strText, fText, Brushes.Black, xPos, yPos)

        xPos = xPos1
        lineHeight = fText.GetHeight(e.Graphics) + 3
        yPos = yPos + lineHeight

        strLabel = lblInput21.Text
        strText = txtInput21.Text
        strText = strText + " ppm"
        e.Graphics.DrawString(strLabel, fLabel, Brushes.Black, xPos, yPos)

        xPos = xPos + 70

        e.Graphics.DrawString(strText, fText, Brushes.Black, xPos, yPos)

        xPos = xPos1
        lineHeight = fText.GetHeight(e.Graphics) + 3
        yPos = yPos + lineHeight

        strLabel = lblInput22.Text
        strText = txtInput22.Text
        strText = strText + " ppm"
        e.Graphics.DrawString(strLabel, fLabel, Brushes.Black, xPos, yPos)

        xPos = xPos + 70

        e.Graphics.DrawString(strText, fText, Brushes.Black, xPos, yPos)

        xPos = xPos1
        lineHeight = fText.GetHeight(e.Graphics) + 3
        yPos = yPos + lineHeight

        strLabel = lblInput23.Text
        strText = txtInput23.Text
        strText = strText + " ppm"
        e.Graphics.DrawString(strLabel, fLabel, Brushes.Black, xPos, yPos)

        xPos = xPos + 70

        e.Graphics.DrawString(strText, fText, Brushes.Black, xPos, yPos)

        xPos = xPos1
        lineHeight = fText.GetHeight(e.Graphics) + 3
        yPos = yPos + lineHeight

        ' This row and the sum row below print their values without the " ppm" suffix.
        strLabel = lblInput24.Text
        strText = txtInput24.Text
        e.Graphics.DrawString(strLabel, fLabel, Brushes.Black, xPos, yPos)

        xPos = xPos + 70

        e.Graphics.DrawString(strText, fText, Brushes.Black, xPos, yPos)

        xPos = xPos1
        lineHeight = fText.GetHeight(e.Graphics) + 3
        yPos = yPos + lineHeight

        strLabel = lblSum.Text
        strText = txtSum.Text
        e.Graphics.DrawString(strLabel, fLabel, Brushes.Black, xPos, yPos)

        xPos = xPos + 70

        ' The sum row is the eleventh and last row of the middle column.
        e.Graphics.DrawString(strText, fText, Brushes.Black, xPos, yPos)

        xPos = xPos1
        lineHeight = fText.GetHeight(e.Graphics) + 3
        yPos = yPos + lineHeight

        ' At this point xPos equals xPos1, so the right column starts at twice the middle column's
        ' x minus 80; with xPos1 at 250 it starts at 420.
        xPos2 = xPos + xPos1 - 80
        xPos = xPos2
        ' The right column also restarts at yPos1 so its rows align with the other two columns of
        ' the block.
        yPos = yPos1

        strLabel = lblLitMod1.Text
        strText = txtLitMod1.Text
        e.Graphics.DrawString(strLabel, fLabel, Brushes.Black, xPos, yPos)

        ' The right column uses a wider value offset of 150 to leave room for its longer field
        ' names.
        xPos = xPos + 150

        e.Graphics.DrawString(strText, fText, Brushes.Black, xPos, yPos)

        xPos = xPos2
        lineHeight = fText.GetHeight(e.Graphics) + 3
        yPos = yPos + lineHeight

        strLabel = lblLitMod2.Text
        strText = txtLitMod2.Text
        e.Graphics.DrawString(strLabel, fLabel, Brushes.Black, xPos, yPos)

        xPos = xPos + 150

        e.Graphics.DrawString(strText, fText, Brushes.Black, xPos, yPos)

        xPos = xPos2
        lineHeight = fText.GetHeight(e.Graphics) + 3
        yPos = yPos + lineHeight

        strLabel = lblLitMod3.Text
        strText = txtLitMod3.Text
        e.Graphics.DrawString(strLabel, fLabel, Brushes.Black, xPos, yPos)

        xPos = xPos + 150

        e.Graphics.DrawString(strText, fText, Brushes.Black, xPos, yPos)

        xPos = xPos2
        lineHeight = fText.GetHeight(e.Graphics) + 3
        yPos = yPos + lineHeight

        strLabel = lblLitMod4.Text
        strText = txtLitMod4.Text
        e.Graphics.DrawString(strLabel, fLabel, Brushes.Black, xPos, yPos)

        xPos = xPos + 150

        e.Graphics.DrawString(strText, fText, Brushes.Black, xPos, yPos)

        xPos = xPos2
        lineHeight = fText.GetHeight(e.Graphics) + 3
        yPos = yPos + lineHeight

        strLabel = lblLitMod5.Text
        strText = txtLitMod5.Text
        e.Graphics.DrawString(strLabel, fLabel, Brushes.Black, xPos, yPos)

        xPos = xPos + 150

        e.Graphics.DrawString(strText, fText, Brushes.Black, xPos, yPos)

        xPos = xPos2
        lineHeight = fText.GetHeight(e.Graphics) + 3
        yPos = yPos + lineHeight

        strLabel = lblLitMod6.Text
        strText = txtLitMod6.Text
        e.Graphics.DrawString(strLabel, fLabel, Brushes.Black, xPos, yPos)

        xPos = xPos + 150

        e.Graphics.DrawString(strText, fText, Brushes.Black, xPos, yPos)

        xPos = xPos2
        lineHeight = fText.GetHeight(e.Graphics) + 3
        yPos = yPos + lineHeight

        strLabel = lblLitMod7.Text
        strText = txtLitMod7.Text
        e.Graphics.DrawString(strLabel, fLabel, Brushes.Black, xPos, yPos)

        xPos = xPos + 150

        e.Graphics.DrawString(strText, fText, Brushes.Black, xPos, yPos)

        xPos = xPos2
        lineHeight = fText.GetHeight(e.Graphics) + 3
        yPos = yPos + lineHeight

        strLabel = lblLitMod8.Text
        strText = txtLitMod8.Text
        e.Graphics.DrawString(strLabel, fLabel, Brushes.Black, xPos, yPos)

        xPos = xPos + 150

        e.Graphics.DrawString(strText, fText, Brushes.Black, xPos, yPos)

        xPos = xPos2
        lineHeight = fText.GetHeight(e.Graphics) + 3
        yPos = yPos + lineHeight

        strLabel = lblLitMod9.Text
        strText = txtLitMod9.Text
        e.Graphics.DrawString(strLabel, fLabel, Brushes.Black, xPos, yPos)

        xPos = xPos + 150

        e.Graphics.DrawString(strText, fText, Brushes.Black, xPos, yPos)

        xPos = xPos2
        lineHeight = fText.GetHeight(e.Graphics) + 3
        yPos = yPos + lineHeight

        ' After nine LitMod rows, four index rows and the Litotype row follow in the same column,
        ' fourteen rows in all.
        strLabel = lblXFei.Text
        strText = txtXFei.Text
        e.Graphics.DrawString(strLabel, fLabel, Brushes.Black, xPos, yPos)

        xPos = xPos + 150

        e.Graphics.DrawString(strText, fText, Brushes.Black, xPos, yPos)

        xPos = xPos2
        lineHeight = fText.GetHeight(e.Graphics) + 3
        yPos = yPos + lineHeight

        strLabel = lblXMgFet.Text
        strText = txtXMgFet.Text
        e.Graphics.DrawString(strLabel, fLabel, Brushes.Black, xPos, yPos)

        xPos = xPos + 150

        e.Graphics.DrawString(strText, fText, Brushes.Black, xPos, yPos)

        xPos = xPos2
        lineHeight = fText.GetHeight(e.Graphics) + 3
        yPos = yPos + lineHeight

        strLabel = lblXMgFe.Text
        strText = txtXMgFe.Text
        e.Graphics.DrawString(strLabel, fLabel, Brushes.Black, xPos, yPos)

        xPos = xPos + 150

        e.Graphics.DrawString(strText, fText, Brushes.Black, xPos, yPos)

        xPos = xPos2
        lineHeight = fText.GetHeight(e.Graphics) + 3
        yPos = yPos + lineHeight

        strLabel = lblXCaNa.Text
        strText = txtXCaNa.Text
        e.Graphics.DrawString(strLabel, fLabel, Brushes.Black, xPos, yPos)

        xPos = xPos + 150

        e.Graphics.DrawString(strText, fText, Brushes.Black, xPos, yPos)

        xPos = xPos2
        lineHeight = fText.GetHeight(e.Graphics) + 3
        yPos = yPos + lineHeight

        strLabel = lblLitotype.Text
        strText = txtLitotype.Text
        e.Graphics.DrawString(strLabel, fLabel, Brushes.Black, xPos, yPos)

        xPos = xPos + 150

        ' Litotype is the last row of the right column; yPos moves one row further below, but it
        ' is replaced before any further drawing.
        e.Graphics.DrawString(strText, fText, Brushes.Black, xPos, yPos)

        xPos = xPos2
        lineHeight = fText.GetHeight(e.Graphics) + 3
        yPos = yPos + lineHeight

        ' The second block starts at the left margin again, and yPos returns to yPos2 just below
        ' the second rule.
        xPos = xMarg
        lineHeight = fText.GetHeight(e.Graphics) + 3
        yPos = yPos2

        ''''''''''''''''''''''''''''' Belyaevsky ''''''''''''''''''''''''''''''''''
        strLabel = lblNorm1.Text
        strText = txtNorm1.Text
        e.Graphics.DrawString(strLabel, fLabel, Brushes.Black, xPos, yPos)

        ' The left column of the second block uses the 100-unit value offset, matching the header
        ' block.
        xPos = xPos + 100

        e.Graphics.DrawString(strText, fText, Brushes.Black, xPos, yPos)

        xPos = xMarg
        lineHeight = fText.GetHeight(e.Graphics) + 3
        yPos = yPos + lineHeight

        strLabel = lblNorm2.Text
        strText = txtNorm2.Text
        e.Graphics.DrawString(strLabel, fLabel, Brushes.Black, xPos, yPos)

        xPos = xPos + 100

        e.Graphics.DrawString(strText, fText, Brushes.Black, xPos, yPos)

        xPos = xMarg
        lineHeight = fText.GetHeight(e.Graphics) + 3
        yPos = yPos + lineHeight

        strLabel = lblNorm3.Text
        strText = txtNorm3.Text
        e.Graphics.DrawString(strLabel, fLabel, Brushes.Black, xPos, yPos)

        xPos = xPos + 100

        e.Graphics.DrawString(strText, fText, Brushes.Black, xPos, yPos)

        xPos = xMarg
        lineHeight = fText.GetHeight(e.Graphics) + 3
        yPos = yPos + lineHeight

        strLabel = lblNorm4.Text
        strText = txtNorm4.Text
        e.Graphics.DrawString(strLabel, fLabel, Brushes.Black, xPos, yPos)

        xPos = xPos + 100

        e.Graphics.DrawString(strText, fText, Brushes.Black, xPos, yPos)

        xPos = xMarg
        lineHeight = fText.GetHeight(e.Graphics) + 3
        yPos = yPos + lineHeight

        strLabel = lblNorm5.Text
        strText = txtNorm5.Text
        e.Graphics.DrawString(strLabel, fLabel, Brushes.Black, xPos, yPos)

        xPos = xPos + 100

        e.Graphics.DrawString(strText, fText, Brushes.Black, xPos, yPos)

        xPos = xMarg
        lineHeight = fText.GetHeight(e.Graphics) + 3
        yPos = yPos + lineHeight

        strLabel = lblNorm6.Text
        strText = txtNorm6.Text
        e.Graphics.DrawString(strLabel, fLabel, Brushes.Black, xPos, yPos)

        xPos = xPos + 100

        e.Graphics.DrawString(strText, fText, Brushes.Black, xPos, yPos)

        xPos = xMarg
        lineHeight = fText.GetHeight(e.Graphics) + 3
        ' The left column holds sixteen Norm rows, so it ends sixteen rows below yPos2.
        yPos = yPos + lineHeight

        strLabel = lblNorm7.Text
        strText = txtNorm7.Text
        e.Graphics.DrawString(strLabel, fLabel, Brushes.Black, xPos, yPos)

        xPos = xPos + 100

        e.Graphics.DrawString(strText, fText, Brushes.Black, xPos, yPos)

        xPos = xMarg
        lineHeight = fText.GetHeight(e.Graphics) + 3
        yPos = yPos + lineHeight

        strLabel = lblNorm8.Text
        strText = txtNorm8.Text
        e.Graphics.DrawString(strLabel, fLabel, Brushes.Black, xPos, yPos)

        xPos = xPos + 100

        e.Graphics.DrawString(strText, fText, Brushes.Black, xPos, yPos)

        xPos = xMarg
        lineHeight = fText.GetHeight(e.Graphics) + 3
        yPos = yPos + lineHeight

        strLabel = lblNorm9.Text
        strText = txtNorm9.Text
        e.Graphics.DrawString(strLabel, fLabel, Brushes.Black, xPos, yPos)

        xPos = xPos + 100

        e.Graphics.DrawString(strText, fText, Brushes.Black, xPos, yPos)

        xPos = xMarg
        lineHeight = fText.GetHeight(e.Graphics) + 3
        yPos = yPos + lineHeight

        strLabel = lblNorm10.Text
        strText = txtNorm10.Text
        e.Graphics.DrawString(strLabel, fLabel, Brushes.Black, xPos, yPos)

        xPos = xPos + 100

        e.Graphics.DrawString(strText, fText, Brushes.Black, xPos, yPos)

        xPos = xMarg
        lineHeight = fText.GetHeight(e.Graphics) + 3
        yPos = yPos + lineHeight

        strLabel = lblNorm11.Text
        strText = txtNorm11.Text
        e.Graphics.DrawString(strLabel, fLabel, Brushes.Black, xPos, yPos)

        xPos = xPos + 100

        e.Graphics.DrawString(strText, fText, Brushes.Black, xPos, yPos)

        xPos = xMarg
        lineHeight = fText.GetHeight(e.Graphics) + 3
        yPos = yPos + lineHeight

        strLabel = lblNorm12.Text
        strText = txtNorm12.Text
        e.Graphics.DrawString(strLabel, fLabel, Brushes.Black, xPos, yPos)

        xPos = xPos + 100

        e.Graphics.DrawString(strText, fText, Brushes.Black, xPos, yPos)

        xPos = xMarg
        lineHeight = fText.GetHeight(e.Graphics) + 3
        yPos = yPos + lineHeight

        strLabel = lblNorm13.Text
        strText = txtNorm13.Text
        e.Graphics.DrawString(strLabel, fLabel, Brushes.Black, xPos, yPos)

        xPos = xPos + 100

        e.Graphics.DrawString(strText, fText, Brushes.Black, xPos, yPos)

        xPos = xMarg
        lineHeight = fText.GetHeight(e.Graphics) + 3
        yPos = yPos + lineHeight

        strLabel = lblNorm14.Text
        strText = txtNorm14.Text
        e.Graphics.DrawString(strLabel, fLabel, Brushes.Black, xPos, yPos)

        xPos = xPos + 100

        e.Graphics.DrawString(strText, fText, Brushes.Black, xPos, yPos)

        xPos = xMarg
        lineHeight = fText.GetHeight(e.Graphics) + 3
        yPos = yPos + lineHeight

        strLabel = lblNorm15.Text
        strText = txtNorm15.Text
        e.Graphics.DrawString(strLabel, fLabel, Brushes.Black, xPos, yPos)

        xPos = xPos + 100

        e.Graphics.DrawString(strText, fText, Brushes.Black, xPos, yPos)

        xPos = xMarg
        lineHeight = fText.GetHeight(e.Graphics) + 3
        yPos = yPos + lineHeight

        strLabel = lblNorm16.Text
        strText = txtNorm16.Text
        e.Graphics.DrawString(strLabel, fLabel, Brushes.Black, xPos, yPos)

        xPos = xPos + 100

        e.Graphics.DrawString(strText, fText, Brushes.Black, xPos, yPos)

        xPos = xMarg
        lineHeight = fText.GetHeight(e.Graphics) + 3
        yPos = yPos + lineHeight

        ' This third rule is drawn one row below the sixteenth Norm row, so its height depends
        ' only on the left column of this block.
        e.Graphics.DrawLine(Pens.Black, xPos, yPos, xRight, yPos)

        ''''''''''''''''''''''''''''' Streklstein ''''''''''''''''''''''''''''''''''
        yPos = yPos + lineHeight
        xPos = xRight / 3
        ' The middle column of the second block starts 20 units right of the first block's middle
        ' column; with xRight 750 it is at 270.
        xPos1 = xPos + 20
        ' yPos is reset to yPos2 here, so the middle column starts level with the left column's
        ' first Norm row.
        yPos = yPos2

        xPos = xPos1

        strLabel = lblNorm17.Text
        strText = txtNorm17.Text
        e.Graphics.DrawString(strLabel, fLabel, Brushes.Black, xPos, yPos)

        ' Values in this column sit 100 units right of xPos1.
        xPos = xPos + 100

        e.Graphics.DrawString(strText, fText, Brushes.Black, xPos, yPos)

        xPos = xPos1
        lineHeight = fText.GetHeight(e.Graphics) + 3
        yPos = yPos + lineHeight

        strLabel = lblNorm18.Text
        strText = txtNorm18.Text
        e.Graphics.DrawString(strLabel, fLabel, Brushes.Black, xPos, yPos)

        xPos = xPos + 100

        e.Graphics.DrawString(strText, fText, Brushes.Black, xPos, yPos)

        xPos = xPos1
        lineHeight = fText.GetHeight(e.Graphics) + 3
        yPos = yPos + lineHeight

        strLabel = lblNorm19.Text
        strText = txtNorm19.Text
        e.Graphics.DrawString(strLabel, fLabel, Brushes.Black, xPos, yPos)

        xPos = xPos + 100

        e.Graphics.DrawString(strText, fText, Brushes.Black, xPos, yPos)

        xPos = xPos1
        lineHeight = fText.GetHeight(e.Graphics) + 3
        yPos = yPos + lineHeight

        strLabel = lblNorm20.Text
        strText = txtNorm20.Text
        e.Graphics.DrawString(strLabel, fLabel, Brushes.Black, xPos, yPos)

        xPos = xPos + 100

        e.Graphics.DrawString(strText, fText, Brushes.Black, xPos, yPos)

        xPos = xPos1
        lineHeight = fText.GetHeight(e.Graphics) + 3
        yPos = yPos + lineHeight

        strLabel = lblNorm21.Text
        strText = txtNorm21.Text
        e.Graphics.DrawString(strLabel, fLabel, Brushes.Black, xPos, yPos)

        xPos = xPos + 100

        e.Graphics.DrawString(strText, fText, Brushes.Black, xPos, yPos)

        xPos = xPos1
        lineHeight = fText.GetHeight(e.Graphics) + 3
        yPos = yPos + lineHeight

        strLabel = lblNorm22.Text
        strText = txtNorm22.Text
        e.Graphics.DrawString(strLabel, fLabel, Brushes.Black, xPos, yPos)

        xPos = xPos + 100

        e.Graphics.DrawString(strText, fText, Brushes.Black, xPos, yPos)

        xPos = xPos1
        lineHeight = fText.GetHeight(e.Graphics) + 3
        yPos = yPos + lineHeight

        strLabel = lblNorm23.Text
        strText = txtNorm23.Text
        e.Graphics.DrawString(strLabel, fLabel, Brushes.Black, xPos, yPos)

        xPos = xPos + 100

        e.Graphics.DrawString(strText, fText, Brushes.Black, xPos, yPos)

        xPos = xPos1
        lineHeight = fText.GetHeight(e.Graphics) + 3
        yPos = yPos + lineHeight

        strLabel = lblNorm24.Text
        strText = txtNorm24.Text
        e.Graphics.DrawString(strLabel, fLabel, Brushes.Black, xPos, yPos)

        xPos = xPos + 100

        e.Graphics.DrawString(strText, fText, Brushes.Black, xPos, yPos)

        xPos = xPos1
        lineHeight = fText.GetHeight(e.Graphics) + 3
        yPos = yPos + lineHeight

        strLabel = lblNorm25.Text
        strText = txtNorm25.Text
        e.Graphics.DrawString(strLabel, fLabel, Brushes.Black, xPos, yPos)

        xPos = xPos + 100

        e.Graphics.DrawString(strText, fText, Brushes.Black, xPos, yPos)

        xPos = xPos1
        lineHeight = fText.GetHeight(e.Graphics) + 3
        yPos = yPos + lineHeight

        strLabel = lblNorm26.Text
        strText = txtNorm26.Text
        e.Graphics.DrawString(strLabel, fLabel, Brushes.Black, xPos, yPos)

        xPos = xPos + 100

        e.Graphics.DrawString(strText, fText, Brushes.Black, xPos, yPos)

        xPos = xPos1
        lineHeight = fText.GetHeight(e.Graphics) + 3
        yPos = yPos + lineHeight

        strLabel = lblNorm27.Text
        strText = txtNorm27.Text
        e.Graphics.DrawString(strLabel, fLabel, Brushes.Black, xPos, yPos)

        xPos = xPos + 100

        e.Graphics.DrawString(strText, fText, Brushes.Black, xPos, yPos)

        xPos = xPos1
        lineHeight = fText.GetHeight(e.Graphics) + 3
        yPos = yPos + lineHeight

        strLabel = lblNorm28.Text
        strText = txtNorm28.Text
        e.Graphics.DrawString(strLabel, fLabel, Brushes.Black, xPos, yPos)

        xPos = xPos + 100

        e.Graphics.DrawString(strText, fText, Brushes.Black, xPos, yPos)

        xPos = xPos1
        lineHeight = fText.GetHeight(e.Graphics) + 3
        yPos = yPos + lineHeight

        strLabel = lblNorm29.Text
        strText = txtNorm29.Text
        e.Graphics.DrawString(strLabel, fLabel, Brushes.Black, xPos, yPos)

        xPos = xPos + 100

        e.Graphics.DrawString(strText, fText, Brushes.Black, xPos, yPos)

        xPos = xPos1
        lineHeight = fText.GetHeight(e.Graphics) + 3
        yPos = yPos + lineHeight

        strLabel = lblNorm30.Text
        strText = txtNorm30.Text
        e.Graphics.DrawString(strLabel, fLabel, Brushes.Black, xPos, yPos)

        xPos = xPos + 100

        e.Graphics.DrawString(strText, fText, Brushes.Black, xPos, yPos)

        xPos = xPos1
        lineHeight = fText.GetHeight(e.Graphics) + 3
        yPos = yPos + lineHeight

        strLabel = lblNorm31.Text
        strText = txtNorm31.Text
        e.Graphics.DrawString(strLabel, fLabel, Brushes.Black, xPos, yPos)

        xPos = xPos + 100

        e.Graphics.DrawString(strText, fText, Brushes.Black, xPos, yPos)

        xPos = xPos1
        lineHeight = fText.GetHeight(e.Graphics) + 3
        yPos = yPos + lineHeight

        strLabel = lblNorm32.Text
        strText = txtNorm32.Text
        e.Graphics.DrawString(strLabel, fLabel, Brushes.Black, xPos, yPos)

        xPos = xPos + 100

        ' This is the sixteenth and last row of the middle column, matching the row count of the
        ' left column.
        e.Graphics.DrawString(strText, fText, Brushes.Black, xPos, yPos)

        xPos = xPos1
        lineHeight = fText.GetHeight(e.Graphics) + 3
        ' After this step yPos is one row below the last middle-column row, and the author mark is
        ' drawn at that height.
        yPos = yPos + lineHeight

        ''''''''''''''''''''''''''''''''''''''''''''' Author mark  '''''''''''''''''
        strAuthor = "Created by PetroExplorer  "
        ' In this custom format MMM gives the abbreviated month name of the current culture, and
        ' "/" is replaced by the culture's date separator, so the text can differ between
        ' machines.
        strDate = Format(dat, "dd/MMM/yyyy")
        strAuthor = strAuthor & strDate
        intFontSize = fFieldName.SizeInPoints
        ' The width is estimated as characters times 8, the rounded size of the 8-point font.
        ' Example: the 26-character prefix plus an 11-character date gives 37 * 8 = 296.
        labelWidth = strAuthor.Length * intFontSize
        ' The mark is placed right-aligned by the estimate and then shifted 100 units to the
        ' right; with xRight 750 and a width of 296 it starts at 554.
        xPos = xRight - labelWidth + 100
        ' The author mark is drawn before the right-hand column below, because that column resets
        ' yPos to yPos2 and the mark's height would otherwise be lost.
        e.Graphics.DrawString(strAuthor, fFieldName, Brushes.Black, xPos, yPos)

        '''''''''''''''''''''''''''''''''''''''' Ekorg  ''''''''''''''''''''''''''''''''
        xPos2 = xPos1 + xPos1 - 90
        xPos = xPos2
        ' yPos returns to yPos2 so the right column's three rows start level with the first Norm
        ' rows.
        yPos = yPos2

        strLabel = lblDens.Text
        strText = txtDens.Text

        e.Graphics.DrawString(strLabel, fLabel, Brushes.Black, xPos, yPos)

        ' This column uses the widest value offset, 220 units, to leave room for its longer field
        ' names.
        xPos = xPos + 220

        e.Graphics.DrawString(strText, fText, Brushes.Black, xPos, yPos)

        xPos = xPos2
        lineHeight = fText.GetHeight(e.Graphics) + 3
        yPos = yPos + lineHeight

        strLabel = lblDiffInd.Text
        strText = txtDiffInd.Text

        e.Graphics.DrawString(strLabel, fLabel, Brushes.Black, xPos, yPos)

        xPos = xPos + 220

        e.Graphics.DrawString(strText, fText, Brushes.Black, xPos, yPos)

        xPos = xPos2
        lineHeight = fText.GetHeight(e.Graphics) + 3
        yPos = yPos + lineHeight

        strLabel = lblTIiq.Text
        strText = txtTIiq.Text

        e.Graphics.DrawString(strLabel, fLabel, Brushes.Black, xPos, yPos)

        xPos = xPos + 220

        e.Graphics.DrawString(strText, fText, Brushes.Black, xPos, yPos)

        xPos = xPos2
        lineHeight = fText.GetHeight(e.Graphics) + 3
        yPos = yPos + lineHeight

        ' The whole card is drawn on this one page, however far yPos has advanced; setting False
        ' ends the print job after this page.
        e.HasMorePages = False

        ' The fonts are disposed only after the last DrawString that uses them; the Graphics
        ' object belongs to the print framework and is left open here.
        fCaption.Dispose()
        fFieldName.Dispose()
        fText.Dispose()
        fLabel.Dispose()
    End Sub

End Class
