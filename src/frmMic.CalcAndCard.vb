' Turns a mica analysis, held in form-level fields such as sic and fec, into cations per formula
' on an eight-cation basis, splits Fe and Al between their positions, derives OH, mole fractions
' and two percentage ratios, shows them in the result text boxes and hands the record to
' UpdateCurrentRecord. The printing code never reads the computed numbers; it draws label and text
' box pairs. btnCalc_Click must therefore run before a card is printed, or the card shows whatever
' the text boxes already hold. PrintSetup is filled by btnSetPrint_Click and used only by
' btnPrevPrint_Click. PrintingCard builds its document without it.
Partial Public Class frmMic
    Inherits System.Windows.Forms.Form


    Private Sub btnCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalc.Click
        'расчет анализа и вывод результата на экран и дискету
        'определение переменных

        Dim sic_n, tic_n, alc_n, vc_n, crc_n As Single
        Dim feic_n, fec_n, mnc_n, mgc_n, cac_n, bac_n As Single
        Dim nac_n, kc_n, fc_n, clc_n, ohc_n As Single
        Dim al4si As Single
        Dim f1, f2 As Single
        Dim temp_oh As Single

        'перевод анализа в атомы на формулу
        sic_n = sic / 60.0843
        tic_n = tic / 79.8988
        alc_n = alc / 50.98065
        vc_n = vc / 74.95
        crc_n = crc / 75.9951
        feic_n = feic / 79.8461
        fec_n = fec / 71.8464
        mnc_n = mnc / 70.9374
        mgc_n = mgc / 40.3044
        cac_n = cac / 56.0794
        bac_n = bac / 153.3294
        nac_n = nac / 30.98945
        kc_n = kc / 47.098
        fc_n = fc / 18.9984
        clc_n = clc / 35.453
        ' Each quotient is that component's value divided by its own fixed constant, so all later
        ' steps work in the same atomic units.
        ohc_n = ohc / 18.016 * 2 'умножаем для на количество атомов воды (для этих трех минералов оно равно 2)

        'пересчет атомов на формулу
        f1 = 8 / (sic_n + tic_n + alc_n + crc_n + vc_n + feic_n + fec_n + mnc_n + mgc_n + cac_n + bac_n + nac_n + kc_n)

        ' si through k are form-level fields, not locals, so they keep their values after the
        ' click for the rest of the form. Fe, F, Cl and OH are scaled further down because each
        ' needs its own rule.
        si = sic_n * f1
        ti = tic_n * f1
        al = alc_n * f1
        cr = crc_n * f1
        v = vc_n * f1
        mn = mnc_n * f1
        mg = mgc_n * f1
        ca = cac_n * f1
        ba = bac_n * f1
        na = nac_n * f1
        k = kc_n * f1

        'расчет "добивающих" элементов
        'сначала Fe2+ и Fe3+
        If feic = 0 Then  'нет титрования Fe3+, тогда общее железо(пересчитанное) считаем за Fe2+
            'определение общего Fe2+ (fe) и Fe3+ (fei) по дефициту заряда в октаэдрах
            'остаток высвободившегося от На заряда *4
            fei = 22 - 4 * (si + ti) - 3 * al - 3 * cr - 3 * v - 2 * (mn + mg + ca + ba) - 2 * fec_n * f1 - nac_n * f1 - kc_n * f1
            ' A negative remainder means there is no charge left for Fe3+, so fei is clamped to
            ' zero rather than allowed to reduce Fe2+.
            If fei < 0 Then fei = 0
            'работаем с Fe3+ :определяем его количество
            If (fec_n * f1 - fei) > 0 Then
                fe = fec_n * f1 - fei
            Else
                fe = 0
            End If
        Else 'определяем количество Fe3+
            fei = feic_n * f1
            fe = fec_n * f1
        End If

        'расчитываем кол-во Аl в тетраэдрических позициях
        aliv = 4 - si
        If aliv < 0 Then aliv = 0
        'расчитываем Al в октаэдрических позициях
        If si < 4 Then 'если Si меньше 4, значит есть Al в октаэдрической позиции, находим его количество
            If (al - aliv) > 0 Then
                alvi = al - aliv 'определяем количество Al (alvi)
            Else
                alvi = 0
            End If
        Else
            alvi = 0
        End If

        'находим F и Cl, считая их эквиваленты в ОН позиции
        f = fc_n * f1
        cl = clc_n * f1
        'находим ОН с учетом F и Cl 
        If ohc = 0 Then 'отсутствует вода,запись для F-флогопита
            'ии крайние члены и жидкие включения
            oh = 2 - f - cl

        Else
            'ЭТО СКОРЕЕ ВСЕГО ЗАПИСЬ ДЛЯ ОН в КРАЙНИХ ЧЛЕНАХ
            temp_oh = ohc_n * f1
            temp_oh = temp_oh + f + cl
            temp_oh = temp_oh - 2 'уравновешиватель
            If temp_oh > 0 Then
                oh = ohc_n * f1 - temp_oh
            Else
                oh = ohc_n * f1
            End If
        End If
        'находим поправки: мольные доли Fe2+, Mg, Ca в сумме ферромагнезиальных минералов
        xmn = mn / (fe + ca + mg + mn)
        xca = ca / (fe + ca + mg + mn)
        xfe = fe / (fe + ca + mg + mn)
        xmg = mg / (fe + ca + mg + mn)

        'находим (Mg/Fe+Mg)*100; (FeT/Alvi+Ti+FeT+Fe2+)*100
        flog = mg / (alvi + ti + fei + fe + mn + mg) * 100
        'находим (FeT/Mg+FeT+Fe++Ti+Al4+)*100
        ann = fe / (aliv + ti + cr + v + fei + fe + mn + mg) * 100

        ' ВЫВОДИМ результат на экран 

        txtSi.Text = Format(si, "0.000")
        txtTi.Text = Format(ti, "0.000")
        txtAl.Text = Format(al, "0.000")
        txtCr.Text = Format(cr, "0.000")
        txtV.Text = Format(v, "0.000")

        txtFei.Text = Format(fei, "0.000")
        txtFe.Text = Format(fe, "0.000")
        txtMn.Text = Format(mn, "0.000")
        txtMg.Text = Format(mg, "0.000")
        txtCa.Text = Format(ca, "0.000")
        txtBa.Text = Format(ba, "0.000")
        txtNa.Text = Format(na, "0.000")
        txtK.Text = Format(k, "0.000")

        txtF.Text = Format(f, "0.000")
        txtCl.Text = Format(cl, "0.000")
        txtOH.Text = Format(oh, "0.000")

        txtAliv.Text = Format(aliv, "0.000")
        txtAlvi.Text = Format(alvi, "0.000")

        txtFlog.Text = Format(flog, "0.000")
        txtAnn.Text = Format(ann, "0.000")
        txtXfe.Text = Format(xfe, "0.000")
        txtXmg.Text = Format(xmg, "0.000")
        txtXmn.Text = Format(xmn, "0.000")
        txtXca.Text = Format(xca, "0.000")

        ' то read/write datased  UpdateCurrentRecord — процедура, которая сохраняет введеные и расчитанные данные в таблицу
        ' подробнее смотри описание процедуры UpdateCurrentRecord ниже (в файле frmReadWrite)
        UpdateCurrentRecord()

        'вывод сообщения
        frmMain.tslblInfo.Text = "Расчет анализа выполнен"

    End Sub

    ''' <summary>
    ''' Each call builds a new PrintDocument with PrintCardPage as its page handler and sends it
    ''' straight to the default printer. PrintSetup is not applied, so default page settings are
    ''' used.
    ''' </summary>
    Public Sub PrintingCard()

        PrintCard = New System.Drawing.Printing.PrintDocument()
        AddHandler PrintCard.PrintPage, AddressOf PrintCardPage
        PrintCard.Print()

    End Sub


    ''' <summary>
    ''' Draws the whole card on one page. Positions come from the page margins: label and value rows
    ''' for the header fields, a rule, then three columns. The left column holds the entered
    ''' analysis, the middle one the formula values and the right one the fractions and ratios, and
    ''' a dated footer follows. Text widths are estimated as character count times font point size,
    ''' not measured.
    ''' </summary>
    Public Sub PrintCardPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        ' объявляем переменные в процедуре PrintCardPage
        Dim newFont2 As Font
        Dim newFont As Font
        Dim newFont3 As Font
        Dim newFont4 As Font
        Dim Xmov As Integer
        Dim Ymov As Integer
        Dim Xmid As Integer
        Dim ChngX As Integer
        Dim ChngAddY As Integer
        Dim Rigth As Integer
        Dim Left As Integer
        Dim LastY As Integer
        Dim SummXfe As Integer
        Dim Text1 As String
        Dim Text2 As String
        Dim Text3 As String
        Dim LenStorka As Integer
        Dim FontSize As Integer
        Dim MaxLen As Integer
        Dim searchIndex As Integer
        Dim TextRemnantBefore As String
        Dim TextRemnantAfter As String
        Dim Localdate As Date

        ' Today is read once, so the footer date is the day the page is rendered.
        Localdate = Today

        ' которые задают размеры областей (в точка на принтере)
        Left = e.MarginBounds.Left ' отступ слева
        Rigth = e.MarginBounds.Right ' отступ справа
        Dim Top As Integer = e.MarginBounds.Top ' отступ сверху
        Dim Bottom As Integer = e.MarginBounds.Bottom ' отступ снизу

        ' созадем шрифты (название, величина, стиль)
        newFont = New Font("Arial", 12, FontStyle.Bold)
        newFont3 = New Font("Times", 8, FontStyle.Italic)
        newFont2 = New Font("Arial", 10, FontStyle.Regular)
        newFont4 = New Font("Sans Serif", 10, FontStyle.Bold)

        ' задаем начальную точку для печати
        ' 1-ая строка начинается от верхнего и левого полей (АВТОМАТИЧЕСКИ!!! таким образом избегаем ручного подсчета)
        Xmov = Left
        Ymov = Top


        ' Печатаем заголовок (рисуем строку, задавая тип шрифта, точку)

        Text1 = "Анализы слюд"
        e.Graphics.DrawString(Text1, newFont, System.Drawing.Brushes.Black, Xmov, Ymov)

        ' Печатаем анлиз
        '---------------------
        Xmov = Left
        ' The title takes a fixed 50-unit gap. Each later row advances by the regular font's line
        ' height plus 3.
        Ymov = Ymov + 50
        Text1 = lblSampNo.Text
        Text2 = txtSampNo.Text
        e.Graphics.DrawString(Text1, newFont4, System.Drawing.Brushes.Black, Xmov, Ymov)


        FontSize = newFont4.SizeInPoints
        Text3 = Text1
        LenStorka = Text3.Length * FontSize
        ' Header values start a fixed 100 units to the right of the label. LenStorka is computed
        ' but does not affect where anything is drawn.
        Xmov = Xmov + 100
        e.Graphics.DrawString(Text2, newFont2, System.Drawing.Brushes.Black, Xmov, Ymov)


        '---------------------
        Xmov = Left
        ChngAddY = newFont2.GetHeight(e.Graphics) + 3
        Ymov = Ymov + ChngAddY
        Text1 = lblDescr1.Text
        Text2 = txtDescr1.Text
        e.Graphics.DrawString(Text1, newFont4, System.Drawing.Brushes.Black, Xmov, Ymov)


        FontSize = newFont4.SizeInPoints
        Text3 = Text1
        LenStorka = Text3.Length * FontSize
        Xmov = Xmov + 100

        ' FontSize is an Integer taken from the point size, so for the 10-point font each
        ' character is estimated at 10 units wide.
        FontSize = newFont2.SizeInPoints

        ChngX = (Text2.Length * FontSize) + Xmov

        ' Word wrap for the description. MaxLen is how many estimated characters fit before Rigth,
        ' and the break is the first space at or after that index, so a drawn piece can run past
        ' the margin. Example: Rigth - Xmov = 600 gives MaxLen = 60, and an 80-character text
        ' breaks at the first space from index 60. Text with no space from there on exits the loop
        ' and prints on one line.
        While ChngX > Rigth

            MaxLen = (Rigth - Xmov) / FontSize
            searchIndex = Text2.IndexOf(" ", MaxLen)
            If searchIndex < 0 Then Exit While
            ' Substring keeps the space, so each continuation line starts with a space. Wrapped
            ' lines advance by the bare line height, without the +3 used between fields.
            TextRemnantAfter = Text2.Substring(searchIndex)
            TextRemnantBefore = Text2.Remove(searchIndex)
            e.Graphics.DrawString(TextRemnantBefore, newFont2, System.Drawing.Brushes.Black, Xmov, Ymov)
            ChngAddY = newFont2.GetHeight(e.Graphics)
            Ymov = Ymov + ChngAddY
            Text2 = TextRemnantAfter
            ChngX = (Text2.Length * FontSize) + Xmov

        End While


        ' Prints the last or only piece of the description, at the row the loop stopped on.
        e.Graphics.DrawString(Text2, newFont2, System.Drawing.Brushes.Black, Xmov, Ymov)

        '---------------------
        Xmov = Left
        ChngAddY = newFont2.GetHeight(e.Graphics) + 3

        Ymov = Ymov + ChngAddY
        Text1 = lblAnlNo.Text
        Text2 = txtAnlNo.Text
        e.Graphics.DrawString(Text1, newFont4, System.Drawing.Brushes.Black, Xmov, Ymov)


        FontSize = newFont4.SizeInPoints
        Text3 = Text1
        LenStorka = Text3.Length * FontSize
        Xmov = Xmov + 100
        e.Graphics.DrawString(Text2, newFont2, System.Drawing.Brushes.Black, Xmov, Ymov)

        '---------------------
        Xmov = Left
        ChngAddY = newFont2.GetHeight(e.Graphics) + 3
        Ymov = Ymov + ChngAddY
        Text1 = lblDescr2.Text
        Text2 = txtDescr2.Text
        e.Graphics.DrawString(Text1, newFont4, System.Drawing.Brushes.Black, Xmov, Ymov)

        FontSize = newFont4.SizeInPoints
        Text3 = Text1
        LenStorka = Text3.Length * FontSize
        Xmov = Xmov + 100
        FontSize = newFont2.SizeInPoints

        ChngX = (Text2.Length * FontSize) + Xmov

        ' Uses the same estimated wrapping as the first description, with the same behaviour at
        ' spaces and margins.
        While ChngX > Rigth

            MaxLen = (Rigth - Xmov) / FontSize
            searchIndex = Text2.IndexOf(" ", MaxLen)
            If searchIndex < 0 Then Exit While
            TextRemnantAfter = Text2.Substring(searchIndex)
            TextRemnantBefore = Text2.Remove(searchIndex)
            e.Graphics.DrawString(TextRemnantBefore, newFont2, System.Drawing.Brushes.Black, Xmov, Ymov)
            ChngAddY = newFont2.GetHeight(e.Graphics)
            Ymov = Ymov + ChngAddY
            Text2 = TextRemnantAfter
            ChngX = (Text2.Length * FontSize) + Xmov

        End While


        e.Graphics.DrawString(Text2, newFont2, System.Drawing.Brushes.Black, Xmov, Ymov)

        '---------------------

        Xmov = Left
        ChngAddY = newFont2.GetHeight(e.Graphics) + 3
        Ymov = Ymov + ChngAddY

        ' The rule separates the header fields from the three-column block below it.
        e.Graphics.DrawLine(System.Drawing.Pens.Black, Xmov, Ymov, Rigth, Ymov)

        Xmov = Left
        ChngAddY = newFont2.GetHeight(e.Graphics) + 3

        Ymov = Ymov + ChngAddY

        ' LastY records the top row of the block, so the middle and right columns can restart at
        ' the same height.
        LastY = Ymov

        Text1 = lblInput1.Text
        Text2 = txtInput1.Text
        e.Graphics.DrawString(Text1, newFont4, System.Drawing.Brushes.Black, Xmov, Ymov)
        ' The left column puts values 60 units after the label. This is a tighter offset than the
        ' 100 used in the header and in the right column.
        Xmov = Xmov + 60
        e.Graphics.DrawString(Text2, newFont2, System.Drawing.Brushes.Black, Xmov, Ymov)

        Xmov = Left
        ChngAddY = newFont2.GetHeight(e.Graphics) + 3
        Ymov = Ymov + ChngAddY
        Text1 = lblInput2.Text
        Text2 = txtInput2.Text
        e.Graphics.DrawString(Text1, newFont4, System.Drawing.Brushes.Black, Xmov, Ymov)
        Xmov = Xmov + 60
        e.Graphics.DrawString(Text2, newFont2, System.Drawing.Brushes.Black, Xmov, Ymov)

        Xmov = Left
        ChngAddY = newFont2.GetHeight(e.Graphics) + 3
        Ymov = Ymov + ChngAddY
        Text1 = lblInput3.Text
        Text2 = txtInput3.Text
        e.Graphics.DrawString(Text1, newFont4, System.Drawing.Brushes.Black, Xmov, Ymov)
        Xmov = Xmov + 60
        e.Graphics.DrawString(Text2, newFont2, System.Drawing.Brushes.Black, Xmov, Ymov)

        Xmov = Left
        ChngAddY = newFont2.GetHeight(e.Graphics) + 3
        Ymov = Ymov + ChngAddY
        Text1 = lblInput4.Text
        Text2 = txtInput4.Text
        e.Graphics.DrawString(Text1, newFont4, System.Drawing.Brushes.Black, Xmov, Ymov)
        Xmov = Xmov + 60
        e.Graphics.DrawString(Text2, newFont2, System.Drawing.Brushes.Black, Xmov, Ymov)

        Xmov = Left
        ChngAddY = newFont2.GetHeight(e.Graphics) + 3
        Ymov = Ymov + ChngAddY
        Text1 = lblInput5.Text
        Text2 = txtInput5.Text
        e.Graphics.DrawString(Text1, newFont4, System.Drawing.Brushes.Black, Xmov, Ymov)
        Xmov = Xmov + 60
        e.Graphics.DrawString(Text2, newFont2, System.Drawing.Brushes.Black, Xmov, Ymov)

        Xmov = Left
        ChngAddY = newFont2.GetHeight(e.Graphics) + 3
        Ymov = Ymov + ChngAddY
        Text1 = lblInput6.Text
        Text2 = txtInput6.Text
        e.Graphics.DrawString(Text1, newFont4, System.Drawing.Brushes.Black, Xmov, Ymov)
        Xmov = Xmov + 60
        e.Graphics.DrawString(Text2, newFont2, System.Drawing.Brushes.Black, Xmov, Ymov)

        Xmov = Left
        ChngAddY = newFont2.GetHeight(e.Graphics) + 3
        Ymov = Ymov + ChngAddY
        Text1 = lblInput7.Text
        Text2 = txtInput7.Text
        e.Graphics.DrawString(Text1, newFont4, System.Drawing.Brushes.Black, Xmov, Ymov)
        Xmov = Xmov + 60
        e.Graphics.DrawString(Text2, newFont2, System.Drawing.Brushes.Black, Xmov, Ymov)

        Xmov = Left
        ChngAddY = newFont2.GetHeight(e.Graphics) + 3
        Ymov = Ymov + ChngAddY
        Text1 = lblInput8.Text
        Text2 = txtInput8.Text
        e.Graphics.DrawString(Text1, newFont4, System.Drawing.Brushes.Black, Xmov, Ymov)
        Xmov = Xmov + 60
        e.Graphics.DrawString(Text2, newFont2, System.Drawing.Brushes.Black, Xmov, Ymov)

        Xmov = Left
        ChngAddY = newFont2.GetHeight(e.Graphics) + 3
        Ymov = Ymov + ChngAddY
        Text1 = lblInput9.Text
        Text2 = txtInput9.Text
        e.Graphics.DrawString(Text1, newFont4, System.Drawing.Brushes.Black, Xmov, Ymov)
        Xmov = Xmov + 60
        e.Graphics.DrawString(Text2, newFont2, System.Drawing.Brushes.Black, Xmov, Ymov)

        Xmov = Left
        ChngAddY = newFont2.GetHeight(e.Graphics) + 3
        Ymov = Ymov + ChngAddY
        Text1 = lblInput10.Text
        Text2 = txtInput10.Text
        e.Graphics.DrawString(Text1, newFont4, System.Drawing.Brushes.Black, Xmov, Ymov)
        Xmov = Xmov + 60
        e.Graphics.DrawString(Text2, newFont2, System.Drawing.Brushes.Black, Xmov, Ymov)

        Xmov = Left
        ChngAddY = newFont2.GetHeight(e.Graphics) + 3
        Ymov = Ymov + ChngAddY
        Text1 = lblInput11.Text
        Text2 = txtInput11.Text
        e.Graphics.DrawString(Text1, newFont4, System.Drawing.Brushes.Black, Xmov, Ymov)
        Xmov = Xmov + 60
        e.Graphics.DrawString(Text2, newFont2, System.Drawing.Brushes.Black, Xmov, Ymov)

        Xmov = Left
        ChngAddY = newFont2.GetHeight(e.Graphics) + 3
        Ymov = Ymov + ChngAddY
        Text1 = lblInput12.Text
        Text2 = txtInput12.Text
        e.Graphics.DrawString(Text1, newFont4, System.Drawing.Brushes.Black, Xmov, Ymov)
        Xmov = Xmov + 60
        e.Graphics.DrawString(Text2, newFont2, System.Drawing.Brushes.Black, Xmov, Ymov)

        Xmov = Left
        ChngAddY = newFont2.GetHeight(e.Graphics) + 3
        Ymov = Ymov + ChngAddY
        Text1 = lblInput13.Text
        Text2 = txtInput13.Text
        e.Graphics.DrawString(Text1, newFont4, System.Drawing.Brushes.Black, Xmov, Ymov)
        Xmov = Xmov + 60
        e.Graphics.DrawString(Text2, newFont2, System.Drawing.Brushes.Black, Xmov, Ymov)

        Xmov = Left
        ChngAddY = newFont2.GetHeight(e.Graphics) + 3
        Ymov = Ymov + ChngAddY
        Text1 = lblInput14.Text
        Text2 = txtInput14.Text
        e.Graphics.DrawString(Text1, newFont4, System.Drawing.Brushes.Black, Xmov, Ymov)
        Xmov = Xmov + 60
        e.Graphics.DrawString(Text2, newFont2, System.Drawing.Brushes.Black, Xmov, Ymov)

        Xmov = Left
        ChngAddY = newFont2.GetHeight(e.Graphics) + 3
        Ymov = Ymov + ChngAddY
        Text1 = lblInput15.Text
        Text2 = txtInput15.Text
        e.Graphics.DrawString(Text1, newFont4, System.Drawing.Brushes.Black, Xmov, Ymov)
        Xmov = Xmov + 60
        e.Graphics.DrawString(Text2, newFont2, System.Drawing.Brushes.Black, Xmov, Ymov)

        Xmov = Left
        ChngAddY = newFont2.GetHeight(e.Graphics) + 3
        Ymov = Ymov + ChngAddY
        Text1 = lblInput16.Text
        Text2 = txtInput16.Text
        e.Graphics.DrawString(Text1, newFont4, System.Drawing.Brushes.Black, Xmov, Ymov)
        Xmov = Xmov + 60
        e.Graphics.DrawString(Text2, newFont2, System.Drawing.Brushes.Black, Xmov, Ymov)

        Xmov = Left
        ChngAddY = newFont2.GetHeight(e.Graphics) + 3
        Ymov = Ymov + ChngAddY
        Text1 = lblInput17.Text
        Text2 = txtInput17.Text
        e.Graphics.DrawString(Text1, newFont4, System.Drawing.Brushes.Black, Xmov, Ymov)
        Xmov = Xmov + 60
        e.Graphics.DrawString(Text2, newFont2, System.Drawing.Brushes.Black, Xmov, Ymov)

        Xmov = Left
        ChngAddY = newFont2.GetHeight(e.Graphics) + 3
        Ymov = Ymov + ChngAddY
        ' The sum row ends the left column. Its y position, plus a rule and one more line, becomes
        ' SummXfe.
        Text1 = lblSum.Text
        Text2 = txtSum.Text
        e.Graphics.DrawString(Text1, newFont4, System.Drawing.Brushes.Black, Xmov, Ymov)
        Xmov = Xmov + 60
        e.Graphics.DrawString(Text2, newFont2, System.Drawing.Brushes.Black, Xmov, Ymov)

        Xmov = Left
        ChngAddY = newFont2.GetHeight(e.Graphics) + 3
        Ymov = Ymov + ChngAddY
        e.Graphics.DrawLine(System.Drawing.Pens.Black, Xmov, Ymov, Rigth, Ymov)
        Ymov = Ymov + ChngAddY
        ' SummXfe is the y below the left column's closing rule, and the footer is drawn there.
        SummXfe = Ymov

        ' The middle column starts at one third of the right margin coordinate, not a third of the
        ' margin width. The Double result is rounded into an Integer. Example: Rigth = 1000 gives
        ' 333. ChngX keeps this x so each row can reset to it.
        Xmov = Rigth / 3
        ChngX = Xmov
        Ymov = LastY
        Text1 = lblSi.Text
        Text2 = txtSi.Text
        e.Graphics.DrawString(Text1, newFont4, System.Drawing.Brushes.Black, Xmov, Ymov)
        Xmov = Xmov + 60
        e.Graphics.DrawString(Text2, newFont2, System.Drawing.Brushes.Black, Xmov, Ymov)

        Xmov = ChngX
        ChngAddY = newFont2.GetHeight(e.Graphics) + 3
        Ymov = Ymov + ChngAddY
        Text1 = lblTi.Text
        Text2 = txtTi.Text
        e.Graphics.DrawString(Text1, newFont4, System.Drawing.Brushes.Black, Xmov, Ymov)
        Xmov = Xmov + 60
        e.Graphics.DrawString(Text2, newFont2, System.Drawing.Brushes.Black, Xmov, Ymov)

        Xmov = ChngX
        ChngAddY = newFont2.GetHeight(e.Graphics) + 3
        Ymov = Ymov + ChngAddY
        Text1 = lblAl.Text
        Text2 = txtAl.Text
        e.Graphics.DrawString(Text1, newFont4, System.Drawing.Brushes.Black, Xmov, Ymov)
        Xmov = Xmov + 60
        e.Graphics.DrawString(Text2, newFont2, System.Drawing.Brushes.Black, Xmov, Ymov)

        Xmov = ChngX
        ChngAddY = newFont2.GetHeight(e.Graphics) + 3
        Ymov = Ymov + ChngAddY
        Text1 = lblCr.Text
        Text2 = txtCr.Text
        e.Graphics.DrawString(Text1, newFont4, System.Drawing.Brushes.Black, Xmov, Ymov)
        Xmov = Xmov + 60
        e.Graphics.DrawString(Text2, newFont2, System.Drawing.Brushes.Black, Xmov, Ymov)

        Xmov = ChngX
        ChngAddY = newFont2.GetHeight(e.Graphics) + 3
        Ymov = Ymov + ChngAddY
        Text1 = lblV.Text
        Text2 = txtV.Text
        e.Graphics.DrawString(Text1, newFont4, System.Drawing.Brushes.Black, Xmov, Ymov)
        Xmov = Xmov + 60
        e.Graphics.DrawString(Text2, newFont2, System.Drawing.Brushes.Black, Xmov, Ymov)

        Xmov = ChngX
        ChngAddY = newFont2.GetHeight(e.Graphics) + 3
        Ymov = Ymov + ChngAddY
        Text1 = lblFei.Text
        Text2 = txtFei.Text
        e.Graphics.DrawString(Text1, newFont4, System.Drawing.Brushes.Black, Xmov, Ymov)
        Xmov = Xmov + 60
        e.Graphics.DrawString(Text2, newFont2, System.Drawing.Brushes.Black, Xmov, Ymov)

        Xmov = ChngX
        ChngAddY = newFont2.GetHeight(e.Graphics) + 3
        Ymov = Ymov + ChngAddY
        Text1 = lblFe.Text
        Text2 = txtFe.Text
        e.Graphics.DrawString(Text1, newFont4, System.Drawing.Brushes.Black, Xmov, Ymov)
        Xmov = Xmov + 60
        e.Graphics.DrawString(Text2, newFont2, System.Drawing.Brushes.Black, Xmov, Ymov)

        Xmov = ChngX
        ChngAddY = newFont2.GetHeight(e.Graphics) + 3
        Ymov = Ymov + ChngAddY
        Text1 = lblMn.Text
        Text2 = txtMn.Text
        e.Graphics.DrawString(Text1, newFont4, System.Drawing.Brushes.Black, Xmov, Ymov)
        Xmov = Xmov + 60
        e.Graphics.DrawString(Text2, newFont2, System.Drawing.Brushes.Black, Xmov, Ymov)

        Xmov = ChngX
        ChngAddY = newFont2.GetHeight(e.Graphics) + 3
        Ymov = Ymov + ChngAddY
        Text1 = lblMg.Text
        Text2 = txtMg.Text
        e.Graphics.DrawString(Text1, newFont4, System.Drawing.Brushes.Black, Xmov, Ymov)
        Xmov = Xmov + 60
        e.Graphics.DrawString(Text2, newFont2, System.Drawing.Brushes.Black, Xmov, Ymov)

        Xmov = ChngX
        ChngAddY = newFont2.GetHeight(e.Graphics) + 3
        Ymov = Ymov + ChngAddY
        Text1 = lblCa.Text
        Text2 = txtCa.Text
        e.Graphics.DrawString(Text1, newFont4, System.Drawing.Brushes.Black, Xmov, Ymov)
        Xmov = Xmov + 60
        e.Graphics.DrawString(Text2, newFont2, System.Drawing.Brushes.Black, Xmov, Ymov)

        Xmov = ChngX
        ChngAddY = newFont2.GetHeight(e.Graphics) + 3
        Ymov = Ymov + ChngAddY
        Text1 = lblBa.Text
        Text2 = txtBa.Text
        e.Graphics.DrawString(Text1, newFont4, System.Drawing.Brushes.Black, Xmov, Ymov)
        Xmov = Xmov + 60
        e.Graphics.DrawString(Text2, newFont2, System.Drawing.Brushes.Black, Xmov, Ymov)

        Xmov = ChngX
        ChngAddY = newFont2.GetHeight(e.Graphics) + 3
        Ymov = Ymov + ChngAddY
        Text1 = lblNa.Text
        Text2 = txtNa.Text
        e.Graphics.DrawString(Text1, newFont4, System.Drawing.Brushes.Black, Xmov, Ymov)
        Xmov = Xmov + 60
        e.Graphics.DrawString(Text2, newFont2, System.Drawing.Brushes.Black, Xmov, Ymov)

        Xmov = ChngX
        ChngAddY = newFont2.GetHeight(e.Graphics) + 3
        Ymov = Ymov + ChngAddY
        Text1 = lblK.Text
        Text2 = txtK.Text
        e.Graphics.DrawString(Text1, newFont4, System.Drawing.Brushes.Black, Xmov, Ymov)
        Xmov = Xmov + 60
        e.Graphics.DrawString(Text2, newFont2, System.Drawing.Brushes.Black, Xmov, Ymov)

        Xmov = ChngX
        ChngAddY = newFont2.GetHeight(e.Graphics) + 3
        Ymov = Ymov + ChngAddY
        Text1 = lblF.Text
        Text2 = txtF.Text
        e.Graphics.DrawString(Text1, newFont4, System.Drawing.Brushes.Black, Xmov, Ymov)
        Xmov = Xmov + 60
        e.Graphics.DrawString(Text2, newFont2, System.Drawing.Brushes.Black, Xmov, Ymov)

        Xmov = ChngX
        ChngAddY = newFont2.GetHeight(e.Graphics) + 3
        Ymov = Ymov + ChngAddY
        Text1 = lblCl.Text
        Text2 = txtCl.Text
        e.Graphics.DrawString(Text1, newFont4, System.Drawing.Brushes.Black, Xmov, Ymov)
        Xmov = Xmov + 60
        e.Graphics.DrawString(Text2, newFont2, System.Drawing.Brushes.Black, Xmov, Ymov)

        Xmov = ChngX
        ChngAddY = newFont2.GetHeight(e.Graphics) + 3
        Ymov = Ymov + ChngAddY
        Text1 = lblOH.Text
        Text2 = txtOH.Text
        e.Graphics.DrawString(Text1, newFont4, System.Drawing.Brushes.Black, Xmov, Ymov)
        Xmov = Xmov + 60
        e.Graphics.DrawString(Text2, newFont2, System.Drawing.Brushes.Black, Xmov, Ymov)

        Xmov = ChngX
        ChngAddY = newFont2.GetHeight(e.Graphics) + 3
        Ymov = Ymov + ChngAddY

        ' Xmov was just reset to ChngX, so Xmid is twice that, about two thirds of Rigth (666 when
        ' Rigth is 1000). This places the right column.
        Xmid = Xmov + ChngX

        Xmov = Xmid
        Ymov = LastY
        Text1 = lblXfe.Text
        Text2 = txtXfe.Text
        e.Graphics.DrawString(Text1, newFont4, System.Drawing.Brushes.Black, Xmov, Ymov)
        Xmov = Xmov + 100
        e.Graphics.DrawString(Text2, newFont2, System.Drawing.Brushes.Black, Xmov, Ymov)

        Xmov = Xmid
        ChngAddY = newFont2.GetHeight(e.Graphics) + 3
        Ymov = Ymov + ChngAddY
        Text1 = lblXmn.Text
        Text2 = txtXmn.Text
        e.Graphics.DrawString(Text1, newFont4, System.Drawing.Brushes.Black, Xmov, Ymov)
        Xmov = Xmov + 100
        e.Graphics.DrawString(Text2, newFont2, System.Drawing.Brushes.Black, Xmov, Ymov)

        Xmov = Xmid
        ChngAddY = newFont2.GetHeight(e.Graphics) + 3
        Ymov = Ymov + ChngAddY
        Text1 = lblXmg.Text
        Text2 = txtXmg.Text
        e.Graphics.DrawString(Text1, newFont4, System.Drawing.Brushes.Black, Xmov, Ymov)
        Xmov = Xmov + 100
        e.Graphics.DrawString(Text2, newFont2, System.Drawing.Brushes.Black, Xmov, Ymov)

        Xmov = Xmid
        ChngAddY = newFont2.GetHeight(e.Graphics) + 3
        Ymov = Ymov + ChngAddY
        Text1 = lblXca.Text
        Text2 = txtXca.Text
        e.Graphics.DrawString(Text1, newFont4, System.Drawing.Brushes.Black, Xmov, Ymov)
        Xmov = Xmov + 100
        e.Graphics.DrawString(Text2, newFont2, System.Drawing.Brushes.Black, Xmov, Ymov)

        ' Advancing without drawing leaves one blank row between the mole fractions and the two
        ' ratio rows.
        Xmov = Xmid
        ChngAddY = newFont2.GetHeight(e.Graphics) + 3
        Ymov = Ymov + ChngAddY

        Xmov = Xmid
        ChngAddY = newFont2.GetHeight(e.Graphics) + 3
        Ymov = Ymov + ChngAddY
        Text1 = lblFlog.Text
        Text2 = txtFlog.Text
        e.Graphics.DrawString(Text1, newFont4, System.Drawing.Brushes.Black, Xmov, Ymov)
        Xmov = Xmov + 100
        e.Graphics.DrawString(Text2, newFont2, System.Drawing.Brushes.Black, Xmov, Ymov)

        Xmov = Xmid
        ChngAddY = newFont2.GetHeight(e.Graphics) + 3
        Ymov = Ymov + ChngAddY
        Text1 = lblAnn.Text
        Text2 = txtAnn.Text
        e.Graphics.DrawString(Text1, newFont4, System.Drawing.Brushes.Black, Xmov, Ymov)
        Xmov = Xmov + 100
        e.Graphics.DrawString(Text2, newFont2, System.Drawing.Brushes.Black, Xmov, Ymov)

        Xmov = Xmid
        ChngAddY = newFont2.GetHeight(e.Graphics) + 3
        Ymov = Ymov + ChngAddY



        ' The footer is the fixed text followed by today's date in dd/MMM/yyyy form.
        Text2 = "Created by PetroExplorer  "

        Text1 = Format(Localdate, "dd/MMM/yyyy")
        Text2 = Text2 + Text1
        FontSize = newFont3.SizeInPoints
        ' The width is estimated at 8 units per character for the 8-point font. Example: 40
        ' characters give 320, so with Rigth = 1000 the footer starts at x = 780 and can run past
        ' the right margin.
        LenStorka = Text2.Length * FontSize

        Xmov = Rigth - LenStorka + 100
        Ymov = SummXfe
        e.Graphics.DrawString(Text2, newFont3, System.Drawing.Brushes.Black, Xmov, Ymov)

        ' The card always fits on one page, so the print job ends after this single call.
        e.HasMorePages = False

        ' The fonts are created again on every page render, so they are released here to avoid
        ' leaking GDI handles on repeated previews or prints.
        newFont.Dispose()
        newFont2.Dispose()
        newFont3.Dispose()
        newFont4.Dispose()

    End Sub


    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        'печать на принтер по умолчанию
        frmMain.tslblInfo.Text = "Печать карточки анализа"
        PrintingCard()
    End Sub

    Private Sub btnPrevPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrevPrint.Click
        Dim PrintPreview As New System.Windows.Forms.PrintPreviewDialog()

        ' A new document is made on each preview so that handlers do not pile up on a shared
        ' PrintCard.
        PrintCard = New System.Drawing.Printing.PrintDocument()

        ' PrintSetup stays Nothing until btnSetPrint_Click has run at least once. Until then the
        ' preview uses default page settings.
        If PrintSetup IsNot Nothing Then PrintCard.DefaultPageSettings = PrintSetup

        AddHandler PrintCard.PrintPage, AddressOf PrintCardPage

        PrintPreview.Document = PrintCard
        ' The preview dialog calls PrintCardPage itself to render the page. Printing from inside
        ' the preview uses the same document and settings.
        PrintPreview.ShowDialog()
        PrintPreview.Dispose()
    End Sub

    Private Sub btnSetPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSetPrint.Click
        Dim psd As New System.Windows.Forms.PageSetupDialog

        ' Each click discards earlier settings and starts again from landscape with 100-unit
        ' margins on every side, which is hundredths of an inch. The dialog then edits this
        ' object.
        PrintSetup = New System.Drawing.Printing.PageSettings
        PrintSetup.Landscape = True
        PrintSetup.Margins = New System.Drawing.Printing.Margins(100, 100, 100, 100)

        psd.PageSettings = PrintSetup
        ' The dialog result is not checked. After Cancel, PrintSetup still holds the fresh
        ' landscape defaults, and those are applied to the next preview.
        psd.ShowDialog()
    End Sub

End Class
