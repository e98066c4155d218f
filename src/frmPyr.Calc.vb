' Turns an oxide analysis held in form fields into normalized cation amounts, end-member
' percentages and a named pyroxene group and species, then passes the results to a diagram and a
' printout. The calculate handler must run first. It fills the shared fields (si, al, fe, fei,
' feim, alvi and others) that the classify handler reads, and it enables the classify button.
' Classification sets the diagram type td and the end-member percentages, which the diagram and
' draw handlers read back from the text boxes. Each handler reports its outcome in the main form's
' status label, and both computing handlers call UpdateCurrentRecord after filling the boxes.
Partial Public Class frmPyr
    Inherits System.Windows.Forms.Form


    Private Sub btnCalc_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCalc.Click
        ' Each oxide value is divided by its own constant to get a molar amount. These amounts are
        ' only relative, because the next step rescales them all.
        Dim siMol, tiMol, alMol, crMol, feiMol, feMol, mnMol, mgMol, caMol, naMol, kMol, factor As Single

        '----------расчет, из в% в кол-во элементов
        siMol = sic / 60.06
        tiMol = tic / 79.9
        alMol = alc / 50.97
        crMol = crc / 76
        feiMol = feic / 79.85
        feMol = fec / 71.94
        mnMol = mnc / 70.93
        mgMol = mgc / 40.32
        caMol = cac / 56.08
        naMol = nac / 31
        kMol = kc / 47.1

        '--------------в% в кол-во на 4 атома О в группе-----
        factor = 4 / (siMol + tiMol + alMol + crMol + feiMol + feMol + mnMol + mgMol + caMol + naMol + kMol)
        ' factor scales the eleven amounts so they sum to 4. For example, raw amounts summing to 2
        ' give a factor of 2, so every amount doubles. A zero sum makes factor infinite rather
        ' than raising an error.
        si = siMol * factor
        ti = tiMol * factor
        al = alMol * factor
        cr = crMol * factor
        mn = mnMol * factor
        mg = mgMol * factor
        ca = caMol * factor
        na = naMol * factor
        k = kMol * factor
        '-----------------------------------
        'определение 3х валентного железа-----------------------
        If feic = 0 Then

            ' When no fei value was entered, fei is estimated as the charge left over from 12. si
            ' and ti are weighted by 4, al and cr by 3, mn, mg, ca and the fe amount by 2, and na
            ' and k by 1. A negative remainder means no fei, and all iron stays in fe.
            If ((12 - 4 * (si + ti) - 3 * al - 3 * cr - 2 * (mn + mg + ca) - 2 * feMol * factor - na - k)) < 0 Then
                fei = 0
                fe = feMol * factor
            Else
                fei = (12 - 4 * (si + ti) - 3 * al - 3 * cr - 2 * (mn + mg + ca) - 2 * feMol * factor - na - k)
                ' The estimated fei is taken out of the fe amount, which is floored at zero. fei
                ' itself is not capped, so it can exceed the fe amount it came from.
                If (feMol * factor - fei) > 0 Then
                    fe = feMol * factor - fei
                Else
                    fe = 0
                End If
            End If

        Else

            ' When a fei value was entered, both amounts are scaled directly and no charge
            ' estimate is made.
            fei = feiMol * factor
            fe = feMol * factor
        End If
        '----------Расчет Alvi/Aliv-------------------------------
        If si < 2 Then
            ' aliv fills the gap between si and 2, and any al beyond that goes to alvi. For
            ' example, si=1.9 and al=0.3 give aliv=0.1 and alvi=0.2, while al=0.05 gives aliv=0.05
            ' and alvi=0.
            aliv = 2 - si
            If (al - aliv) > 0 Then
                alvi = (al - aliv)
            Else
                aliv = al
                alvi = 0
            End If
        Else
            aliv = 0
            alvi = al
        End If
        '--------------------

        '--расчет fe2+ и fe3+------------
        If (si + aliv) < 2 Then
            ' feit takes whatever part of fei is needed to bring si+aliv up to 2, and feim keeps
            ' the rest. For example, si=1.9, aliv=0.05 and fei=0.2 give feit=0.05 and feim=0.15.
            ' If si+aliv already reaches 2, all of fei goes to feim.
            If (si + aliv + fei) > 2 Then
                feit = 2 - (si + aliv)
            Else
                feit = fei
            End If
        Else
            feit = 0
        End If

        feim = fei - feit
        '---------------- mg,fe2+, ca рассчет, приведенный к 1-----
        xmg = mg / (fe + ca + mg + mn)
        xca = ca / (fe + ca + mg + mn)
        xfe = fe / (fe + ca + mg + mn)
        xmn = mn / (fe + ca + mg + mn)


        ' These boxes show three decimals, but the classify step reads the unrounded fields, not
        ' these texts.
        txtSi.Text = Format(si, "0.000")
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
        txtAliv.Text = Format(aliv, "0.000")
        txtAlvi.Text = Format(alvi, "0.000")
        txtFe1.Text = Format(feit, "0.000")
        txtFe2.Text = Format(feim, "0.000")
        txtXfe.Text = Format(xfe, "0.000")
        txtXmg.Text = Format(xmg, "0.000")
        txtXmn.Text = Format(xmn, "0.000")
        txtXca.Text = Format(xca, "0.000")

        Dim min1, min2, min3, min4, min5, min6, min7, min8, min9, summin, sumCharge As Single

        '--------расчет в оксидах

        min1 = (na + k) * 10
        ' min1 through min9 combine the normalized amounts with fixed weights. min3, min4, min8
        ' and min9 can turn negative when na, k and ti outweigh the other terms, and they enter
        ' summin with their sign.
        min2 = ti * 10
        min3 = (alvi - na - k - ti) * 19 / 6
        min4 = 5 * (2 / 3 * (alvi - na - k - ti) + aliv)
        min5 = fei * 5
        min6 = mn * 10
        min7 = fe * 10
        min8 = (10 * (ca - mn - fe) - 5 * (ti + al + fei - na - k))
        min9 = (5 * (mg - ca + mn + fe) + 2.5 * (ti + al + fei - na - k))


        summin = (min1 + min2 + min3 + min4 + min5 + min6 + min7 + min8 + min9)

        '----------расчет разницы(SUMMA-Si)-------------------
        sumCharge = (2 * (fe + mn + mg + ca) + 3 * (na + k) + alvi - ti) / 2
        ' dif compares si with half of the weighted charge total held in sumCharge.
        dif = si - sumCharge

        '------- рассчет в% миналов------
        min1c = min1 / summin * 100
        ' Every term is divided by the same summin, so summinc below comes to 100 whenever summin
        ' is nonzero and finite.
        min2c = min2 / summin * 100
        min3c = min3 / summin * 100
        min4c = min4 / summin * 100
        min5c = min5 / summin * 100
        min6c = min6 / summin * 100
        min7c = min7 / summin * 100
        min8c = min8 / summin * 100
        min9c = min9 / summin * 100

        '----------------расчет суммарных минералов в %
        summinc = (min1c + min2c + min3c + min4c + min5c + min6c + min7c + min8c + min9c)

        txtMin1.Text = Format(min1c, "0.000")
        txtMin2.Text = Format(min2c, "0.000")
        txtMin3.Text = Format(min3c, "0.000")
        txtMin4.Text = Format(min4c, "0.000")
        txtMin5.Text = Format(min5c, "0.000")
        txtMin6.Text = Format(min6c, "0.000")
        txtMin7.Text = Format(min7c, "0.000")
        txtMin8.Text = Format(min8c, "0.000")
        txtMin9.Text = Format(min9c, "0.000")
        txtSummin.Text = Format(summinc, "0.000")
        '--------------------------------------

        txtDif.Text = Format(dif, "0.000")

        ' A zero summin makes every percentage NaN, so this comparison is false and the button is
        ' left as it was. Nothing in this handler disables the button again.
        If summinc > 0 Then
            btnKlassif.Enabled = True
        End If

        ' UpdateCurrentRecord runs only after every box has been filled, so it sees the new text.
        UpdateCurrentRecord()

        frmMain.tslblInfo.Text = "Расчет анализа выполнен"

    End Sub

    ''' <summary>
    ''' Reads the fields set by btnCalc_Click, so its result always reflects the last calculation.
    ''' </summary>
    Private Sub btnKlassif_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnKlassif.Click
        Dim na2, Q, Ca2, Mg2, Na1, FeA2, mga As Single

        Dim Grp As String = " "
        Dim Sort As String = " "

        na2 = na * 2
        Q = fe + mg + ca
        '--------группа пироксена

        If na2 + Q <= 1.5 Then Grp = "Другие"
        ' The group comes from Q's share of na2+Q. For example, na=0.1 and Q=1.8 give a total of
        ' 2.0 and a share of 0.9, so "Ca-Mg-Fe". Totals up to 1.5 go to "Другие", and above that
        ' the three share ranges cover every finite value.
        If (na2 + Q) > 1.5 Then
            If (Q / (na2 + Q) >= 0.8) Then
                Grp = "Ca-Mg-Fe"
            Else
                If (Q / (na2 + Q) <= 0.2) Then
                    Grp = "Na"
                Else
                    If (Q / (na2 + Q) > 0.2 And Q / (na2 + Q) < 0.8) Then
                        Grp = "Ca-Na"
                    End If
                End If
            End If
        End If

        ' Unlike Ca2, Mg2 leaves ca out of its denominator, so it compares mg only with the iron
        ' and mn amounts. FeA2 and Na1 feed the Na and Ca-Na branches.
        Ca2 = ca / (feim + fe + mn + mg + ca)
        Mg2 = mg / (feim + fe + mn + mg)
        FeA2 = (fe + mg) / (fe + mg + ca + (2 * na))
        Na1 = alvi + feim + fe + mn
        ' With no alvi, mga is set to 0.01, so a Ca-Na sample then always lands in the
        ' "Эгирин-авгит" branch.
        If alvi = 0 Then
            mga = 0.01
        Else
            mga = (alvi) / (alvi + feim)
        End If

        ' группы минерарлов класификации пироксенов
        '#############################################################################
        If Grp = "Ca-Mg-Fe" Then
            ' Ca2 is tested against falling thresholds of 0.5, 0.45, 0.2 and 0.05, so Ca2=0.3, for
            ' example, gives "Авгит". td records which diagram suits the species.
            If Ca2 > 0.5 Then
                Sort = "Волластонит" : td = 1
            Else
                If Ca2 > 0.45 Then
                    If Mg2 > 0.5 Then
                        Sort = "Диопсид" : td = 1
                    Else
                        Sort = "Геденбергит" : td = 1
                    End If
                Else
                    If (Ca2 > 0.2) Then
                        Sort = "Авгит" : td = 1
                    Else
                        If (Ca2 > 0.05) Then
                            Sort = "Пижонит" : td = 1
                        Else
                            ' Besides the ratio test, this branch requires mn and mg to be exactly
                            ' equal Single values.
                            If (mn / mg) / (feim + fe + mn + mg) >= 0.8 And mn = mg Then
                                Sort = "Донпекорит, Каноит" : td = 3
                            Else
                                If Mg2 > 0.5 Then
                                    Sort = "(Клино)энстатит" : td = 1
                                Else
                                    Sort = "(Клино)ферросилит" : td = 1
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        Else


            ' Ratios to Na1 are tested in a fixed order, and the first match wins. A Na group with
            ' FeA2 above 0.2 fails the Ca-Na test below and ends as "Не определен".
            If (Grp = "Na") And (FeA2 <= 0.2) Then
                If (alvi / Na1) > 0.5 Then
                    Sort = "Жадеит" : td = 2
                Else
                    If (feim / Na1) >= 0.5 Then
                        Sort = "Эгирин" : td = 2
                    Else
                        If (mn / Na1) > 0.5 Then
                            Sort = "Джервисит" : td = 3
                        Else
                            If (fe / Na1) > 0.5 Then
                                Sort = "Космохлор" : td = 3
                            Else
                                Sort = "Не определен" : td = 3
                            End If
                        End If
                    End If
                End If
            Else
                '############################################################################
                If (Grp = "Ca-Na") And (FeA2 <= 0.8) Then
                    ' A Ca-Na group with FeA2 above 0.8 skips this test and ends as "Не
                    ' определен".
                    If mga <= 0.5 Then
                        Sort = "Эгирин-авгит" : td = 2
                    Else
                        Sort = "Омфацит" : td = 2
                    End If
                Else
                    '-------группа Другие----
                    If Grp = "Другие" Then
                        Sort = "Zn,Li-пироксены" : td = 3
                    Else
                        Sort = "Не определен" : td = 3
                    End If
                End If
            End If
        End If
        '------------type diagramm =1----------------
        If td = 1 Then
            ' For td=1, ca, mg and the combined iron and mn amounts become percentages summing to
            ' 100. For example, ca=0.9, mg=0.8 and 0.3 for the rest give woll 45, enst 40 and fslt
            ' 15.
            enst = mg / (ca + mg + feim + fe + mn) * 100
            fslt = (feim + fe + mn) / (ca + mg + feim + fe + mn) * 100
            woll = ca / (ca + mg + feim + fe + mn) * 100
        Else
            enst = 0
            fslt = 0
            woll = 0
        End If
        '------------type diagramm =2
        If td = 2 Then
            If (alvi = 0) Or (feim = 0) Then
                ' When alvi is zero, the whole na share goes to egir. When only feim is zero, it
                ' all goes to jad.
                jad = If(alvi = 0, 0, (2 * na) / (ca + mg + fe + (2 * na)) * 100)
                egir = If(alvi = 0, (2 * na) / (ca + mg + fe + (2 * na)) * 100, 0)
                cmf = (ca + mg + fe) / (ca + mg + fe + (2 * na)) * 100
            Else
                ' Otherwise the na share is split by alvi against feim. For example, na=0.4 with
                ' ca+mg+fe=1.2 gives a 40% share, and alvi=0.3 with feim=0.1 splits it into jad 30
                ' and egir 10, leaving cmf at 60.
                jad = ((2 * na) / (ca + mg + fe + (2 * na))) * 100 * (alvi / (alvi + feim))
                egir = ((2 * na) / (ca + mg + fe + (2 * na))) * 100 * (feim / (alvi + feim))
                cmf = (ca + mg + fe) / (ca + mg + fe + (2 * na)) * 100
            End If
        Else
            jad = 0
            egir = 0
            cmf = 0
        End If

        txtGroup.Text = Grp
        txtSort.Text = Sort

        ' Values are shown with two decimals. btnDraw reads these texts back, so plotted points
        ' carry this rounding.
        txtJad.Text = Format(jad, "0.00")
        txtEgir.Text = Format(egir, "0.00")
        txtCmf.Text = Format(cmf, "0.00")
        txtEnst.Text = Format(enst, "0.00")
        txtFslt.Text = Format(fslt, "0.00")
        txtWoll.Text = Format(woll, "0.00")
        ' txtJ and txtQ hold na2 and Q, which are the coordinates used for td=3.
        txtJ.Text = Format(na2, "0.00")
        txtQ.Text = Format(Q, "0.00")
        txtTd.Text = Format(td, "0")
        UpdateCurrentRecord()

        frmMain.tslblInfo.Text = "Определение минерала выполнено"

    End Sub

    Private Sub btnDgrm_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDgrm.Click


        ' 1. проверяем вызов нашей диаграммы, и чтобы вызвался один раз
        If frmKlassDgrm.Visible = True Then
            frmKlassDgrm.Select()
            Exit Sub

        End If


        '-----------------------------------------------------------------------------------
        td = txtTd.Text  ' тип диаграммы 1 2 или 3

        ' SetDiagr gets the type read from txtTd on the line above, so the text in that box
        ' decides the diagram.
        Diagramm.SetDiagr(td)

        '-----------------------------------------------------------------------------------
        frmMain.tslblInfo.Text = "Вызов классификационной диаграммы пироксенов"
    End Sub

    Private Sub btnDraw_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDraw.Click
        ' 2.Вывод точек на диаграмму
        If td = 1 Then
            ' For td 1 and 2, the plotted point uses the third value as px and the first as py.
            tx = txtEnst.Text
            ty = txtFslt.Text
            tz = txtWoll.Text
            px = tz
            py = tx
        End If


        If td = 2 Then
            tx = txtJad.Text
            ty = txtEgir.Text
            tz = txtCmf.Text
            px = tz
            py = tx
        End If

        If td = 3 Then
            ' td=3 sets only px and py, so tx, ty and tz keep whatever an earlier draw left. A td
            ' outside 1 to 3 leaves all five values unchanged.
            px = txtJ.Text
            py = txtQ.Text
        End If


        Diagramm.Drw(tx, ty, tz, px, py)
        frmMain.tslblInfo.Text = "Добавлена новая точка на диаграмме"

    End Sub

    Public Sub PrintingCard()

        ' Each call builds a new PrintDocument with PrintCardPage attached, so the handler is
        ' bound once per document. Print then raises PrintPage for each page.
        PrintCard = New System.Drawing.Printing.PrintDocument
        AddHandler Me.PrintCard.PrintPage, AddressOf PrintCardPage

        PrintCard.Print()

    End Sub

End Class
