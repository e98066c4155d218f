' Converts an amphibole analysis, typed as oxide weights, into cation amounts per formula, assigns
' them to the T, C, B and A sites, and then names the group and mineral. The work runs in three
' clicks that share values kept on the form. btnOk parses the seventeen inputs into fields and
' enables btnCalc only when their sum is positive. btnCalc reads those fields, fills the site
' fields and enables btnKlassif when the final total is positive. btnKlassif reads the site fields
' and picks group and sort from threshold tests, and each click ends with UpdateCurrentRecord and
' a status text on frmMain.
Imports System.Drawing.Printing
Partial Public Class frmAmf
    Inherits System.Windows.Forms.Form

    'переменные для амфиболов

    'переменные для амфиболов (расчет) пересчет на 23 кислорода

    Private Sub btnOk_Click(ByVal sender As System.Object, _
                                       ByVal e As System.EventArgs) Handles btnOk.Click

        ' Text is converted to Single implicitly, using the current culture's decimal separator.
        ' Text that is not a number shows a warning, and nothing is summed or saved.
        Try
        ' The seventeen boxes map in order to fields that btnCalc reads later; the sixth box goes
        ' to feic and the seventh to fec, and btnCalc weights these two differently.
        sic = txtInput1.Text
        tic = txtInput2.Text
        alc = txtInput3.Text
        crc = txtInput4.Text
        vc = txtInput5.Text
        feic = txtInput6.Text
        fec = txtInput7.Text
        mnc = txtInput8.Text
        mgc = txtInput9.Text
        cac = txtInput10.Text
        bac = txtInput11.Text
        nac = txtInput12.Text
        kc = txtInput13.Text
        fc = txtInput14.Text
        clc = txtInput15.Text
        ohc = txtInput16.Text
        hoc = txtInput17.Text
        Catch ex As InvalidCastException
            ' Assignments that ran before the failing box have already replaced their fields,
            ' while totalc, txtSum and btnCalc keep their earlier state.
            strMsg = "Некорректные данные в полях ввода!"
            MessageBox.Show(strMsg, "PetroExplorer", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End Try
        ' All seventeen fields are summed, including fc, clc, ohc and hoc, so the shown sum covers
        ' the whole analysis even though btnCalc never reads hoc.
        totalc = sic + tic + alc + crc + vc + fec + feic + mnc + mgc + cac + nac + kc + bac + fc + clc + ohc + hoc
        txtSum.Text = Format(totalc, "0.00")
        ' A later zero total disables the button again.
        If totalc > 0 Then
            btnCalc.Enabled = True
        Else
            btnCalc.Enabled = False
        End If

        UpdateCurrentRecord()
        frmMain.tslblInfo.Text = "Подтверждение ввода данных"
    End Sub
    Private Sub btnCalc_Click(ByVal sender As System.Object, _
                                    ByVal e As System.EventArgs) Handles btnCalc.Click
        'шаг №1
        'молекулярные количества
        Dim molSi, molTi, molAl, molCr, molV, molFe, molMn, molMg, molCa, molNa, molK, molBa, molF, molCl, molOH As Single
        ' Each weight is divided by a fixed constant per oxide to give the molecular amounts named
        ' in the step label; a zero field simply gives zero, since every divisor here is a nonzero
        ' constant.
        molSi = sic / 60.06
        molTi = tic / 79.9
        molAl = alc / 50.97
        molCr = crc / 76
        molV = vc / 74.95
        ' Both iron inputs merge into one iron amount, with feic scaled by 0.91 before it is added
        ' to fec; from here on iron is one pool, split only later into Fei, fe1 and fe2.
        molFe = (fec + feic * 0.91) / 71.94
        molMn = mnc / 70.93
        molMg = mgc / 40.32
        molCa = cac / 56.08
        molNa = nac / 31
        molK = kc / 47.1
        molBa = bac / 153.36
        molF = fc / 19
        molCl = clc / 35.45
        ' molOH is twice ohc/18.016, while oxOH below is ohc/18.016 itself, so the hydroxyl
        ' counted as cations is double the amount counted as oxygen.
        molOH = ohc / 18.016 * 2
        'шаг №2
        'кислородные количества
        Dim oxSi, oxTi, oxAl, oxCr, oxV, oxFe, oxMn, oxMg, oxCa, oxNa, oxK, oxBa, oxOH, oxSum As Single
        ' Oxygen per molecular amount is 2 for Si and Ti, 1.5 for Al, Cr and V, 1 for Fe, Mn, Mg,
        ' Ca and Ba, and 0.5 for Na and K; step 11 repeats exactly these multipliers, so a change
        ' here must be made there too. F and Cl have no oxygen term and stay out of oxSum.
        oxSi = molSi * 2
        oxTi = molTi * 2
        oxAl = molAl * 1.5
        oxCr = molCr * 1.5
        oxV = molV * 1.5
        oxFe = molFe
        oxMn = molMn
        oxMg = molMg
        oxCa = molCa
        oxNa = molNa * 0.5
        oxK = molK * 0.5
        oxBa = molBa
        oxOH = ohc / 18.016
        oxSum = oxSi + oxTi + oxAl + oxCr + oxV + oxFe + oxMn + oxMg + oxCa + oxNa + oxK + oxBa
        Dim factor, oxTotal As Single
        ' Without OH the oxygens are scaled to a total of 23; with OH the OH oxygen joins the sum
        ' and the target becomes 24. Example: oxSum 11.5 with ohc 0 gives factor 2.0. If every
        ' oxide and ohc are zero, oxSum is 0 and Single division yields infinity instead of
        ' raising an error.
        If ohc = 0 Then
            factor = 23 / oxSum
        Else
            factor = 24 / (oxSum + oxOH)
        End If
        'шаг №3
        oxSi = oxSi * factor
        oxTi = oxTi * factor
        oxAl = oxAl * factor
        oxCr = oxCr * factor
        oxV = oxV * factor
        oxFe = oxFe * factor
        oxMn = oxMn * factor
        oxMg = oxMg * factor
        oxCa = oxCa * factor
        oxNa = oxNa * factor
        oxK = oxK * factor
        oxBa = oxBa * factor
        ' Every term was scaled by factor, so oxTotal is 23 up to rounding when ohc is 0, and
        ' below 24 otherwise. Example: oxSum 11 and oxOH 0.5 give factor 24/11.5 ≈ 2.087 and
        ' oxTotal ≈ 22.96, which step 5 turns into firstFei ≈ 0.087.
        oxTotal = oxSi + oxTi + oxAl + oxCr + oxV + oxFe + oxMn + oxMg + oxCa + oxNa + oxK + oxBa
        'шаг №4
        'катионные количества
        Dim catSi, catTi, catAl, catCr, catV, catFe, catMn, catMg, catCa, catNa, catK, catBa, catOH, ohExcess As Single
        ' Cations use the same factor as the oxygens, so each is its molecular amount on the 23 or
        ' 24 oxygen basis; step 10 later rescales them all by one common coefficient.
        catSi = molSi * factor
        catTi = molTi * factor
        catAl = molAl * factor
        catCr = molCr * factor
        catV = molV * factor
        catFe = molFe * factor
        catMn = molMn * factor
        catMg = molMg * factor
        catCa = molCa * factor
        catNa = molNa * factor
        catK = molK * factor
        catBa = molBa * factor
        ' f and cl are form fields shown in the result boxes; they are set once here and the later
        ' normalization does not change them.
        f = molF * factor
        cl = molCl * factor
        ' With no OH input, oh is whatever remains of 2 after F and Cl. With OH, only an excess of
        ' catOH+f+cl over 2 is cut from OH: catOH 1.8, f 0.3 and cl 0.1 give an excess of 0.2 and
        ' oh 1.6, while catOH 1.5 with the same f and cl leaves oh at 1.5.
        If ohc = 0 Then
            oh = 2 - f - cl
        Else
            catOH = molOH * factor
            ohExcess = catOH + f + cl - 2
            If ohExcess > 0 Then
                oh = catOH - ohExcess
            Else : oh = catOH
            End If
        End If
        'шаг №5
        'позиция T
        Dim firstSi, firstAliv, firstSumT, firstAlvi, firstTi, firstCr, firstV, firstFei As Single
        ' The T site takes all Si and tops up to 8 with Al, so firstAliv is 8 − Si and firstSumT
        ' equals 8 up to rounding.
        firstSi = catSi
        firstAliv = 8 - firstSi
        firstSumT = firstSi + firstAliv
        'позиция C
        If catAl - firstAliv > 0 Then
            firstAlvi = catAl - firstAliv
        Else
            firstAlvi = 0
        End If
        firstTi = catTi
        firstCr = catCr
        firstV = catV
        ' Fei is twice the oxygen shortfall below 23, and 0 once oxTotal reaches 23, which is the
        ' case when ohc is 0 because oxTotal then comes out at 23.
        If 23 - oxTotal > 0 Then
            firstFei = (23 - oxTotal) * 2
        Else
            firstFei = 0
        End If
        'шаг №6
        'mg в позиции C
        Dim firstCheckMg, firstMg1 As Single
        ' C fills toward 5 in a fixed order: Al^VI, Ti, Cr, V and Fei are taken whole, then Mg,
        ' then the remaining Fe, then Mn. Each check adds the next element to what is already
        ' placed and cuts any part above 5 from that element. Example: 2.6 already placed plus
        ' catMg 3.0 gives 5.6, so firstMg1 is 2.4 and the 0.6 left over goes to B in step 8.
        firstCheckMg = firstAlvi + firstTi + firstCr + firstV + firstFei + catMg
        If firstCheckMg > 5 Then
            firstMg1 = catMg - (firstCheckMg - 5)
        Else
            firstMg1 = catMg
        End If
        'шаг №7
        'fe в позиции C
        Dim firstFeRest, firstCheckFe, firstFe1 As Single
        ' firstFeRest is the iron not already counted as Fei; the Fe placed in C is floored at 0
        ' when the overflow is larger than firstFeRest.
        firstFeRest = catFe - firstFei
        firstCheckFe = firstAlvi + firstTi + firstCr + firstV + firstFei + firstMg1 + firstFeRest
        If firstCheckFe > 5 Then
            If firstFeRest - (firstCheckFe - 5) > 0 Then
                firstFe1 = firstFeRest - (firstCheckFe - 5)
            Else
                firstFe1 = 0
            End If
        Else
            firstFe1 = firstFeRest
        End If
        'mn в позиции C
        Dim firstCheckMn, firstMn1, firstSumC As Single
        ' Mn is placed last and floored at 0 the same way, so firstSumC holds only what fitted.
        firstCheckMn = firstAlvi + firstTi + firstCr + firstV + firstFei + firstMg1 + firstFe1 + catMn
        If firstCheckMn > 5 Then
            If catMn - (firstCheckMn - 5) > 0 Then
                firstMn1 = catMn - (firstCheckMn - 5)
            Else
                firstMn1 = 0
            End If
        Else
            firstMn1 = catMn
        End If
        firstSumC = firstAlvi + firstTi + firstCr + firstV + firstFei + firstMg1 + firstFe1 + firstMn1
        'шаг №8
        'позиция B
        Dim firstMg2, firstFe2, firstMn2, firstCa, firstCheckNa, firstNa1, firstSumB As Single
        ' B receives what C did not take: leftover Mg, Fe (catFe less fe1 and Fei) and Mn, plus
        ' all Ca, and Na then fills B toward 2. Example: leftovers 0.3 plus Ca 1.5 plus catNa 0.6
        ' give 2.4, so firstNa1 is 0.2 and 0.4 Na stays for A. At exactly 2 both branches give
        ' firstNa1 = catNa.
        firstMg2 = catMg - firstMg1
        firstFe2 = catFe - firstFe1 - firstFei
        firstMn2 = catMn - firstMn1
        firstCa = catCa
        firstCheckNa = firstMg2 + firstFe2 + firstMn2 + firstCa + catNa
        If firstCheckNa >= 2 Then
            If catNa - (firstCheckNa - 2) > 0 Then
                firstNa1 = catNa - (firstCheckNa - 2)
            Else
                firstNa1 = 0
            End If
        Else
            firstNa1 = catNa
        End If
        firstSumB = firstMg2 + firstFe2 + firstMn2 + firstCa + firstNa1
        'шаг №9
        'позиция A
        Dim firstNa2, firstK, firstBa, firstSumA, firstTotal As Single
        ' A takes the Na left over from B together with all K and Ba, with no upper limit on its
        ' sum.
        firstNa2 = catNa - firstNa1
        firstK = catK
        firstBa = catBa
        firstSumA = firstNa2 + firstK + firstBa
        firstTotal = firstSumT + firstSumC + firstSumB + firstSumA
        'шаг №10
        'нормировочные коэффициенты
        Dim norm8Si, norm16, norm15TCB, normMin1, normMin As Single
        ' normMin is the smallest of 8/Si, 16/total and 15/(T+C+B); a zero denominator gives
        ' infinity in Single arithmetic, so that candidate cannot win the minimum.
        norm8Si = 8 / firstSi
        norm16 = 16 / firstTotal
        norm15TCB = 15 / (firstSumT + firstSumC + firstSumB)
        If norm8Si < norm16 Then
            normMin1 = norm8Si
        Else
            normMin1 = norm16
        End If
        If normMin1 < norm15TCB Then
            normMin = normMin1
        Else
            normMin = norm15TCB
        End If
        Dim norm15, norm13, norm36, norm8, normMax1, normMax2, normMax, normAvg As Single
        ' normMax is the largest of 15/total, 13/(T+C+B−Ca), 36/(46−Si−Al^IV−Al^VI) and
        ' 8/(Si+Al^IV+Al^VI). Since firstSi + firstAliv is 8, the last two denominators are 38 −
        ' Alvi and 8 + Alvi; for example, Alvi 0.8 gives 36/37.2 ≈ 0.968 and 8/8.8 ≈ 0.909.
        norm15 = 15 / firstTotal
        norm13 = 13 / (firstSumT + firstSumC + firstSumB - firstCa)
        norm36 = 36 / (46 - firstSi - firstAliv - firstAlvi)
        norm8 = 8 / (firstSi + firstAliv + firstAlvi)
        If norm15 > norm13 Then
            normMax1 = norm15
        Else
            normMax1 = norm13
        End If
        If norm36 > norm8 Then
            normMax2 = norm36
        Else
            normMax2 = norm8
        End If
        If normMax1 > normMax2 Then
            normMax = normMax1
        Else
            normMax = normMax2
        End If
        ' normAvg is the midpoint of normMin and normMax and is the one coefficient applied to
        ' every cation in step 11; for example, normMin 1.00 and normMax 0.96 give 0.98.
        normAvg = (normMin + normMax) / 2
        'шаг №11
        'пересчет с нормировочным коэффициентом
        Dim newSi, newTi, newAl, newCr, newV, newFe, newMn, newMg, newCa, newNa, newK, newBa As Single
        ' Every cation from step 4 is scaled by the same normAvg; f, cl and oh are not rescaled
        ' and keep their step 4 values.
        newSi = catSi * normAvg
        newTi = catTi * normAvg
        newAl = catAl * normAvg
        newCr = catCr * normAvg
        newV = catV * normAvg
        newFe = catFe * normAvg
        newMn = catMn * normAvg
        newMg = catMg * normAvg
        newCa = catCa * normAvg
        newNa = catNa * normAvg
        newK = catK * normAvg
        newBa = catBa * normAvg
        Dim newOxSi, newOxTi, newOxAl, newOxCr, newOxV, newOxFe, newOxMn, newOxMg, newOxCa, newOxNa, newOxK, newOxBa, newOxSum As Single
        ' Oxygens are rebuilt from the scaled cations with the step 2 multipliers, so newOxSum
        ' equals oxTotal times normAvg up to rounding; this sum, not oxTotal, sets secondFei
        ' below.
        newOxSi = newSi * 2
        newOxTi = newTi * 2
        newOxAl = newAl * 1.5
        newOxCr = newCr * 1.5
        newOxV = newV * 1.5
        newOxFe = newFe
        newOxMn = newMn
        newOxMg = newMg
        newOxCa = newCa
        newOxNa = newNa * 0.5
        newOxK = newK * 0.5
        newOxBa = newBa
        newOxSum = newOxSi + newOxTi + newOxAl + newOxCr + newOxV + newOxFe + newOxMn + newOxMg + newOxCa + newOxNa + newOxK + newOxBa
        'шаг №12
        'позиция T
        Dim secondSi, secondAliv, secondSumT, secondAlvi, secondTi, secondCr, secondV, secondFei As Single
        ' Steps 5 to 9 repeat here unchanged on the scaled cations, so a change to any site rule
        ' above has to be made in both passes to keep them alike.
        secondSi = newSi
        secondAliv = 8 - secondSi
        secondSumT = secondSi + secondAliv
        'позиция C
        If newAl - secondAliv > 0 Then
            secondAlvi = newAl - secondAliv
        Else
            secondAlvi = 0
        End If
        secondTi = newTi
        secondCr = newCr
        secondV = newV
        ' With ohc 0, newOxSum is about 23 × normAvg, so normAvg 0.98 gives 22.54 and secondFei
        ' 0.92, while a normAvg of 1 or more leaves secondFei at 0.
        If 23 - newOxSum > 0 Then
            secondFei = (23 - newOxSum) * 2
        Else
            secondFei = 0
        End If
        Dim secondCheckMg, secondMg1 As Single
        secondCheckMg = secondAlvi + secondTi + secondCr + secondV + secondFei + newMg
        If secondCheckMg > 5 Then
            secondMg1 = newMg - (secondCheckMg - 5)
        Else
            secondMg1 = newMg
        End If
        Dim secondFeRest, secondCheckFe, secondFe1 As Single
        secondFeRest = newFe - secondFei
        secondCheckFe = secondAlvi + secondTi + secondCr + secondV + secondFei + secondMg1 + secondFeRest
        If secondCheckFe > 5 Then
            If secondFeRest - (secondCheckFe - 5) > 0 Then
                secondFe1 = secondFeRest - (secondCheckFe - 5)
            Else
                secondFe1 = 0
            End If
        Else
            secondFe1 = secondFeRest
        End If
        Dim secondCheckMn, secondMn1, secondSumC As Single
        secondCheckMn = secondAlvi + secondTi + secondCr + secondV + secondFei + secondMg1 + secondFe1 + newMn
        If secondCheckMn > 5 Then
            If newMn - (secondCheckMn - 5) > 0 Then
                secondMn1 = newMn - (secondCheckMn - 5)
            Else
                secondMn1 = 0
            End If
        Else
            secondMn1 = newMn
        End If
        secondSumC = secondAlvi + secondTi + secondCr + secondV + secondFei + secondMg1 + secondFe1 + secondMn1
        'позиция B
        Dim secondMg2, secondFe2, secondMn2, secondCa, secondCheckNa, secondNa1, secondSumB As Single
        secondMg2 = newMg - secondMg1
        secondFe2 = newFe - secondFe1 - secondFei
        secondMn2 = newMn - secondMn1
        secondCa = newCa
        secondCheckNa = secondMg2 + secondFe2 + secondMn2 + secondCa + newNa
        If secondCheckNa >= 2 Then
            If newNa - (secondCheckNa - 2) > 0 Then
                secondNa1 = newNa - (secondCheckNa - 2)
            Else
                secondNa1 = 0
            End If
        Else
            secondNa1 = newNa
        End If
        secondSumB = secondMg2 + secondFe2 + secondMn2 + secondCa + secondNa1
        'позиция A
        Dim secondNa2, secondK, secondBa, secondSumA, secondTotal As Single
        secondNa2 = newNa - secondNa1
        secondK = newK
        secondBa = newBa
        secondSumA = secondNa2 + secondK + secondBa
        secondTotal = secondSumT + secondSumC + secondSumB + secondSumA
        'шаг №13
        si = secondSi
        aliv = secondAliv
        sumt = secondSumT
        alvi = secondAlvi
        ti = secondTi
        cr = secondCr
        v = secondV
        fei = secondFei
        mg1 = secondMg1
        fe1 = secondFe1
        mn1 = secondMn1
        sumc = secondSumC
        mg2 = secondMg2
        fe2 = secondFe2
        mn2 = secondMn2
        ca = secondCa
        na1 = secondNa1
        sumb = secondSumB
        na2 = secondNa2
        k = secondK
        ba = secondBa
        suma = secondSumA
        total = secondTotal
        ' Element totals are rebuilt from their site parts; fe sums fe1 and fe2 only, so it
        ' excludes the iron placed as fei.
        al = aliv + alvi
        fe = fe1 + fe2
        mn = mn1 + mn2
        mg = mg1 + mg2
        na = na1 + na2
        'шаг №14
        'сумма зарядов
        Dim chSi, chAl, chTi, chCr, chV, chFei, chFe, chMn, chMg, chCa, chNa, chK, chBa As Single
        ' Each total is multiplied by a fixed charge; Fei counts at 3 through chFei and the other
        ' iron at 2 through chFe, which relies on fe leaving out fei.
        chSi = si * 4
        chAl = al * 3
        chTi = ti * 4
        chAl = al * 3
        chCr = cr * 3
        chV = v * 3
        chFei = fei * 3
        chFe = fe * 2
        chMn = mn * 2
        chMg = mg * 2
        chCa = ca * 2
        chNa = na * 1
        chK = k * 1
        chBa = ba * 1
        sumz = chSi + chTi + chAl + chCr + chV + chFei + chFe + chMn + chMg + chCa + chNa + chK + chBa
        'шаг №15
        xmg = mg / (fe + ca + mg + mn)
        xca = ca / (fe + ca + mg + mn)
        xfe = fe / (fe + ca + mg + mn)
        xmn = mn / (fe + ca + mg + mn)

        'вывод результатов

        txtSi.Text = Format(si, "0.000")
        txtAl.Text = Format(al, "0.000")
        txtAliv.Text = Format(aliv, "0.000")
        txtSumt.Text = Format(sumt, "0.000")
        txtAlvi.Text = Format(alvi, "0.000")
        txtTi.Text = Format(ti, "0.000")
        txtCr.Text = Format(cr, "0.000")
        txtV.Text = Format(v, "0.000")
        txtFei.Text = Format(fei, "0.000")
        txtFe.Text = Format(fe, "0.000")
        txtFe1.Text = Format(fe1, "0.000")
        txtMn1.Text = Format(mn1, "0.000")
        txtMn.Text = Format(mn, "0.000")
        txtMg.Text = Format(mg, "0.000")
        txtMg1.Text = Format(mg1, "0.000")
        txtSumc.Text = Format(sumc, "0.000")
        txtFe2.Text = Format(fe2, "0.000")
        txtMn2.Text = Format(mn2, "0.000")
        txtMg2.Text = Format(mg2, "0.000")
        txtCa.Text = Format(ca, "0.000")
        txtNa.Text = Format(na, "0.000")
        txtNa1.Text = Format(na1, "0.000")
        txtSumb.Text = Format(sumb, "0.000")
        txtNa2.Text = Format(na2, "0.000")
        txtK.Text = Format(k, "0.000")
        txtBa.Text = Format(ba, "0.000")
        txtSumA.Text = Format(suma, "0.000")
        txtSumz.Text = Format(sumz, "0.000")
        txtF.Text = Format(f, "0.000")
        txtCl.Text = Format(cl, "0.000")
        txtOH.Text = Format(oh, "0.000")
        txtTot.Text = Format(total, "0.000")
        txtXfe.Text = Format(xfe, "0.000")
        txtXmg.Text = Format(xmg, "0.000")
        txtXmn.Text = Format(xmn, "0.000")
        txtXca.Text = Format(xca, "0.000")

        ' btnKlassif is enabled when total is positive; otherwise its enabled state is left as it
        ' was.
        If total > 0 Then
            btnKlassif.Enabled = True
        Else
        End If

        UpdateCurrentRecord()
        frmMain.tslblInfo.Text = "Расчет анализа выполнен"
    End Sub

    ''' <summary>
    ''' Depends on btnCalc having filled si, ca, na1, na2, k, ti, alvi, fei, mn2, fe2 and the Mg and
    ''' Fe site parts first; the local mg and fe hide the form fields of the same names and are
    ''' recomputed from the site parts.
    ''' </summary>
    Private Sub btnKlassif_Click(ByVal sender As System.Object, _
                                  ByVal e As System.EventArgs) Handles btnKlassif.Click
        'вычисления и классификация
        Dim group As String = ""
        Dim sort As String = ""
        Dim t1 As Integer
        Dim x1 As Single
        Dim sumNaK As Single
        Dim ABC As Single
        Dim moda As Single
        Dim mg As Single
        Dim fe As Single

        ' x1 is the B-site Ca plus Na, sumNaK the A-site Na plus K, and moda the Mg share of Mg
        ' plus Fe; if mg and fe are both 0, moda is NaN, every moda comparison below is false, and
        ' each such test goes to its Else or next ElseIf branch.
        x1 = ca + na1
        sumNaK = na2 + k
        mg = mg1 + mg2
        fe = fe1 + fe2
        ABC = mg + fe
        moda = mg / ABC
        ' t1 picks the group: x1 below 1 gives 1; otherwise na1 below 0.5 gives 2, above 1.5 gives
        ' 4, and 0.5 to 1.5 gives 3. Example: ca 1.8 and na1 0.2 give x1 2.0 and t1 2, while ca
        ' 0.9 and na1 0.05 give x1 0.95 and t1 1. Every path sets t1 to one of 1 to 4, so the
        ' Select always matches a case.
        If x1 < 1.0! Then
            t1 = 1
        Else
            If na1 < 0.5 Then
                t1 = 2
            Else
                If na1 > 1.5 Then
                    t1 = 4
                Else
                    t1 = 3
                End If
            End If
        End If

        Select Case t1
            '1 тип
            Case 1
                ' In group 1, optSing2 chooses between two sets of names; within each, moda at 0.5
                ' and si at 7.0 split the rest, and when optSing2 is unchecked si below 7.0 gives
                ' "не определен".
                group = "Mg-Fe-Mn-Li амфиболы"
                '1 пункт
                If optSing2.Checked Then
                    '2 пункт
                    If moda >= 0.5 Then
                        '3 пункт
                        If si >= 7.0 Then
                            sort = "Антофиллит"
                        Else
                            sort = "Жедрит"
                        End If
                    Else
                        If si >= 7.0 Then
                            sort = "Ферроантофиллит"
                        Else
                            sort = "Феррожедрит"
                        End If
                    End If
                Else
                    '4 пункт
                    If moda >= 0.5 Then
                        '5 пункт
                        If si >= 7.0 Then
                            sort = "Куммингтонит"
                        Else
                            sort = "не определен"
                        End If
                    Else
                        If si >= 7.0 Then
                            sort = "Грюнерит"
                        Else
                            sort = "не определен"
                        End If
                    End If
                End If
            Case 2

                '2 тип
                group = "Ca амфиболы"
                'проверка 1 пункта
                If sumNaK >= 0.5 Then
                    'проверка 2 пункта
                    If ti < 0.5 Then
                        'проверка 2.1 пункт
                        If moda >= 0.5 Then
                            'проверка 3 пункта(Mg амфиболы)
                            If si >= 6.5 Then
                                sort = "Эденит"
                            ElseIf si < 5.5 Then
                                sort = "Магнезиосаданагаит"
                            ElseIf alvi > fei Then
                                sort = "Паргасит"
                            Else
                                sort = "Магнезиогастингсит"
                                'конец(Mg амфиболы)
                            End If
                        Else
                            'проверка 4 пункта (Fe амфиболы)
                            If si >= 6.5 Then
                                sort = "Ферроэденит"
                            ElseIf si < 5.5 Then
                                sort = "Саданагаит"
                            ElseIf alvi > fei Then
                                sort = "Ферропаргасит"
                            Else
                                sort = "Гастингсит"
                                'конец(Fe амфиболы)
                            End If
                        End If
                    Else
                        'проверка 5 пункта(Ti амфиболы)
                        If 6.5 >= si And si > 5.5 Then
                            ' 6 проверка пункта
                            If moda >= 0.5 Then
                                'проверка 7 пункта
                                sort = "Керсутит"
                            Else
                                sort = "Феррокерсутит"
                            End If
                        Else
                            sort = "не определен"
                        End If
                    End If
                Else
                    'проверка 8.1 пункта
                    If si >= 7.5 Then
                        'проверка 9.1 пункта
                        If moda >= 0.9 Then
                            sort = "Тремолит"
                        ElseIf moda < 0.5 Then
                            sort = "Ферроактинолит"
                        Else
                            sort = "Актинолит"
                        End If
                    Else
                        'проверка 8.2 пункта
                        If si < 6.5 Then
                            'проверки 10,1 пункта
                            If moda >= 0.5 Then
                                'проверка 11.1 пункта
                                sort = "Чермакит"
                            Else
                                sort = "Феррочермакит"
                            End If
                        Else
                            'проверка 10,2 пункта
                            If moda >= 0.5 Then
                                sort = "Магнезиальная роговая обманка"
                            Else
                                sort = "Железистая роговая обманка"
                            End If
                        End If
                    End If

                End If
            Case 3
                '3 тип
                group = "Na-Ca амфиболы"
                'проверка 1 пункта
                If sumNaK >= 0.5 Then
                    If moda >= 0.5 Then
                        If si >= 7.5 Then
                            sort = "Рихтерит"
                        ElseIf si < 6.5 Then
                            sort = "Магнезиотарамит"
                        Else
                            sort = "Магнезиокатофорит"
                        End If
                    Else
                        If si >= 7.5 Then
                            sort = "Феррорихтерит"
                        ElseIf si < 6.5 Then
                            sort = "Тарамит"
                        Else
                            sort = "Катофорит"
                        End If
                    End If
                Else
                    If moda >= 0.5 Then
                        If si >= 7.5 Then
                            sort = "Винчит"
                        ElseIf si < 6.5 Then
                            sort = "не определен"
                        Else
                            sort = "Барруазит"
                        End If
                    Else
                        If si >= 7.5 Then
                            sort = "Ферровинчит"
                        ElseIf si < 6.5 Then
                            sort = "не определен"
                        Else
                            sort = "Ферробарруазит"
                        End If
                    End If
                End If
            Case 4
                '4 тип
                group = "Na амфиболы"
                'проверка 1 пункта
                If sumNaK >= 0.5 Then
                    'проверка 2.1
                    If mn2 > fe2 Then
                        'проверка 3.1
                        If moda >= 0.5 Then
                            'проверка 4.1
                            If si >= 7.5 Then
                                'Проверка 5.1
                                If alvi > fei Then
                                    sort = "Экерманит"
                                Else
                                    'проверка 5.2
                                    sort = "Магнезиоарфведсонит"
                                End If
                            Else
                                'проверка 4.2
                                sort = "не определен"
                            End If
                        Else
                            'проверка 3.2
                            If si >= 7.5 Then
                                sort = "Коцулит"
                            Else
                                sort = "не определен"
                            End If
                        End If
                    Else
                        'проверка 2.2
                        'проверка 7.1
                        If moda >= 0.5 Then
                            If si >= 7.5 Then
                                'Проверка 8.1
                                If alvi > fei Then
                                    sort = "Экерманит"
                                Else
                                    'проверка 8.2
                                    sort = "Магнезиоарфведсонит"
                                End If
                            Else
                                'проверка 7.2.1
                                If alvi > fei Then
                                    sort = "Нибёит"
                                Else
                                    'проверка 7.2.2
                                    sort = "Ферринибёит"
                                End If
                            End If
                        Else
                            'проверка 7.2
                            If si >= 7.5 Then
                                'Проверка 9.1
                                If alvi > fei Then
                                    sort = "Ферроэкерманит"
                                Else
                                    'проверка 9.2
                                    sort = "Арфведсонит"
                                End If
                            Else
                                'проверка 9.2
                                If alvi > fei Then
                                    'проверка 10.1.1
                                    sort = "Ферронибёит"
                                Else
                                    'проверка 10.1.2
                                    sort = "Ферриферронибёит"
                                End If
                            End If
                        End If
                    End If
                Else
                    'проверка 11.1
                    If moda >= 0.5 Then
                        If si >= 7.0 Then
                            If alvi > fei Then
                                sort = "Глаукофан"
                            Else
                                'проверка 11.2.2
                                sort = "Магнезиорибекит"
                            End If
                        Else
                            '   проверка 11.2.1
                            sort = "не определен"
                        End If
                    Else
                        '   проверка 11.2
                        If si >= 7.0 Then
                            '   проверка 12.1.1
                            If alvi > fei Then
                                sort = "Ферроглаукофан"
                            Else
                                '   проверка 12.1.2
                                sort = "Рибекит"
                            End If
                        Else
                            '   проверка 12.2.1
                            sort = "не определен"
                        End If
                    End If
                End If
        End Select
        'вывод результатов
        txtModMg.Text = Format(moda, "0.000")
        ' group is always one of the four names, because t1 always matches a case; sort may be "не
        ' определен", and it is written out as is.
        txtGroup.Text = group
        txtSort.Text = sort
        UpdateCurrentRecord()
        frmMain.tslblInfo.Text = "Определение минерала выполнено"
    End Sub

    ''' <summary>
    ''' Each call builds a fresh PrintDocument and attaches PrintCardPage to it, so handlers never
    ''' stack on a reused instance; Print runs synchronously and raises PrintPage once per page
    ''' until the handler reports no more pages.
    ''' </summary>
    Public Sub PrintingCard()
        ' Печать
        PrintCard = New PrintDocument
        AddHandler PrintCard.PrintPage, AddressOf PrintCardPage
        PrintCard.Print()
    End Sub

End Class
