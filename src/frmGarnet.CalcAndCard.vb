' Computes garnet formula units and end-member percentages from shared oxide fields, shows them in
' the form's text boxes and saves the record. It then feeds the displayed values to a
' classification diagram and a printed card. btnCalc_Click must run before btnDraw_Click and
' before printing, because both read the text boxes it fills rather than the fields behind them.
' The diagram number td is set in btnDgrm_Click and read later by btnDraw_Click, so a point goes
' onto whichever diagram was last chosen. Printing and preview each create a new PrintDocument in
' the shared PrintCard field and draw its single page through PrintCardPage.
Imports System.Math
Imports System.Drawing.Printing

Partial Public Class frmGarnet
    Inherits Form


''' <summary>
''' Turns the oxide fields into cation numbers scaled to a sum of eight and splits iron into two
''' forms. From those it derives four cation fractions and six end-member percentages, then writes
''' everything to the text boxes with three decimals. Results go into shared fields (si, fei, xmg,
''' pyr and the rest) as well as the boxes.
''' </summary>
Private Sub btnCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
Handles btnCalc.Click
    ' koeff is the common scale factor; each *cj local holds one oxide's quotient before scaling.
    Dim koeff As Single                                                       'принимаем 24 атома O
    Dim sicj, ticj, alcj, crcj, feicj, fecj, mncj, mgcj, cacj As Single       'И объявляем для дальнейших расчетов
    Dim nacj, kcj As Single

    ' Each oxide field is divided by its own fixed divisor. Only the ratios between the quotients
    ' matter, because koeff rescales them all together.
    Try
        'расчет коэф-тов элементов
        sicj = CSng(sic / 60.06)
        ticj = CSng(tic / 79.9)
        alcj = CSng(alc / 50.97)
        crcj = CSng(crc / 76)
        feicj = CSng(feic / 79.85)
        fecj = CSng(fec / 71.94)
        mncj = CSng(mnc / 70.93)
        mgcj = CSng(mgc / 40.32)
        cacj = CSng(cac / 56.08)
        nacj = CSng(nac / 31)
        kcj = CSng(kc / 47.1)

        'расчет к-та пересчета
        koeff = 8 / (sicj + ticj + alcj + crcj + feicj + fecj + mncj + mgcj + cacj + nacj + kcj)
        'расчет атомных колич-тв
        si = sicj * koeff
        ' koeff makes the eleven scaled values add up to 8: if the quotients sum to 2.5, koeff is
        ' 3.2 and every quotient is multiplied by 3.2. If every quotient is zero, koeff becomes
        ' infinite instead of raising an error, since this is floating-point division.
        ti = ticj * koeff
        al = alcj * koeff
        cr = crcj * koeff
        mn = mncj * koeff
        mg = mgcj * koeff
        ca = cacj * koeff
        na = nacj * koeff
        k = kcj * koeff
        'расчет недостающего атома Fe (разделение Feoб на Fe2+ и Fe3+)
        If feicj = 0 Then
            ' With no separate ferric value, fei is the charge left from 24 after all other
            ' cations, counting all iron at charge 2, floored at zero; fe is total iron minus
            ' that. Example: si 2.9, al 2, mg 1, total iron 2, all else 0 gives 24 - 11.6 - 6 - 2
            ' - 4 = 0.4, so fei 0.4 and fe 1.6.
            If 24 - 4 * (si + ti) - 3 * al - 3 * cr - 2 * (mn + mg + ca) - 2 * fecj * koeff - na - k < 0 Then
                fei = 0
            Else
                fei = 24 - 4 * (si + ti) - 3 * al - 3 * cr - 2 * (mn + mg + ca) - 2 * fecj * koeff - na - k
            End If
            ' fe is also floored at zero. When the charge gap is larger than the total iron, fe
            ' becomes 0 while fei keeps the whole gap, so the two no longer add up to the total.
            If fecj * koeff - fei < 0 Then
                fe = 0
            Else
                fe = fecj * koeff - fei
            End If
        Else : fei = feicj * koeff
            fe = fecj * koeff
        End If
        'расчет внутрикристаллических коэф-тов катионных фракций
        xmg = mg / (fe + ca + mg + mn)
        ' The four fractions share the denominator fe + ca + mg + mn, so they sum to 1. When that
        ' sum is zero they come out NaN or infinite rather than raising an error.
        xca = ca / (fe + ca + mg + mn)
        xfe = fe / (fe + ca + mg + mn)
        xmn = mn / (fe + ca + mg + mn)
        'расчет отношения Mg/Mg+Fe
        modmg = xmg / (1 - xmg)
        'расчет по сумме окислов
        pyr = xmg * 100
        ' pyr, alm and spess are xmg, xfe and xmn as percentages. modmg above is xmg / (1 - xmg),
        ' so xmg 0.25 gives about 0.333.
        alm = xfe * 100
        spess = xmn * 100
        ' The calcium share is split among andr, gross and uvar in proportion to fei, al and cr
        ' within their sum, so the three add up to xca * 100. That makes summin 100 whenever al +
        ' fei + cr is above zero. Example: xca 0.2, al 1.8, fei 0.2, cr 0 gives andr 2 and gross
        ' 18.
        andr = ((xca * fei) / (al + fei + cr)) * 100
        gross = ((xca * al) / (al + fei + cr)) * 100
        uvar = ((xca * cr) / (al + fei + cr)) * 100
        summin = CSng(pyr + alm + spess + andr + gross + uvar)
        'расчет плотности и постоянной решетки
        ng = CSng((pyr * 1.714 + alm * 1.83 + spess * 1.8 + gross * 1.734) / 100)
        ' ng and a0 are weighted averages over pyr, alm, spess and gross only: each constant is
        ' weighted by its percentage and the total is divided by 100. andr and uvar do not enter
        ' them.
        a0 = CSng((pyr * 11.459 + alm * 11.526 + spess * 11.621 + gross * 11.851) / 100)

        'вывод результатов
        txtSi.Text = Format(si, "0.000")
        ' Format uses the current culture, and btnDraw_Click and PrintCardPage later read these
        ' strings back, so they see values rounded to three decimals.
        txtTi.Text = Format(ti, "0.000")
        txtAl.Text = Format(al, "0.000")
        txtCr.Text = Format(cr, "0.000")
        txtFei.Text = Format(fei, "0.000")
        txtFe.Text = Format(fe, "0.000")
        txtMn.Text = Format(mn, "0.000")
        txtMg.Text = Format(mg, "0.000")
        txtCa.Text = Format(ca, "0.000")
        txtNa.Text = Format(na, "0.000")
        txtK.Text = Format(k, "0.000")
        txtPyrop.Text = Format(pyr, "0.000")
        txtAlm.Text = Format(alm, "0.000")
        txtSpess.Text = Format(spess, "0.000")
        txtAndr.Text = Format(andr, "0.000")
        txtGross.Text = Format(gross, "0.000")
        txtUvar.Text = Format(uvar, "0.000")
        txtSummin.Text = Format(summin, "0.000")
        txtNg.Text = Format(ng, "0.000")
        txtA0.Text = Format(a0, "0.000")
        txtXfe.Text = Format(xfe, "0.000")
        txtXmg.Text = Format(xmg, "0.000")
        txtModmg.Text = Format(modmg, "0.000")
        txtXmn.Text = Format(xmn, "0.000")
        txtXca.Text = Format(xca, "0.000")

        ' Reached only after every result box is filled and no earlier step has raised.
        Call UpdateCurrentRecord()                          'обновляем запись в БД

        frmMain.tslblInfo.Text = "Расчет анализа выполнен"
    Catch ex As Exception
        ' Any exception in the block, including one from UpdateCurrentRecord, gives the same
        ' message. Boxes already filled before the failure keep their new values.
        strMsg = "Недостаточно данных для расчета!"
        MessageBox.Show(strMsg, "PetroExplorer", MessageBoxButtons.OK, MessageBoxIcon.Error)
        frmMain.tslblInfo.Text = "Ошибка расчета анализа!"
    End Try

End Sub

''' <summary>
''' Brings the diagram form forward if it is already shown. Otherwise it maps the checked option to
''' diagram number 4, 5 or 6 in td and opens that diagram through SetDiagr. If no option is checked,
''' td keeps its previous value.
''' </summary>
Private Sub btnDgrm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
Handles btnDgrm.Click
    If frmKlassDgrm.Visible = True Then
        frmKlassDgrm.Select()
    Else
        'Определение типа диаграммы
        'Вызывая диаграммы присваиваем переменной td номер нужной диаграммы
        'Параметры присваиваются в цикле обработки щелчков
        If optBelk1.Checked = True Then td = 4
        If optBelk2.Checked = True Then td = 5
        If optSob.Checked = True Then td = 6

        Call SetDiagr(td)                                       'вызов диаграммы
        frmMain.tslblInfo.Text = "Вызов классификационной диаграммы гранатов"
    End If

End Sub

''' <summary>
''' Reads the percentages back from the text boxes and groups them into three ternary parts tx, ty
''' and tz according to td. It then passes them to Drw together with the plane projection px = tz,
''' py = tx. CSng parses with the current culture and throws if a box does not hold a number, and
''' nothing here catches that. For any td other than 4, 5 or 6 no block runs, and Drw gets whatever
''' the shared fields last held.
''' </summary>
Private Sub btnDraw_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
Handles btnDraw.Click
    Dim gross As Single                                     'выбираем оптимальные коэф-ты типа минер-ии
    Dim pyrop As Single
    Dim alm As Single
    Dim spess As Single

    ' Example for diagram 4: alm 50, spess 10, pyrop 30, gross 10 gives tx 60, ty 30 and tz 10,
    ' which projects to px 10, py 60.
    If td = 4 Then                                          'для 1-ой диаграммы
        gross = CSng(CSng(txtGross.Text))
        pyrop = CSng(CSng(txtPyrop.Text))
        alm = CSng(CSng(txtAlm.Text))
        spess = CSng(CSng(txtSpess.Text))

        tx = alm + spess
        ty = pyrop
        tz = gross

        'Расчет проекций точек на плоскости
        px = tz
        py = tx
    End If
     
    ' Diagram 5 pairs alm with pyrop instead of spess, so the same input gives tx 80, ty 10, tz
    ' 10.
    If td = 5 Then                                          'для 2-ой диаграммы
        gross = CSng(CSng(txtGross.Text))
        pyrop = CSng(CSng(txtPyrop.Text))
        alm = CSng(CSng(txtAlm.Text))
        spess = CSng(CSng(txtSpess.Text))

        tx = CSng(alm + pyrop)
        ty = CSng(spess)
        tz = CSng(gross)

        'Расчет проекций точек на плоскости
        px = tz
        py = tx
    End If
 
    ' Diagram 6 puts gross on tx and alm + spess on tz, so the same input gives tx 10, ty 30, tz
    ' 60, which projects to px 60, py 10.
    If td = 6 Then                                          'для 3-ей диаграммы
        gross = CSng(txtGross.Text)
        pyrop = CSng(txtPyrop.Text)
        alm = CSng(txtAlm.Text)
        spess = CSng(txtSpess.Text)

        tx = CSng(gross)
        ty = CSng(pyrop)
        tz = CSng(alm + spess)

        'Расчет проекций точек на плоскости
        px = tz
        py = tx
    End If

    Call Drw(tx, ty, tz, px, py)                            'вызываем процедуру рисования точки
    frmMain.tslblInfo.Text = "Добавлена новая точка на диаграмме"

End Sub

    ''' <summary>
    ''' Sends one card straight to the default printer through PrintCardPage. Unlike the preview
    ''' handler it does not apply PrintSetup, so the document's default page settings are used. Each
    ''' call builds a new PrintDocument, so handlers never pile up on one instance.
    ''' </summary>
    Public Sub PrintingCard()
        'Объявляем объект PrintDocument 
        PrintCard = New PrintDocument

        'Устанавливаем обработчик события PrintPage
        AddHandler PrintCard.PrintPage, AddressOf PrintCardPage

        'вызов метода Print() приводит к началу печати
        PrintCard.Print()

    End Sub

    ''' <summary>
    ''' Draws the whole card on one page: a title, then sample and analysis numbers with wrapped
    ''' descriptions, then a rule. Below that come three columns of label and value pairs read
    ''' straight from the form's controls, another rule and a dated footer. Each row moves y down
    ''' and resets x to the start of its column.
    ''' </summary>
    Public Sub PrintCardPage(ByVal sender As Object, _
         ByVal e As System.Drawing.Printing.PrintPageEventArgs)


        'НАСТРОЙКА ПЕЧАТИ
        Dim thedate As Date = Today
        ' Only the left, right and top bounds steer the layout. y is never compared with
        ' bottomMargin, and HasMorePages ends as False, so text below the page is not carried to
        ' another page.
        Dim leftMargin As Integer = e.MarginBounds.Left
        Dim rightMargin As Integer = e.MarginBounds.Right
        Dim topMargin As Integer = e.MarginBounds.Top
        Dim bottomMargin As Integer = e.MarginBounds.Bottom

        'НАСТРОЙКА ШРИФТА ДЛЯ ПЕЧАТИ
        'настраиваем объекты Font на шрифты, которые мы хотим использовать для печати
        Dim newFont As New Font("Arial", 12, FontStyle.Bold)
        Dim newFontItalic As New Font("Times", 8, FontStyle.Italic)
        Dim newFont1 As New Font("Arial", 10, FontStyle.Regular)
        Dim newFontBold As New Font("Sans Serif", 10, FontStyle.Bold)

        Dim x As Integer, y As Integer
        Dim temp As String, temp1 As String
        

        'ПЕЧАТАЕТСЯ ПОЛНОЕ ОПИСАНИЕ ПРОБЫ
        x = leftMargin
        y = topMargin

        temp = "Анализы гранатов"
        e.Graphics.DrawString(temp, newFont, Brushes.Black, x, y)

        'Номер пробы
        x = leftMargin
        y += 50

        temp = lblSampNo.Text
        temp1 = txtSampNo.Text

        e.Graphics.DrawString(temp, newFontBold, Brushes.Black, x, y)

        Dim lngh As Integer
        lngh = CInt(newFontBold.SizeInPoints)
        Dim strLgth As Integer
        strLgth = temp.Length * lngh
        ' Header values sit a fixed 100 units right of the left margin, whatever the label's
        ' length.
        x += 100

        e.Graphics.DrawString(temp1, newFont1, Brushes.Black, x, y)

        'Описание
        x = leftMargin
        ' Rows after the title step down by the regular font's line height on this Graphics plus
        ' 3.
        y += CInt(newFont1.GetHeight(e.Graphics) + 3)

        temp = lblDescr1.Text
        temp1 = txtDescr1.Text

        e.Graphics.DrawString(temp, newFontBold, Brushes.Black, x, y)

        'Длина слова
        lngh = CInt(newFontBold.SizeInPoints)
        strLgth = CInt(temp.Length * lngh)
        x += 100

        lngh = CInt(newFont1.SizeInPoints)
        Dim maxStrLgth As Integer
        Dim copyTemp As Integer
        Dim strI As String
        Dim i As Integer
        ' Text width is estimated, not measured: each character counts as the font's point size
        ' (10), so maxStrLgth is the guessed right edge of the text.
        maxStrLgth = CInt(temp1.Length * lngh + x)

        While maxStrLgth > rightMargin
            ' i is how many characters fit before rightMargin. The text breaks at the first space
            ' at or after i, and the rest, starting with that space, moves to the next line.
            ' Example: x 200, rightMargin 750, lngh 10 gives i 55, so a 120-character text breaks
            ' at its first space from index 55 on. With no such space the loop stops and the rest
            ' is drawn unbroken.
            i = CInt((rightMargin - x) / lngh)
            copyTemp = temp1.IndexOf(" ", i)
            If copyTemp <= 0 Then Exit While
            strI = temp1.Substring(copyTemp)
            temp1 = temp1.Remove(copyTemp)
            e.Graphics.DrawString(temp1, newFont1, Brushes.Black, x, y)
            ' Wrapped lines step by line height alone, without the extra 3 used between rows.
            y += CInt(newFont1.GetHeight(e.Graphics))
            temp1 = strI
            maxStrLgth = CInt(temp1.Length * lngh + x)
        End While

        e.Graphics.DrawString(temp1, newFont1, Brushes.Black, x, y)

        'Шаг строки
        'Номер анализа
        x = leftMargin
        y += CInt(newFont1.GetHeight(e.Graphics) + 3)

        temp = lblAnlNo.Text
        temp1 = txtAnlNo.Text

        e.Graphics.DrawString(temp, newFontBold, Brushes.Black, x, y)

        'Длина слова
        lngh = CInt(newFontBold.SizeInPoints)
        strLgth = CInt(temp.Length * lngh)
        x += 100


        e.Graphics.DrawString(temp1, newFont1, Brushes.Black, x, y)

        'Описание
        x = leftMargin
        y += CInt(newFont1.GetHeight(e.Graphics) + 3)

        temp = lblDescr2.Text
        temp1 = txtDescr2.Text

        e.Graphics.DrawString(temp, newFontBold, Brushes.Black, x, y)

        'Длина слова
        lngh = CInt(newFontBold.SizeInPoints)
        strLgth = CInt(temp.Length * lngh)
        x += 100

        lngh = CInt(newFont1.SizeInPoints)

        maxStrLgth = CInt(temp1.Length * lngh + x)

        While maxStrLgth > rightMargin
            ' Same wrapping as for the first description, applied to the second.
            i = CInt((rightMargin - x) / lngh)
            copyTemp = temp1.IndexOf(" ", i)
            If copyTemp <= 0 Then Exit While
            strI = temp1.Substring(copyTemp)
            temp1 = temp1.Remove(copyTemp)
            e.Graphics.DrawString(temp1, newFont1, Brushes.Black, x, y)
            y += CInt(newFont1.GetHeight(e.Graphics))
            temp1 = strI
            maxStrLgth = CInt(temp1.Length * lngh + x)
        End While

        e.Graphics.DrawString(temp1, newFont1, Brushes.Black, x, y)

        'Шаг строки
        x = leftMargin
        y += CInt(newFont1.GetHeight(e.Graphics) + 3)

        e.Graphics.DrawLine(Pens.Black, x, y, rightMargin, y)

        'ВЫВОД ДАННЫХ АНАЛИЗА
        x = leftMargin
        y += CInt(newFont1.GetHeight(e.Graphics) + 3)
     
        'ЗАПОМИНАЕМ Y
        Dim yData As Integer
        ' yData is the top row shared by all three data columns; each column starts again from it.
        yData = y

        'САМОЕ ВЕРХНЕЕ ЛЕВОЕ ПОЛЕ ДАННЫХ
        temp = lblInput1.Text
        temp1 = txtInput1.Text

        e.Graphics.DrawString(temp, newFontBold, Brushes.Black, x, y)
        ' First column: raw input labels and values with 60 units from label to value, ending with
        ' the sum row.
        x += 60
        e.Graphics.DrawString(temp1, newFont1, Brushes.Black, x, y)

        'Шаг строки
        x = leftMargin
        y += CInt(newFont1.GetHeight(e.Graphics) + 3)

        temp = lblInput2.Text
        temp1 = txtInput2.Text

        e.Graphics.DrawString(temp, newFontBold, Brushes.Black, x, y)
        x += 60
        e.Graphics.DrawString(temp1, newFont1, Brushes.Black, x, y)

        'Шаг строки
        x = leftMargin
        y += CInt(newFont1.GetHeight(e.Graphics) + 3)

        temp = lblInput3.Text
        temp1 = txtInput3.Text

        e.Graphics.DrawString(temp, newFontBold, Brushes.Black, x, y)
        x += 60
        e.Graphics.DrawString(temp1, newFont1, Brushes.Black, x, y)


        'Шаг строки
        x = leftMargin
        y += CInt(newFont1.GetHeight(e.Graphics) + 3)

        temp = lblInput4.Text
        temp1 = txtInput4.Text

        e.Graphics.DrawString(temp, newFontBold, Brushes.Black, x, y)
        x += 60
        e.Graphics.DrawString(temp1, newFont1, Brushes.Black, x, y)

        'Шаг строки
        x = leftMargin
        y += CInt(newFont1.GetHeight(e.Graphics) + 3)

        temp = lblInput5.Text
        temp1 = txtInput5.Text

        e.Graphics.DrawString(temp, newFontBold, Brushes.Black, x, y)
        x += 60
        e.Graphics.DrawString(temp1, newFont1, Brushes.Black, x, y)


        'Шаг строки
        x = leftMargin
        y += CInt(newFont1.GetHeight(e.Graphics) + 3)

        temp = lblInput6.Text
        temp1 = txtInput6.Text

        e.Graphics.DrawString(temp, newFontBold, Brushes.Black, x, y)
        x += 60
        e.Graphics.DrawString(temp1, newFont1, Brushes.Black, x, y)


        'Шаг строки
        x = leftMargin
        y += CInt(newFont1.GetHeight(e.Graphics) + 3)

        temp = lblInput7.Text
        temp1 = txtInput7.Text

        e.Graphics.DrawString(temp, newFontBold, Brushes.Black, x, y)
        x += 60
        e.Graphics.DrawString(temp1, newFont1, Brushes.Black, x, y)

        'Шаг строки
        x = leftMargin
        y += CInt(newFont1.GetHeight(e.Graphics) + 3)

        temp = lblInput8.Text
        temp1 = txtInput8.Text

        e.Graphics.DrawString(temp, newFontBold, Brushes.Black, x, y)
        x += 60
        e.Graphics.DrawString(temp1, newFont1, Brushes.Black, x, y)

        'Шаг строки
        x = leftMargin
        y += CInt(newFont1.GetHeight(e.Graphics) + 3)

        temp = lblInput9.Text
        temp1 = txtInput9.Text

        e.Graphics.DrawString(temp, newFontBold, Brushes.Black, x, y)
        x += 60
        e.Graphics.DrawString(temp1, newFont1, Brushes.Black, x, y)

        'Шаг строки
        x = leftMargin
        y += CInt(newFont1.GetHeight(e.Graphics) + 3)

        temp = lblInput10.Text
        temp1 = txtInput10.Text

        e.Graphics.DrawString(temp, newFontBold, Brushes.Black, x, y)
        x += 60
        e.Graphics.DrawString(temp1, newFont1, Brushes.Black, x, y)

        'Шаг строки
        x = leftMargin
        y += CInt(newFont1.GetHeight(e.Graphics) + 3)

        temp = lblInput11.Text
        temp1 = txtInput11.Text

        e.Graphics.DrawString(temp, newFontBold, Brushes.Black, x, y)
        x += 60
        e.Graphics.DrawString(temp1, newFont1, Brushes.Black, x, y)

        'Шаг строки
        x = leftMargin
        y += CInt(newFont1.GetHeight(e.Graphics) + 3)

        temp = lblSum.Text
        temp1 = txtSum.Text

        e.Graphics.DrawString(temp, newFontBold, Brushes.Black, x, y)
        x += 60
        e.Graphics.DrawString(temp1, newFont1, Brushes.Black, x, y)

        'Шаг строки
        x = leftMargin
        y += CInt(newFont1.GetHeight(e.Graphics) + 3)

        'НАЧАЛО ВТОРОГО СТОЛБЦА ДАННЫХ
        x = CInt(rightMargin / 3)

        'Записываем текущий x
        Dim xr1 As Integer
        ' The second column starts at one third of rightMargin (CInt rounds, so 800 / 3 gives
        ' 267). xr1 keeps that start so each row can return to it.
        xr1 = x

        'ПЕРВЫЙ ВЕРХНИЙ ЯЧЕЙКА
        y = yData

        temp = lblSi.Text
        temp1 = txtSi.Text

        e.Graphics.DrawString(temp, newFontBold, Brushes.Black, x, y)
        x += 60
        e.Graphics.DrawString(temp1, newFont1, Brushes.Black, x, y)

        'Шаг строки
        x = xr1

        y += CInt(newFont1.GetHeight(e.Graphics) + 3)

        temp = lblTi.Text
        temp1 = txtTi.Text

        e.Graphics.DrawString(temp, newFontBold, Brushes.Black, x, y)
        x += 60
        e.Graphics.DrawString(temp1, newFont1, Brushes.Black, x, y)

        'Шаг строки
        x = xr1
        y += CInt(newFont1.GetHeight(e.Graphics) + 3)

        temp = lblAl.Text
        temp1 = txtAl.Text

        e.Graphics.DrawString(temp, newFontBold, Brushes.Black, x, y)
        x += 60
        e.Graphics.DrawString(temp1, newFont1, Brushes.Black, x, y)

        'Шаг строки
        x = xr1
        y += CInt(newFont1.GetHeight(e.Graphics) + 3)

        temp = lblCr.Text
        temp1 = txtCr.Text

        e.Graphics.DrawString(temp, newFontBold, Brushes.Black, x, y)
        x += 60
        e.Graphics.DrawString(temp1, newFont1, Brushes.Black, x, y)


        'Шаг строки
        x = xr1
        y += CInt(newFont1.GetHeight(e.Graphics) + 3)

        temp = lblFei.Text
        temp1 = txtFei.Text

        e.Graphics.DrawString(temp, newFontBold, Brushes.Black, x, y)
        x += 60
        e.Graphics.DrawString(temp1, newFont1, Brushes.Black, x, y)

        'Шаг строки
        x = xr1
        y += CInt(newFont1.GetHeight(e.Graphics) + 3)

        temp = lblFe.Text
        temp1 = txtFe.Text

        e.Graphics.DrawString(temp, newFontBold, Brushes.Black, x, y)
        x += 60
        e.Graphics.DrawString(temp1, newFont1, Brushes.Black, x, y)


        'Шаг строки
        x = xr1
        y += CInt(newFont1.GetHeight(e.Graphics) + 3)

        temp = lblMn.Text
        temp1 = txtMn.Text

        e.Graphics.DrawString(temp, newFontBold, Brushes.Black, x, y)
        x += 60
        e.Graphics.DrawString(temp1, newFont1, Brushes.Black, x, y)


        'Шаг строки
        x = xr1
        y += CInt(newFont1.GetHeight(e.Graphics) + 3)

        temp = lblMg.Text
        temp1 = txtMg.Text

        e.Graphics.DrawString(temp, newFontBold, Brushes.Black, x, y)
        x += 60
        e.Graphics.DrawString(temp1, newFont1, Brushes.Black, x, y)


        'Шаг строки
        x = xr1
        y += CInt(newFont1.GetHeight(e.Graphics) + 3)

        temp = lblCa.Text
        temp1 = txtCa.Text

        e.Graphics.DrawString(temp, newFontBold, Brushes.Black, x, y)
        x += 60
        e.Graphics.DrawString(temp1, newFont1, Brushes.Black, x, y)

        'Шаг строки
        x = xr1
        y += CInt(newFont1.GetHeight(e.Graphics) + 3)

        temp = lblNa.Text
        temp1 = txtNa.Text

        e.Graphics.DrawString(temp, newFontBold, Brushes.Black, x, y)
        x += 60
        e.Graphics.DrawString(temp1, newFont1, Brushes.Black, x, y)

        'Шаг строки
        x = xr1
        y += CInt(newFont1.GetHeight(e.Graphics) + 3)

        temp = lblK.Text
        temp1 = txtK.Text

        e.Graphics.DrawString(temp, newFontBold, Brushes.Black, x, y)
        x += 60
        e.Graphics.DrawString(temp1, newFont1, Brushes.Black, x, y)

        'Последняя строка 3-го столбца
        'Шаг строки
        x = xr1
        y += CInt(newFont1.GetHeight(e.Graphics) + 3)

        'Записываем текущий x на один выше
        Dim xLast1 As Integer
        ' xLast1 is twice the second column's start, about two thirds of rightMargin (534 for a
        ' rightMargin of 800). The third column places values 110 units after the label.
        xLast1 = x + xr1
        
        'Начало 4-го столбца
        x = xLast1
        ' y goes back to yData so the third column's rows line up with the other two.
        y = yData
        temp = lblPyrop.Text
        temp1 = txtPyrop.Text

        e.Graphics.DrawString(temp, newFontBold, Brushes.Black, x, y)
        x += 110
        e.Graphics.DrawString(temp1, newFont1, Brushes.Black, x, y)


        x = xLast1
        y += CInt(newFont1.GetHeight(e.Graphics) + 3)

        temp = lblAlm.Text
        temp1 = txtAlm.Text

        e.Graphics.DrawString(temp, newFontBold, Brushes.Black, x, y)
        x += 110
        e.Graphics.DrawString(temp1, newFont1, Brushes.Black, x, y)

        x = xLast1
        y += CInt(newFont1.GetHeight(e.Graphics) + 3)

        temp = lblSpess.Text
        temp1 = txtSpess.Text

        e.Graphics.DrawString(temp, newFontBold, Brushes.Black, x, y)
        x += 110
        e.Graphics.DrawString(temp1, newFont1, Brushes.Black, x, y)

        x = xLast1
        y += CInt(newFont1.GetHeight(e.Graphics) + 3)

        temp = lblAndr.Text
        temp1 = txtAndr.Text

        e.Graphics.DrawString(temp, newFontBold, Brushes.Black, x, y)
        x += 110
        e.Graphics.DrawString(temp1, newFont1, Brushes.Black, x, y)

        x = xLast1
        y += CInt(newFont1.GetHeight(e.Graphics) + 3)

        temp = lblGross.Text
        temp1 = txtGross.Text

        e.Graphics.DrawString(temp, newFontBold, Brushes.Black, x, y)
        x += 110
        e.Graphics.DrawString(temp1, newFont1, Brushes.Black, x, y)

        x = xLast1
        y += CInt(newFont1.GetHeight(e.Graphics) + 3)

        temp = lblUvar.Text
        temp1 = txtUvar.Text

        e.Graphics.DrawString(temp, newFontBold, Brushes.Black, x, y)
        x += 110
        e.Graphics.DrawString(temp1, newFont1, Brushes.Black, x, y)

        x = xLast1
        y += CInt(newFont1.GetHeight(e.Graphics) + 3)

        temp = lblSummin.Text
        temp1 = txtSummin.Text

        e.Graphics.DrawString(temp, newFontBold, Brushes.Black, x, y)
        x += 110
        e.Graphics.DrawString(temp1, newFont1, Brushes.Black, x, y)

        x = xLast1
        y += CInt(newFont1.GetHeight(e.Graphics) + 3)

        temp = lblXfe.Text
        temp1 = txtXfe.Text

        e.Graphics.DrawString(temp, newFontBold, Brushes.Black, x, y)
        x += 110
        e.Graphics.DrawString(temp1, newFont1, Brushes.Black, x, y)

        x = xLast1
        y += CInt(newFont1.GetHeight(e.Graphics) + 3)

        temp = lblXmn.Text
        temp1 = txtXmn.Text

        e.Graphics.DrawString(temp, newFontBold, Brushes.Black, x, y)
        x += 110
        e.Graphics.DrawString(temp1, newFont1, Brushes.Black, x, y)

        x = xLast1
        y += CInt(newFont1.GetHeight(e.Graphics) + 3)

        temp = lblXmg.Text
        temp1 = txtXmg.Text

        e.Graphics.DrawString(temp, newFontBold, Brushes.Black, x, y)
        x += 110
        e.Graphics.DrawString(temp1, newFont1, Brushes.Black, x, y)

        x = xLast1
        y += CInt(newFont1.GetHeight(e.Graphics) + 3)

        temp = lblXca.Text
        temp1 = txtXca.Text

        e.Graphics.DrawString(temp, newFontBold, Brushes.Black, x, y)
        x += 110
        e.Graphics.DrawString(temp1, newFont1, Brushes.Black, x, y)

        x = xLast1
        y += CInt(newFont1.GetHeight(e.Graphics) + 3)

        temp = lblModmg.Text
        temp1 = txtModmg.Text

        e.Graphics.DrawString(temp, newFontBold, Brushes.Black, x, y)
        x += 110
        e.Graphics.DrawString(temp1, newFont1, Brushes.Black, x, y)

        x = xLast1
        y += CInt(newFont1.GetHeight(e.Graphics) + 3)

        temp = lblNg.Text
        temp1 = txtNg.Text

        e.Graphics.DrawString(temp, newFontBold, Brushes.Black, x, y)
        x += 110
        e.Graphics.DrawString(temp1, newFont1, Brushes.Black, x, y)

        x = xLast1
        y += CInt(newFont1.GetHeight(e.Graphics) + 3)

        temp = lblA0.Text
        temp1 = txtA0.Text

        e.Graphics.DrawString(temp, newFontBold, Brushes.Black, x, y)
        x += 110
        e.Graphics.DrawString(temp1, newFont1, Brushes.Black, x, y)

        x = xLast1
        y += CInt(newFont1.GetHeight(e.Graphics) + 3)

        'ДОП.ИНФОРМАЦИЯ  
        'Шаг строки

        x = leftMargin
        ' The rule is drawn at the y left by the third column, which has the most rows (14,
        ' against 12 and 11), so it clears all three.
        e.Graphics.DrawLine(Pens.Black, x, y, rightMargin, y)

        'Запоминаем Y
        y += CInt(newFont1.GetHeight(e.Graphics) + 3)
        Dim yDicr As Integer
        yDicr = y

        x = leftMargin
        y += CInt(newFont1.GetHeight(e.Graphics) + 3)

        y = yDicr

        'Short description
        temp = "Created by PetroExplorer  "
        ' The footer is a fixed credit string plus today's date. The month name and date separator
        ' in the date follow the current culture, so its length can vary.
        temp1 = Format(thedate, "dd/MMM/yyyy")
        temp += temp1

        lngh = CInt(newFontItalic.SizeInPoints)
        strLgth = temp.Length * lngh
        ' x is estimated from character count times the italic font's point size (8), then shifted
        ' 100 units right. For example, 37 characters give 296, so x = rightMargin - 196.
        x = rightMargin - strLgth + 100

        e.Graphics.DrawString(temp, newFontItalic, Brushes.Black, x, y)


        ' A new set of fonts is created on every page event, so each set is disposed here.
        newFont.Dispose()
        newFontItalic.Dispose()
        newFont1.Dispose()
        newFontBold.Dispose()

        ' Only one page is ever produced per print or preview.
        e.HasMorePages = False

    End Sub


    ''' <summary>
    ''' Builds a new PrintDocument in PrintCard and applies the stored PrintSetup page settings when
    ''' there are any. It then shows the document in a modal preview, which draws its page through
    ''' PrintCardPage.
    ''' </summary>
    Private Sub btnPrevPrint_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles btnPrevPrint.Click

        'Объявляем объект PrintDocument
        PrintCard = New PrintDocument

        'устанавливаем PageSettings объекта PrintDocument
        'для которого печать 
        If PrintSetup IsNot Nothing Then PrintCard.DefaultPageSettings = PrintSetup

        'объявляем объект PrintPreviewDialog 

        Dim PrintPreview As New PrintPreviewDialog

        'Устанавливаем обработчик события PrintPage
        AddHandler PrintCard.PrintPage, AddressOf PrintCardPage

        'устанавливаем Docoument объекта PrintPreviewDialog 
        'равным объекту PrintDocument, 
        'который был только что создан
        PrintPreview.Document = PrintCard

        PrintPreview.ShowDialog()
        ' ShowDialog returns only after the preview closes, so the dialog can be disposed right
        ' after it.
        PrintPreview.Dispose()
    End Sub

 
End Class
