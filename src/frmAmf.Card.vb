' Prints one page of an amphibole-analysis card from the caption and text of this form's
' label/text-box pairs, and wires the print, preview and page-setup buttons. PrintCardPage moves a
' vertical cursor down the page. It draws a title, the sample header with word-wrapped
' descriptions, and a rule. It then draws three side-by-side column blocks that share one saved
' start height, followed by group, sort and a footer. Page setup stores a PageSettings in
' PrintSetup. Preview copies PrintSetup into a fresh PrintCard document and attaches PrintCardPage
' as its PrintPage handler, so setup must run before preview for its settings to apply.
Imports System.Drawing.Printing

Partial Public Class frmAmf
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' PrintPage handler that lays out the whole card on a single page, in the Graphics units used
    ''' by MarginBounds. Each row draws a caption in FontHead at the row's x, then the value in
    ''' FontTable at a fixed offset to the right: 100 in the header, 60 in the first two columns,
    ''' 100 in the third column. Row pitch is the FontTable line height plus 3.
    ''' </summary>
    Public Sub PrintCardPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        ' Vertical cursor; every row adds a line height to it, and it is reset to a saved height
        ' when a new column block starts.
        Dim yStep As Integer
        Dim FontHead As Font
        Dim FontTable As Font
        Dim FontTitle As Font
        Dim FontSub As Font
        ' Holds a font's point size as an Integer, used as a rough width per character when
        ' estimating text width.
        Dim CountChar As Integer
        Dim lngWidth As Integer
        Dim lngHeight As Integer
        Dim TempString As String
        Dim strColumn As String
        Dim xStep As Integer
        Dim Txt As String
        Dim R As String
        Dim Rl As String
        Dim LeftMargin As Integer
        Dim RightMargin As Integer
        Dim TopMargin As Integer
        Dim BottomMargin As Integer
        Dim StepColumn As Integer
        Dim StepColumn2 As Integer
        Dim StepColumn3 As Integer
        Dim PointCountChars As Integer
        Dim strDate As Date
        ' Height just below the header rule, where all three column blocks start.
        Dim SaveTopMargin As Integer
        ' Height two rows below the rule under Sum, where the Group row starts once the columns
        ' are done.
        Dim red_line As Integer

        ' Used only in the footer text.
        strDate = Today()
        ' MarginBounds reflects the document's page settings, so the 100-unit margins set in
        ' btnSetPrint_Click_1 define these four values when PrintSetup was applied.
        LeftMargin = e.MarginBounds.Left
        RightMargin = e.MarginBounds.Right
        TopMargin = e.MarginBounds.Top
        BottomMargin = e.MarginBounds.Bottom

        ' Fonts are created on every call and disposed at the end, so each preview or print pass
        ' builds its own set.
        FontTitle = New Font("Arial", 12, FontStyle.Bold)
        FontSub = New Font("Times", 8, FontStyle.Italic)
        FontTable = New Font("Arial", 10, FontStyle.Regular)

        FontHead = New Font("Sans Serif", 10, FontStyle.Bold)


        xStep = LeftMargin
        yStep = TopMargin


        '-Header---------------------
        Txt = "Анализы амфиболов"
        e.Graphics.DrawString(Txt, FontTitle, Brushes.Black, _
                              xStep, yStep)
        '---------------------------------
        'Sample number
        xStep = LeftMargin
        ' Fixed 50-unit gap below the title before the first header row.
        yStep = yStep + 50

        Rl = lblSampNo.Text
        R = txtSampNo.Text
        e.Graphics.DrawString(Rl, FontHead, Brushes.Black, _
                              xStep, yStep)

        CountChar = FontHead.SizeInPoints
        PointCountChars = Rl.Length * CountChar
        ' The value column sits 100 units right of the left margin whatever the caption length.
        xStep = xStep + 100
        e.Graphics.DrawString(R, FontTable, Brushes.Black, _
                              xStep, yStep)

        '------Description 1                      
        xStep = LeftMargin
        ' GetHeight returns a Single; assigning it to an Integer rounds it, and the 3 adds spacing
        ' between rows.
        lngHeight = FontTable.GetHeight(e.Graphics) + 3

        yStep = yStep + lngHeight

        Rl = lblDescr1.Text
        R = txtDescr1.Text
        e.Graphics.DrawString(Rl, FontHead, Brushes.Black, _
                              xStep, yStep)
        CountChar = FontHead.SizeInPoints
        PointCountChars = Rl.Length * CountChar

        xStep = xStep + 100
        ' Width is estimated as point size times character count plus the start x. Example: a
        ' 10-point font, 90 characters and xStep 200 give 1100, which exceeds a RightMargin of
        ' 1000, so wrapping starts.
        CountChar = FontTable.SizeInPoints
        lngWidth = CountChar * R.Length + xStep
        ' Each pass splits off one line and re-estimates the width of the rest, stopping when the
        ' remainder fits or has no usable space.
        Do While lngWidth > RightMargin
            Dim k3 As Integer
            Dim k4 As Integer
            ' Number of characters estimated to fit: (1000 - 200) / 10 = 80 in the example. The
            ' Double result is rounded into the Integer.
            k3 = (RightMargin - xStep) / CountChar
            ' Breaks at the first space at or after that index, so a printed line can run past the
            ' estimate up to the next space. The loop condition keeps k3 no greater than R.Length,
            ' so IndexOf returns -1 instead of throwing.
            k4 = R.IndexOf(" ", k3)
            ' Stops wrapping when no space remains (-1) or the only break is at index 0. The 0
            ' case would otherwise split off an empty line and loop on the unchanged string.
            If k4 <= 0 Then Exit Do
            ' The remainder keeps the space it was split at, so each continuation line begins with
            ' a space.
            TempString = R.Substring(k4)
            strColumn = R.Remove(k4)

            e.Graphics.DrawString(strColumn, FontTable, Brushes.Black, _
                                  xStep, yStep)
            ' Lines inside a wrapped description use the bare line height without the +3 gap.
            lngHeight = FontTable.GetHeight(e.Graphics)
            yStep = yStep + lngHeight
            R = TempString
            lngWidth = CountChar * R.Length + xStep
        Loop
        ' Draws the last piece, or the whole text when it never exceeded the margin.
        e.Graphics.DrawString(R, FontTable, Brushes.Black, _
                              xStep, yStep)

        xStep = LeftMargin
        lngHeight = FontTable.GetHeight(e.Graphics) + 3
        yStep = yStep + lngHeight


        'Analysis no.
        Rl = lblAnlNo.Text
        R = txtAnlNo.Text
        e.Graphics.DrawString(Rl, FontHead, Brushes.Black, _
                              xStep, yStep)

        CountChar = FontHead.SizeInPoints
        PointCountChars = Rl.Length * CountChar

        xStep = xStep + 100
        e.Graphics.DrawString(R, FontTable, Brushes.Black, _
                              xStep, yStep)

        '------Description 2                      
        xStep = LeftMargin
        lngHeight = FontTable.GetHeight(e.Graphics) + 3

        yStep = yStep + lngHeight
        Rl = lblDescr2.Text
        R = txtDescr2.Text
        e.Graphics.DrawString(Rl, FontHead, Brushes.Black, _
                              xStep, yStep)
        CountChar = FontHead.SizeInPoints
        PointCountChars = Rl.Length * CountChar

        xStep = xStep + 100
        CountChar = FontTable.SizeInPoints
        lngWidth = CountChar * R.Length + xStep
        ' Same wrapping loop as for the first description, applied to the second.
        Do While lngWidth > RightMargin
            Dim k3 As Integer
            Dim k4 As Integer
            k3 = (RightMargin - xStep) / CountChar
            k4 = R.IndexOf(" ", k3)
            If k4 <= 0 Then Exit Do
            TempString = R.Substring(k4)
            strColumn = R.Remove(k4)

            e.Graphics.DrawString(strColumn, FontTable, Brushes.Black, _
                                  xStep, yStep)
            lngHeight = FontTable.GetHeight(e.Graphics)
            yStep = yStep + lngHeight
            R = TempString
            lngWidth = CountChar * R.Length + xStep
        Loop
        e.Graphics.DrawString(R, FontTable, Brushes.Black, _
                              xStep, yStep)

       
        xStep = LeftMargin
        lngHeight = FontTable.GetHeight(e.Graphics) + 3
        yStep = yStep + lngHeight
        ' Horizontal rule across the full margin width that separates the header from the column
        ' blocks.
        e.Graphics.DrawLine(Pens.Black, xStep, yStep, RightMargin, yStep)


        xStep = LeftMargin
        lngHeight = FontTable.GetHeight(e.Graphics) + 3
        yStep = yStep + lngHeight
        ' Saved so the middle and right column blocks can restart at this same height.
        SaveTopMargin = yStep

        '-Input-------------------------------
        'Input 1
        Rl = lblInput1.Text
        R = txtInput1.Text
        e.Graphics.DrawString(Rl, FontHead, Brushes.Black, _
                              xStep, yStep)

        ' Input rows use a 60-unit caption-to-value offset, narrower than the header's 100.
        xStep = xStep + 60
        e.Graphics.DrawString(R, FontTable, Brushes.Black, _
                              xStep, yStep)

        xStep = LeftMargin
        lngHeight = FontTable.GetHeight(e.Graphics) + 3
        yStep = yStep + lngHeight

        'Input 2
        Rl = lblInput2.Text
        R = txtInput2.Text
        e.Graphics.DrawString(Rl, FontHead, Brushes.Black, _
                              xStep, yStep)

        xStep = xStep + 60

        e.Graphics.DrawString(R, FontTable, Brushes.Black, _
                              xStep, yStep)

        xStep = LeftMargin
        lngHeight = FontTable.GetHeight(e.Graphics) + 3
        yStep = yStep + lngHeight

        'Input 3
        Rl = lblInput3.Text
        R = txtInput3.Text
        e.Graphics.DrawString(Rl, FontHead, Brushes.Black, _
                              xStep, yStep)

        xStep = xStep + 60

        e.Graphics.DrawString(R, FontTable, Brushes.Black, _
                              xStep, yStep)

        xStep = LeftMargin
        lngHeight = FontTable.GetHeight(e.Graphics) + 3
        yStep = yStep + lngHeight

        'Input 4
        Rl = lblInput4.Text
        R = txtInput4.Text
        e.Graphics.DrawString(Rl, FontHead, Brushes.Black, _
                              xStep, yStep)

        xStep = xStep + 60

        e.Graphics.DrawString(R, FontTable, Brushes.Black, _
                              xStep, yStep)

        xStep = LeftMargin
        lngHeight = FontTable.GetHeight(e.Graphics) + 3
        yStep = yStep + lngHeight

        'Input 5
        Rl = lblInput5.Text
        R = txtInput5.Text
        e.Graphics.DrawString(Rl, FontHead, Brushes.Black, _
                              xStep, yStep)

        xStep = xStep + 60

        e.Graphics.DrawString(R, FontTable, Brushes.Black, _
                              xStep, yStep)

        xStep = LeftMargin
        lngHeight = FontTable.GetHeight(e.Graphics) + 3
        yStep = yStep + lngHeight


        'Input 6
        Rl = lblInput6.Text
        R = txtInput6.Text
        e.Graphics.DrawString(Rl, FontHead, Brushes.Black, _
                              xStep, yStep)

        xStep = xStep + 60

        e.Graphics.DrawString(R, FontTable, Brushes.Black, _
                              xStep, yStep)

        xStep = LeftMargin
        lngHeight = FontTable.GetHeight(e.Graphics) + 3
        yStep = yStep + lngHeight


        'Input 7
        Rl = lblInput7.Text
        R = txtInput7.Text
        e.Graphics.DrawString(Rl, FontHead, Brushes.Black, _
                              xStep, yStep)

        xStep = xStep + 60

        e.Graphics.DrawString(R, FontTable, Brushes.Black, _
                              xStep, yStep)

        xStep = LeftMargin
        lngHeight = FontTable.GetHeight(e.Graphics) + 3
        yStep = yStep + lngHeight


        'Input 8
        Rl = lblInput8.Text
        R = txtInput8.Text
        e.Graphics.DrawString(Rl, FontHead, Brushes.Black, _
                              xStep, yStep)

        xStep = xStep + 60

        e.Graphics.DrawString(R, FontTable, Brushes.Black, _
                              xStep, yStep)

        xStep = LeftMargin
        lngHeight = FontTable.GetHeight(e.Graphics) + 3
        yStep = yStep + lngHeight


        'Input 9
        Rl = lblInput9.Text
        R = txtInput9.Text
        e.Graphics.DrawString(Rl, FontHead, Brushes.Black, _
                              xStep, yStep)

        xStep = xStep + 60

        e.Graphics.DrawString(R, FontTable, Brushes.Black, _
                              xStep, yStep)

        xStep = LeftMargin
        lngHeight = FontTable.GetHeight(e.Graphics) + 3
        yStep = yStep + lngHeight


        'Input 10
        Rl = lblInput10.Text
        R = txtInput10.Text
        e.Graphics.DrawString(Rl, FontHead, Brushes.Black, _
                              xStep, yStep)

        xStep = xStep + 60

        e.Graphics.DrawString(R, FontTable, Brushes.Black, _
                              xStep, yStep)

        xStep = LeftMargin
        lngHeight = FontTable.GetHeight(e.Graphics) + 3
        yStep = yStep + lngHeight


        'Input 11
        Rl = lblInput11.Text
        R = txtInput11.Text
        e.Graphics.DrawString(Rl, FontHead, Brushes.Black, _
                              xStep, yStep)

        xStep = xStep + 60

        e.Graphics.DrawString(R, FontTable, Brushes.Black, _
                              xStep, yStep)

        xStep = LeftMargin
        lngHeight = FontTable.GetHeight(e.Graphics) + 3
        yStep = yStep + lngHeight


        'Input 12
        Rl = lblInput12.Text
        R = txtInput12.Text
        e.Graphics.DrawString(Rl, FontHead, Brushes.Black, _
                              xStep, yStep)

        xStep = xStep + 60

        e.Graphics.DrawString(R, FontTable, Brushes.Black, _
                              xStep, yStep)

        xStep = LeftMargin
        lngHeight = FontTable.GetHeight(e.Graphics) + 3
        yStep = yStep + lngHeight


        'Input 13
        Rl = lblInput13.Text
        R = txtInput13.Text
        e.Graphics.DrawString(Rl, FontHead, Brushes.Black, _
                              xStep, yStep)

        xStep = xStep + 60

        e.Graphics.DrawString(R, FontTable, Brushes.Black, _
                              xStep, yStep)

        xStep = LeftMargin
        lngHeight = FontTable.GetHeight(e.Graphics) + 3
        yStep = yStep + lngHeight


        'Input 14
        Rl = lblInput14.Text
        R = txtInput14.Text
        e.Graphics.DrawString(Rl, FontHead, Brushes.Black, _
                              xStep, yStep)

        xStep = xStep + 60

        e.Graphics.DrawString(R, FontTable, Brushes.Black, _
                              xStep, yStep)

        xStep = LeftMargin
        lngHeight = FontTable.GetHeight(e.Graphics) + 3
        yStep = yStep + lngHeight


        'Input 15
        Rl = lblInput15.Text
        R = txtInput15.Text
        e.Graphics.DrawString(Rl, FontHead, Brushes.Black, _
                              xStep, yStep)

        xStep = xStep + 60

        e.Graphics.DrawString(R, FontTable, Brushes.Black, _
                              xStep, yStep)

        xStep = LeftMargin
        lngHeight = FontTable.GetHeight(e.Graphics) + 3
        yStep = yStep + lngHeight


        'Input 16
        Rl = lblInput16.Text
        R = txtInput16.Text
        e.Graphics.DrawString(Rl, FontHead, Brushes.Black, _
                              xStep, yStep)

        xStep = xStep + 60

        e.Graphics.DrawString(R, FontTable, Brushes.Black, _
                              xStep, yStep)

        xStep = LeftMargin
        lngHeight = FontTable.GetHeight(e.Graphics) + 3
        yStep = yStep + lngHeight


        'Input 17
        Rl = lblInput17.Text
        R = txtInput17.Text
        e.Graphics.DrawString(Rl, FontHead, Brushes.Black, _
                              xStep, yStep)

        xStep = xStep + 60

        e.Graphics.DrawString(R, FontTable, Brushes.Black, _
                              xStep, yStep)

        xStep = LeftMargin
        lngHeight = FontTable.GetHeight(e.Graphics) + 3
        yStep = yStep + lngHeight

        
        ' sum
        Rl = lblSum.Text
        ' Sum is the last of the 18 rows in the left column (Input 1 to 17 plus Sum).
        R = txtSum.Text
        e.Graphics.DrawString(Rl, FontHead, Brushes.Black, _
                              xStep, yStep)

        xStep = xStep + 60

        e.Graphics.DrawString(R, FontTable, Brushes.Black, _
                              xStep, yStep)

        xStep = LeftMargin
        lngHeight = FontTable.GetHeight(e.Graphics) + 3
        yStep = yStep + lngHeight

        ' Rule under the left column, drawn at the current cursor with the last row pitch.
        e.Graphics.DrawLine(Pens.Black, xStep, yStep, RightMargin, yStep)

        yStep = yStep + lngHeight
        ' red_line lies one row below that rule. The middle column has 16 rows and the right
        ' column 5, so both end above this height.
        red_line = yStep

        '--------------------------
        StepColumn = RightMargin / 3
        ' StepColumn2 keeps the column's start x, because StepColumn is moved right by 60 for each
        ' value and reset before the next row.
        StepColumn2 = StepColumn
      
        ' Returns the cursor to the header rule so the middle column's rows line up with the input
        ' rows.
        yStep = SaveTopMargin

        ' Si
        Rl = lblSi.Text
        R = txtSi.Text
        e.Graphics.DrawString(Rl, FontHead, Brushes.Black, _
                              StepColumn, yStep)
        StepColumn = StepColumn + 60
        e.Graphics.DrawString(R, FontTable, Brushes.Black, _
                              StepColumn, yStep)
        
        '----------------------
        ' Ti
        StepColumn = StepColumn2
        lngHeight = FontTable.GetHeight(e.Graphics) + 3
        yStep = yStep + lngHeight

        Rl = lblTi.Text
        R = txtTi.Text
        e.Graphics.DrawString(Rl, FontHead, Brushes.Black, _
                              StepColumn, yStep)
        StepColumn = StepColumn + 60
        e.Graphics.DrawString(R, FontTable, Brushes.Black, _
                              StepColumn, yStep)

        '----------------------
        ' Al
        StepColumn = StepColumn2
        lngHeight = FontTable.GetHeight(e.Graphics) + 3
        yStep = yStep + lngHeight

        Rl = lblAl.Text
        R = txtAl.Text
        e.Graphics.DrawString(Rl, FontHead, Brushes.Black, _
                              StepColumn, yStep)
        StepColumn = StepColumn + 60
        e.Graphics.DrawString(R, FontTable, Brushes.Black, _
                              StepColumn, yStep)

        '----------------------
        ' Cr
        StepColumn = StepColumn2
        lngHeight = FontTable.GetHeight(e.Graphics) + 3
        yStep = yStep + lngHeight

        Rl = lblCr.Text
        R = txtCr.Text
        e.Graphics.DrawString(Rl, FontHead, Brushes.Black, _
                              StepColumn, yStep)
        StepColumn = StepColumn + 60
        e.Graphics.DrawString(R, FontTable, Brushes.Black, _
                              StepColumn, yStep)
        '----------------------
        ' V
        StepColumn = StepColumn2
        lngHeight = FontTable.GetHeight(e.Graphics) + 3
        yStep = yStep + lngHeight

        Rl = lblV.Text
        R = txtV.Text
        e.Graphics.DrawString(Rl, FontHead, Brushes.Black, _
                              StepColumn, yStep)
        StepColumn = StepColumn + 60
        e.Graphics.DrawString(R, FontTable, Brushes.Black, _
                              StepColumn, yStep)

        '----------------------
        ' Fe3+
        StepColumn = StepColumn2
        lngHeight = FontTable.GetHeight(e.Graphics) + 3
        yStep = yStep + lngHeight

        Rl = lblFei.Text
        R = txtFei.Text
        e.Graphics.DrawString(Rl, FontHead, Brushes.Black, _
                              StepColumn, yStep)
        StepColumn = StepColumn + 60
        e.Graphics.DrawString(R, FontTable, Brushes.Black, _
                              StepColumn, yStep)

        '----------------------
        ' Fe
        StepColumn = StepColumn2
        lngHeight = FontTable.GetHeight(e.Graphics) + 3
        yStep = yStep + lngHeight

        Rl = lblFe.Text
        R = txtFe.Text
        e.Graphics.DrawString(Rl, FontHead, Brushes.Black, _
                              StepColumn, yStep)
        StepColumn = StepColumn + 60
        e.Graphics.DrawString(R, FontTable, Brushes.Black, _
                              StepColumn, yStep)

        '----------------------
        ' Mn
        StepColumn = StepColumn2
        lngHeight = FontTable.GetHeight(e.Graphics) + 3
        yStep = yStep + lngHeight

        Rl = lblMn.Text
        R = txtMn.Text
        e.Graphics.DrawString(Rl, FontHead, Brushes.Black, _
                              StepColumn, yStep)
        StepColumn = StepColumn + 60
        e.Graphics.DrawString(R, FontTable, Brushes.Black, _
                              StepColumn, yStep)

        '----------------------
        ' Mg
        StepColumn = StepColumn2
        lngHeight = FontTable.GetHeight(e.Graphics) + 3
        yStep = yStep + lngHeight

        Rl = lblMg.Text
        R = txtMg.Text
        e.Graphics.DrawString(Rl, FontHead, Brushes.Black, _
                              StepColumn, yStep)
        StepColumn = StepColumn + 60
        e.Graphics.DrawString(R, FontTable, Brushes.Black, _
                              StepColumn, yStep)

        '----------------------
        ' Ca
        StepColumn = StepColumn2
        lngHeight = FontTable.GetHeight(e.Graphics) + 3
        yStep = yStep + lngHeight

        Rl = lblCa.Text
        R = txtCa.Text
        e.Graphics.DrawString(Rl, FontHead, Brushes.Black, _
                              StepColumn, yStep)
        StepColumn = StepColumn + 60
        e.Graphics.DrawString(R, FontTable, Brushes.Black, _
                              StepColumn, yStep)

        '----------------------
        ' Ba
        StepColumn = StepColumn2
        lngHeight = FontTable.GetHeight(e.Graphics) + 3
        yStep = yStep + lngHeight

        Rl = lblBa.Text
        R = txtBa.Text
        e.Graphics.DrawString(Rl, FontHead, Brushes.Black, _
                              StepColumn, yStep)
        StepColumn = StepColumn + 60
        e.Graphics.DrawString(R, FontTable, Brushes.Black, _
                              StepColumn, yStep)

        '----------------------
        ' Na
        StepColumn = StepColumn2
        lngHeight = FontTable.GetHeight(e.Graphics) + 3
        yStep = yStep + lngHeight

        Rl = lblNa.Text
        R = txtNa.Text
        e.Graphics.DrawString(Rl, FontHead, Brushes.Black, _
                              StepColumn, yStep)
        StepColumn = StepColumn + 60
        e.Graphics.DrawString(R, FontTable, Brushes.Black, _
                              StepColumn, yStep)

        '----------------------
        ' K
        StepColumn = StepColumn2
        lngHeight = FontTable.GetHeight(e.Graphics) + 3
        yStep = yStep + lngHeight

        Rl = lblK.Text
        R = txtK.Text
        e.Graphics.DrawString(Rl, FontHead, Brushes.Black, _
                              StepColumn, yStep)
        StepColumn = StepColumn + 60
        e.Graphics.DrawString(R, FontTable, Brushes.Black, _
                              StepColumn, yStep)

        '----------------------
        ' F
        StepColumn = StepColumn2
        lngHeight = FontTable.GetHeight(e.Graphics) + 3
        yStep = yStep + lngHeight

        Rl = lblF.Text
        R = txtF.Text
        e.Graphics.DrawString(Rl, FontHead, Brushes.Black, _
                              StepColumn, yStep)
        StepColumn = StepColumn + 60
        e.Graphics.DrawString(R, FontTable, Brushes.Black, _
                              StepColumn, yStep)

        '----------------------
        ' Cl
        StepColumn = StepColumn2
        lngHeight = FontTable.GetHeight(e.Graphics) + 3
        yStep = yStep + lngHeight

        Rl = lblCl.Text
        R = txtCl.Text
        e.Graphics.DrawString(Rl, FontHead, Brushes.Black, _
                              StepColumn, yStep)
        StepColumn = StepColumn + 60
        e.Graphics.DrawString(R, FontTable, Brushes.Black, _
                              StepColumn, yStep)

        '----------------------
        ' OH
        StepColumn = StepColumn2
        lngHeight = FontTable.GetHeight(e.Graphics) + 3
        yStep = yStep + lngHeight

        Rl = lblOH.Text
        R = txtOH.Text
        e.Graphics.DrawString(Rl, FontHead, Brushes.Black, _
                              StepColumn, yStep)
        StepColumn = StepColumn + 60
        e.Graphics.DrawString(R, FontTable, Brushes.Black, _
                              StepColumn, yStep)

        ' Restores StepColumn to the column start after the last value, which the next block's x
        ' is computed from.
        StepColumn = StepColumn2
        lngHeight = FontTable.GetHeight(e.Graphics) + 3
        yStep = yStep + lngHeight

        '-------------------------------------------------------
        StepColumn3 = StepColumn + StepColumn2
        StepColumn = StepColumn3
        ' The right column also starts at the saved height, level with the other two blocks.
        yStep = SaveTopMargin

        ' Xfe
        Rl = lblXfe.Text
        R = txtXfe.Text
        e.Graphics.DrawString(Rl, FontHead, Brushes.Black, _
                              StepColumn, yStep)
        ' The right column uses a 100-unit offset between caption and value.
        StepColumn = StepColumn + 100
        e.Graphics.DrawString(R, FontTable, Brushes.Black, _
                              StepColumn, yStep)
        '----------------------
        ' Xmn
        StepColumn = StepColumn3
        lngHeight = FontTable.GetHeight(e.Graphics) + 3
        yStep = yStep + lngHeight

        Rl = lblXmn.Text
        R = txtXmn.Text
        e.Graphics.DrawString(Rl, FontHead, Brushes.Black, _
                              StepColumn, yStep)
        StepColumn = StepColumn + 100
        e.Graphics.DrawString(R, FontTable, Brushes.Black, _
                              StepColumn, yStep)

        '----------------------
        ' Xmg
        StepColumn = StepColumn3
        lngHeight = FontTable.GetHeight(e.Graphics) + 3
        yStep = yStep + lngHeight

        Rl = lblXmg.Text
        R = txtXmg.Text
        e.Graphics.DrawString(Rl, FontHead, Brushes.Black, _
                              StepColumn, yStep)
        StepColumn = StepColumn + 100
        e.Graphics.DrawString(R, FontTable, Brushes.Black, _
                              StepColumn, yStep)

        '----------------------
        ' Xca
        StepColumn = StepColumn3
        lngHeight = FontTable.GetHeight(e.Graphics) + 3
        yStep = yStep + lngHeight

        Rl = lblXca.Text
        R = txtXca.Text
        e.Graphics.DrawString(Rl, FontHead, Brushes.Black, _
                              StepColumn, yStep)
        StepColumn = StepColumn + 100
        e.Graphics.DrawString(R, FontTable, Brushes.Black, _
                              StepColumn, yStep)

        '----------------------
        ' mgNo
        StepColumn = StepColumn3
        lngHeight = FontTable.GetHeight(e.Graphics) + 3
        yStep = yStep + lngHeight

        Rl = lblModMg.Text
        R = txtModMg.Text
        e.Graphics.DrawString(Rl, FontHead, Brushes.Black, _
                              StepColumn, yStep)
        StepColumn = StepColumn + 100
        e.Graphics.DrawString(R, FontTable, Brushes.Black, _
                              StepColumn, yStep)

        '----------------------
        StepColumn = StepColumn3
        lngHeight = FontTable.GetHeight(e.Graphics) + 3
        yStep = yStep + lngHeight

        ' Group
        yStep = yStep + lngHeight
        xStep = LeftMargin
        lngHeight = FontTable.GetHeight(e.Graphics) + 3
        ' The cursor is overwritten with red_line, so the advances just above do not affect where
        ' Group is drawn; Group and Sort always sit under the left column's rule.
        yStep = red_line
        Rl = lblGroup.Text
        R = txtGroup.Text
        e.Graphics.DrawString(Rl, FontHead, Brushes.Black, _
                              xStep, yStep)

        ' Group and Sort return to the header layout, with values 100 units right of the left
        ' margin.
        xStep = xStep + 100
        e.Graphics.DrawString(R, FontTable, Brushes.Black, _
                              xStep, yStep)

        '----------------------
        ' Sort

        xStep = LeftMargin
        lngHeight = FontTable.GetHeight(e.Graphics) + 3
        yStep = yStep + lngHeight

        Rl = lblSort.Text
        R = txtSort.Text
        e.Graphics.DrawString(Rl, FontHead, Brushes.Black, _
                              xStep, yStep)

        xStep = xStep + 100
        e.Graphics.DrawString(R, FontTable, Brushes.Black, _
                              xStep, yStep)

        xStep = LeftMargin
        lngHeight = FontTable.GetHeight(e.Graphics) + 3
        yStep = yStep + lngHeight

        ' Closing rule under the Sort row.
        e.Graphics.DrawLine(Pens.Black, xStep, yStep, RightMargin, yStep)

        '-------------------------------------------------------------
        yStep = yStep + lngHeight
        '----------------------------------

        Txt = "Created by PetroExplorer  "
        ' The abbreviated month name comes from the current culture, so the footer length can vary
        ' with locale.
        Txt = Txt & Format(strDate, "dd/MMM/yyyy")
        ' FontSub was created at size 8 in points, so the per-character estimate is 8.
        CountChar = FontSub.SizeInPoints
        PointCountChars = Txt.Length * CountChar
        ' Right-aligns by estimate and then shifts 100 to the right. Example: a 26-character
        ' prefix plus an 11-character date is 37 × 8 = 296, giving x = 1000 - 296 + 100 = 804 for
        ' a RightMargin of 1000.
        xStep = RightMargin - PointCountChars + 100
        e.Graphics.DrawString(Txt, FontSub, Brushes.Black, _
                              xStep, yStep)

        ' The card is always one page; nothing is carried over to a following page whatever the
        ' final height.
        e.HasMorePages = False

        ' Disposed only after every DrawString call, because all rows share these four fonts.
        FontTitle.Dispose()
        FontSub.Dispose()
        FontTable.Dispose()
        FontHead.Dispose()
    End Sub

    ''' <summary>
    ''' Starts printing through PrintingCard, then writes a status message into the main form's info
    ''' label.
    ''' </summary>
    Private Sub btnPrint_Click_1(ByVal sender As Object, _
                                 ByVal e As System.EventArgs) _
                                 Handles btnPrint.Click
        'Call the Print method
        PrintingCard()
        My.Forms.frmMain.tslblInfo.Text = "Печать карточки анализа"
    End Sub

    ''' <summary>
    ''' Shows an on-screen preview of the card using the current page settings.
    ''' </summary>
    Private Sub btnPrevPrint_Click_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrevPrint.Click
        ' A new document on each click means PrintCardPage is attached exactly once to it.
        ' Re-adding the handler to a reused document would make every page render run twice.
        PrintCard = New PrintDocument
        ' PrintSetup stays Nothing until page setup has been used; until then the printer's
        ' default page settings apply.
        If PrintSetup IsNot Nothing Then PrintCard.DefaultPageSettings = PrintSetup

        Dim pvw As New System.Windows.Forms.PrintPreviewDialog
        ' The handler must be attached before the dialog opens, because the preview renders pages
        ' while it loads.
        AddHandler Me.PrintCard.PrintPage, AddressOf Me.PrintCardPage
        pvw.Document = Me.PrintCard
        pvw.ShowDialog()
        ' ShowDialog is modal, so the dialog is disposed only after the user closes it.
        pvw.Dispose()
    End Sub

    ''' <summary>
    ''' Builds the page settings used by later previews.
    ''' </summary>
    Private Sub btnSetPrint_Click_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSetPrint.Click
        ' Each click replaces any earlier settings and starts again from landscape with 100-unit
        ' margins on all sides; PageSettings margins are in hundredths of an inch.
        PrintSetup = New PageSettings
        PrintSetup.Landscape = True
        PrintSetup.Margins = New Margins(100, 100, 100, 100)

        Dim setup As New PageSetupDialog
        setup.PageSettings = PrintSetup
        ' The dialog edits the PrintSetup object directly, and the preview reads it later through
        ' DefaultPageSettings.
        setup.ShowDialog()

    End Sub

End Class
