' Computes derived chemistry for the rock form from amounts held in form-level fields and writes
' the results into text boxes. lithMod forms ratios and percentages of those fields and picks a
' lithotype name from bands of the first ratio. NormHoll allocates components to minerals in a
' fixed order, each step using what earlier steps left. A chain of silica-balance steps then
' trades provisional silica-rich minerals for silica-poorer ones until the deficit is absorbed,
' and the result is turned into masses, volumes, volume percents and a bulk density. PrintingCard
' starts a print job whose page content comes from the PrintCardPage handler.
Option Explicit On
Option Strict On

Imports System.Drawing.Printing

Partial Public Class frmRock
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Derives nine ratios and sums from the form's tic, alc, feic, fec, mnc, mgc, sic, nac and kc
    ''' fields, plus four percentages from mfei, mfe, mmg, mca and mna, and shows them all with a
    ''' lithotype name chosen from the first ratio.
    ''' </summary>
    Private Sub lithMod()
        Dim litmod1, litmod2, litmod3, litmod4, litmod5, litmod6, litmod7, litmod8, litmod9 As Single
        Dim lithotype As String
        ' Only this first ratio picks the lithotype. Below 0.3, above 0.55 and the range between
        ' are three families, each split by upper bounds tested in ascending order, so each band's
        ' upper limit is inclusive. Example: 0.4 is neither below 0.3 nor above 0.55, fails <=
        ' 0.35 and passes <= 0.48, so it gets the middle name of the middle family.
        litmod1 = (tic + alc + feic + fec + mnc) / sic
        If litmod1 < 0.3 Then
            If litmod1 <= 0.05 Then
                lithotype = "Гиперсилит"
            Else
                If litmod1 <= 0.1 Then
                    lithotype = "Суперсилит"
                Else
                    If litmod1 <= 0.2 Then
                        lithotype = "Нормосилит"
                    Else
                        lithotype = "Миосилит"
                    End If
                End If
            End If
        Else
            ' Exactly 0.3 and exactly 0.55 both fall through to the middle family, because the
            ' first test is strict < 0.3 and this one is strict > 0.55.
            If litmod1 > 0.55 Then
                If litmod1 <= 0.85 Then
                    lithotype = "Гипергидролизат"
                Else
                    If litmod1 <= 2 Then
                        lithotype = "Нормогидролизат"
                    Else
                        ' Any value above 10 falls to the last name of this family.
                        If litmod1 <= 10 Then
                            lithotype = "Супергидролизат"
                        Else
                            lithotype = "Гипогидролизат"
                        End If
                    End If
                End If
            Else
                ' The last name here covers everything above 0.48 up to and including 0.55.
                If litmod1 <= 0.35 Then
                    lithotype = "Гиперсиалит"
                Else
                    If litmod1 <= 0.48 Then
                        lithotype = "Нормосиалит"
                    Else
                        lithotype = "Суперсиалит"
                    End If
                End If
            End If
        End If

        litmod2 = tic / alc
        litmod3 = (feic + fec + mnc + mgc) / (tic + alc)
        litmod4 = (feic + fec + mnc + mgc) / sic
        litmod5 = (nac + kc) / alc
        litmod6 = alc / sic
        litmod7 = nac / kc
        ' litmod8 is shown as 0 whenever feic is zero or negative instead of being divided.
        If feic > 0 Then
            litmod8 = fec / feic
        Else
            litmod8 = 0
        End If

        ' litmod9 is a plain sum, not a ratio.
        litmod9 = nac + kc

        Dim XFei, XMgFe, XMgFet, XCaNa As Single
        ' XFei counts mfei twice against mfe; for example, mfei = 1 and mfe = 2 give 100*2/(2+2) =
        ' 50. A zero or negative mfei reports 0.
        If mfei > 0 Then
            XFei = CSng(100 * (mfei * 2 / (mfei * 2 + mfe)))
        Else
            XFei = 0
        End If

        ' Both Mg percentages share the mmg guard. XMgFet also counts mfei doubled in its
        ' denominator, so with positive amounts it is never larger than XMgFe.
        If mmg > 0 Then
            XMgFet = CSng(100 * (mmg / (mmg + mfe + mfei * 2)))
            XMgFe = CSng(100 * mmg / (mmg + mfe))
        Else
            XMgFet = 0
            XMgFe = 0
        End If

        ' mna counts double against mca here, the same way mfei does in XFei.
        If mca > 0 Then
            XCaNa = CSng(100 * mca / (mca + mna * 2))
        Else
            XCaNa = 0
        End If

        ' Every number is shown with two decimals through Format; lithotype is shown as it is.
        txtLitMod1.Text = Format(litmod1, "0.00")
        txtLitMod2.Text = Format(litmod2, "0.00")
        txtLitMod3.Text = Format(litmod3, "0.00")
        txtLitMod4.Text = Format(litmod4, "0.00")
        txtLitMod5.Text = Format(litmod5, "0.00")
        txtLitMod6.Text = Format(litmod6, "0.00")
        txtLitMod7.Text = Format(litmod7, "0.00")
        txtLitMod8.Text = Format(litmod8, "0.00")
        txtLitMod9.Text = Format(litmod9, "0.00")
        txtXFei.Text = Format(XFei, "0.00")
        txtXMgFet.Text = Format(XMgFet, "0.00")
        txtXMgFe.Text = Format(XMgFe, "0.00")
        txtXCaNa.Text = Format(XCaNa, "0.00")
        txtLitotype.Text = lithotype


    End Sub

    ''' <summary>
    ''' Each mineral step follows one pattern in the shared stage variable. Stage 0 means the
    ''' driving amount is absent, 1 means its partner covers it fully, 2 means the partner covers
    ''' part of it, and 3 means the partner is exhausted. Each step's leftover feeds the next, so
    ''' reordering steps changes every later result. Each step resets stage before reading it.
    ''' </summary>
    Private Sub NormHoll()
        'расчет норм
        Dim ncal As Single = mca + msr
        ' ofa pools mk with mba counted twice; it is the demand that mal meets in the ortTmp/ks
        ' step.
        Dim ofa As Single = mk + 2 * mba
        Dim stage As Integer
        Dim caFree, apat, fFree, apWt, hl, naFree, fl, caAfterFl, anh, thn, caAfterAnh, naAfterTh As Single
        Dim py, feAfterPy, chrm, mchr, feAfterChr, mgFree, ilm, tiFree, feAfterIlm As Single
        Dim cal, soda, caAfterCal, naAfterSoda, zrn, siFree, ortTmp, ks, alAfterOrt, abTmp, naExcess, alAfterAb As Single
        Dim cor, caAfterAn, an, ttnTmp, ru, caAfterTtn, ac, nms, fe3AfterAc, mt, hem As Single
        Dim feAfterMt, femTotal, mgRatio, femWt, diTmp, woTmp, femAfterDi As Single
        Dim siBal1, siBal2, siBal3, siBal4, siBal5, siBal6, siBal7, siBal8 As Single
        Dim qz, hy, olFromHy, ttn, pv, ab, ne, anRatio, ort, lcTmp, wo, lrnFromWo, di, olFromDi, ol, lrn, lc, kls As Single
        Dim normSum, plag, chrTotal, diffInd, densDi, densHy, densOl As Single
        ' The v, p and d groups mirror the 33 masses one to one, as volumes, volume percents and
        ' density contributions.
        Dim vQz, vZrn, vKs, vAn, vNms, vAc, vDi, vTtn, vHy, vAb, vOrt, vWo, vOl, vPv, vNe, vLc, vLrn As Single
        Dim vKls, vApat, vHl, vFl, vAnh, vThn, vPy, vMchr, vChrm, vIlm, vCal, vSoda, vCor, vRu, vMt, vHem As Single
        Dim volSum As Single
        Dim pQz, pZrn, pKs, pAn, pNms, pAc, pDi, pTtn, pHy, pAb, pOrt, pWo, pOl, pPv, pNe, pLc, pLrn As Single
        Dim pKls, pApat, pHl, pFl, pAnh, pThn, pPy, pMchr, pChrm, pIlm, pCal, pSoda, pCor, pRu, pMt, pHem As Single
        Dim pctSum As Single
        Dim dQz, dZrn, dKs, dAn, dNms, dAc, dDi, dTtn, dHy, dAb, dOrt, dWo, dOl, dPv, dNe, dLc, dLrn As Single
        Dim dKls, dApat, dHl, dFl, dAnh, dThn, dPy, dMchr, dChrm, dIlm, dCal, dSoda, dCor, dRu, dMt, dHem As Single
        Dim dens As Single

        ' 3.333 * mp of ncal is set aside for apat; when ncal falls short, caFree is clamped to 0
        ' instead of going negative.
        If ncal >= 3.333 * mp Then
            caFree = CSng(ncal - 3.333 * mp)
        Else
            caFree = 0
        End If

        'апатит
        apat = CSng(mp / 1.5)
        ' apat is mp/1.5; any mf beyond what apat takes becomes fFree, which is later halved into
        ' fl.
        If mf >= apat Then
            fFree = mf - apat
        Else
            fFree = 0
        End If

        ' When mf is at most a third of apat, apWt blends the two weights by mf/(apat/3);
        ' otherwise the first weight is used. Example: mp = 3 gives apat = 2, and mf = 1/3 gives a
        ' ratio of 0.5, so apWt = 0.5*512.3122 + 0.5*493.3138 = 502.813. The apat > 0 test keeps
        ' the ratio from dividing by zero when mp is 0.
        If mf <= apat / 3 And apat > 0 Then
            apWt = CSng(mf / (apat / 3) * 512.3122 + (1 - mf / (apat / 3)) * 493.3138)
        Else
            apWt = 512.3122F
        End If

        'галит
        hl = mcl
        ' hl takes mcl directly; only the mna beyond it stays as naFree for the thn, soda, albite
        ' and sodium-excess steps.
        If mna > hl Then
            naFree = mna - hl
        Else
            naFree = 0
        End If

        'флюорит
        fl = fFree / 2
        ' caFree is reduced by fl and clamped at 0 when fl exceeds it.
        If caFree >= fl Then
            caAfterFl = caFree - fl
        Else
            caAfterFl = 0
        End If

        'ангидрит, тенардит
        If mso > 0 Then
            ' Stage 1 means naFree covers mso, so all of mso becomes thn and anh stays 0.
            If naFree >= mso Then
                stage = 1
            ElseIf naFree > 0 Then
                stage = 2
            Else
                stage = 3
            End If
        Else
            stage = 0
        End If

        ' In stage 2, thn takes all of naFree and anh takes the rest of mso; in stage 3, all of
        ' mso goes to anh.
        If stage = 3 Then
            anh = mso
        ElseIf stage = 2 Then
            anh = mso - naFree
        Else
            anh = 0
        End If

        If stage = 1 Then
            thn = mso
        ElseIf stage = 2 Then
            thn = mso - anh
        Else
            thn = 0
        End If

        ' These two subtractions are not clamped, so caAfterAnh goes negative when anh exceeds
        ' caAfterFl; later steps treat any value not above 0 as exhausted. thn never exceeds
        ' naFree in any stage, so naAfterTh stays non-negative.
        caAfterAnh = caAfterFl - anh
        naAfterTh = naFree - thn

        'пирит
        py = CSng(ms * 0.5)
        ' Half of ms becomes py, and feAfterPy is clamped at 0.
        If mfe >= ms * 0.5 Then
            feAfterPy = CSng(mfe - ms * 0.5)
        Else
            feAfterPy = 0
        End If

        'хромит
        If mcr > 0 Then
            ' Worked example of the shared stage pattern: mcr = 3 and feAfterPy = 2 give stage 2,
            ' so chrm = 2, mchr = 3 - 2 = 1, feAfterChr = 0 and mgFree = mmg - 1.
            If feAfterPy >= mcr Then
                stage = 1
            ElseIf feAfterPy > 0 Then
                stage = 2
            Else
                stage = 3
            End If
        Else
            stage = 0
        End If

        If stage = 1 Then
            chrm = mcr
        ElseIf stage = 2 Then
            chrm = feAfterPy
        Else
            chrm = 0
        End If

        If stage = 3 Then
            mchr = mcr
        ElseIf stage = 2 Then
            mchr = mcr - chrm
        Else
            mchr = 0
        End If

        ' chrm is at most feAfterPy in every stage, so this always takes the subtraction branch.
        If feAfterPy >= chrm Then
            feAfterChr = feAfterPy - chrm
        Else
            feAfterChr = 0
        End If

        ' mchr draws on mmg, so only the Mg left after it reaches femTotal later.
        mgFree = mmg - mchr

        'ильменит
        If mti > 0 Then
            ' ilm uses feAfterChr up to mti; any Ti it cannot match becomes tiFree for the
            ' sphene/rutile step.
            If feAfterChr >= mti Then
                stage = 1
            ElseIf feAfterChr > 0 Then
                stage = 2
            Else
                stage = 3
            End If
        Else
            stage = 0
        End If

        If stage = 1 Then
            ilm = mti
        ElseIf stage = 2 Then
            ilm = feAfterChr
        Else
            ilm = 0
        End If

        If stage = 3 Then
            tiFree = mti
        ElseIf stage = 2 Then
            tiFree = mti - ilm
        Else
            tiFree = 0
        End If

        ' ilm is at most feAfterChr in every stage, so feAfterIlm is never negative.
        feAfterIlm = feAfterChr - ilm

        'кальцит, сода
        If mco > 0 Then
            ' Because caAfterAnh can be negative, stage 3 also covers a negative balance and sends
            ' all of mco to soda.
            If caAfterAnh >= mco Then
                stage = 1
            ElseIf caAfterAnh > 0 Then
                stage = 2
            Else
                stage = 3
            End If
        Else
            stage = 0
        End If

        If stage = 1 Then
            cal = mco
        ElseIf stage = 2 Then
            cal = caAfterAnh
        Else
            cal = 0
        End If

        If stage = 3 Then
            soda = mco
        ElseIf stage = 2 Then
            soda = mco - cal
        Else
            soda = 0
        End If

        ' cal never exceeds a positive caAfterAnh, so caAfterCal is negative only when caAfterAnh
        ' already was.
        caAfterCal = caAfterAnh - cal

        ' A soda larger than naAfterTh leaves naAfterSoda at 0 rather than negative.
        If soda > naAfterTh Then
            naAfterSoda = 0
        Else
            naAfterSoda = naAfterTh - soda
        End If

        'циркон
        zrn = mzr
        ' zrn takes mzr one to one; siFree is the starting silica for every balance that follows.
        siFree = msi - mzr

        'ортоклаз
        If ofa > 0 Then
            ' mal is the partner for ofa here. ortTmp is provisional, because a later silica step
            ' may turn part of it into lcTmp.
            If mal >= ofa Then
                stage = 1
            ElseIf mal > 0 Then
                stage = 2
            Else
                stage = 3
            End If
        Else
            stage = 0
        End If

        If stage = 1 Then
            ortTmp = ofa
        ElseIf stage = 2 Then
            ortTmp = mal
        Else
            ortTmp = 0
        End If

        If stage = 3 Then
            ks = ofa
        ElseIf stage = 2 Then
            ks = ofa - mal
        Else
            ks = 0
        End If

        ' alAfterOrt is not clamped; a negative value means ofa outran mal, and the albite step
        ' treats that as no Al left.
        alAfterOrt = mal - ofa

        'альбит
        If naAfterSoda > 0 Then
            ' abTmp takes naAfterSoda as far as alAfterOrt allows; any unmatched sodium becomes
            ' naExcess for the acmite step.
            If alAfterOrt >= naAfterSoda Then
                stage = 1
            ElseIf alAfterOrt > 0 Then
                stage = 2
            Else
                stage = 3
            End If
        Else
            stage = 0
        End If

        If stage = 1 Then
            abTmp = naAfterSoda
        ElseIf stage = 2 Then
            abTmp = alAfterOrt
        Else
            abTmp = 0
        End If

        If stage = 3 Then
            naExcess = naAfterSoda
        ElseIf stage = 2 Then
            naExcess = naAfterSoda - abTmp
        Else
            naExcess = 0
        End If

        ' alAfterAb is positive only when Al covered all of naAfterSoda; in stages 2 and 3 it is
        ' 0.
        If alAfterOrt >= naAfterSoda And alAfterOrt > 0 Then
            alAfterAb = alAfterOrt - naAfterSoda
        Else
            alAfterAb = 0
        End If

        'анортит, корунд
        If alAfterAb > 0 Then
            ' Only stage 1, with both Al and Ca left, splits them. Stages 0, 2 and 3 all take the
            ' Else branch below, which sends all of alAfterAb to cor and leaves Ca untouched.
            If caAfterCal > 0 Then
                stage = 1
            ElseIf alAfterOrt > 0 Then
                stage = 2
            Else
                stage = 3
            End If
        Else
            stage = 0
        End If

        If stage = 1 Then
            ' an takes the smaller of caAfterCal and alAfterAb. Example: alAfterAb = 2 and
            ' caAfterCal = 5 give an = 2, caAfterAn = 3 and cor = 0; the reversed values give an =
            ' 2, cor = 3 and caAfterAn = 0.
            If caAfterCal > alAfterAb Then
                cor = 0
                caAfterAn = caAfterCal - alAfterAb
                an = alAfterAb
            Else
                cor = alAfterAb - caAfterCal
                caAfterAn = 0
                an = caAfterCal
            End If
        Else
            cor = alAfterAb
            caAfterAn = caAfterCal
            an = 0
        End If

        'сфен, рутил
        If tiFree > 0 Then
            ' ttnTmp is provisional, because a later silica step may turn part of it into pv. Ti
            ' that no Ca can match goes to ru.
            If caAfterAn >= tiFree Then
                stage = 1
            ElseIf caAfterAn > 0 Then
                stage = 2
            Else
                stage = 3
            End If
        Else
            stage = 0
        End If

        If stage = 1 Then
            ttnTmp = tiFree
        ElseIf stage = 2 Then
            ttnTmp = caAfterAn
        Else
            ttnTmp = 0
        End If

        If stage = 3 Then
            ru = tiFree
        ElseIf stage = 2 Then
            ru = tiFree - caAfterAn
        Else
            ru = 0
        End If

        ' ttnTmp never exceeds a positive caAfterAn, so caAfterTtn is negative only when caAfterAn
        ' was.
        caAfterTtn = caAfterAn - ttnTmp

        'акмит, метасиликат натрия
        If naExcess > 0 Then
            ' Here mfei limits ac; any naExcess beyond mfei goes to nms.
            If mfei >= naExcess Then
                stage = 1
            ElseIf mfei > 0 Then
                stage = 2
            Else
                stage = 3
            End If
        Else
            stage = 0
        End If

        If stage = 1 Then
            ac = naExcess
        ElseIf stage = 2 Then
            ac = mfei
        Else
            ac = 0
        End If

        If stage = 3 Then
            nms = naExcess
        ElseIf stage = 2 Then
            nms = naExcess - ac
        Else
            nms = 0
        End If

        ' ac never exceeds a positive mfei, so fe3AfterAc holds the mfei left for mt and hem.
        fe3AfterAc = mfei - ac

        'магнетит, гематит
        If fe3AfterAc > 0 Then
            ' mt takes the smaller of fe3AfterAc and feAfterIlm; whatever feAfterIlm cannot match
            ' goes to hem.
            If feAfterIlm >= fe3AfterAc Then
                stage = 1
            ElseIf feAfterIlm > 0 Then
                stage = 2
            Else
                stage = 3
            End If
        Else
            stage = 0
        End If

        If stage = 1 Then
            mt = fe3AfterAc
        ElseIf stage = 2 Then
            mt = feAfterIlm
        Else
            mt = 0
        End If

        If stage = 3 Then
            hem = fe3AfterAc
        ElseIf stage = 2 Then
            hem = fe3AfterAc - feAfterIlm
        Else
            hem = 0
        End If

        feAfterMt = feAfterIlm - mt
        ' femTotal pools what is left of feAfterIlm with mgFree; diTmp, hy and the olivine amounts
        ' all draw on it.
        femTotal = feAfterMt + mgFree

        ' mgRatio is the Mg share of femTotal, or 0 when mgFree is not positive. It sets femWt
        ' here and the three blended densities later. Example: mgFree = 3 and feAfterMt = 1 give
        ' mgRatio = 0.75 and femWt = 0.75*40.3044 + 0.25*71.8464 = 48.1899.
        If mgFree > 0 Then
            mgRatio = mgFree / femTotal
        Else
            mgRatio = 0
        End If

        femWt = CSng(mgRatio * 40.3044 + (1 - mgRatio) * 71.8464)

        'диопсид, волластонит
        If caAfterTtn > 0 Then
            ' diTmp takes the smaller of caAfterTtn and femTotal; Ca left without a partner
            ' becomes woTmp, and unused femTotal passes on as femAfterDi.
            If femTotal >= caAfterTtn Then
                stage = 1
            ElseIf femTotal > 0 Then
                stage = 2
            Else
                stage = 3
            End If
        Else
            stage = 0
        End If

        If stage = 1 Then
            diTmp = caAfterTtn
        ElseIf stage = 2 Then
            diTmp = femTotal
        Else
            diTmp = 0
        End If

        If stage = 3 Then
            woTmp = caAfterTtn
        ElseIf stage = 2 Then
            woTmp = caAfterTtn - femTotal
        Else
            woTmp = 0
        End If

        femAfterDi = femTotal - diTmp

        'баланс кремнезема
        siBal1 = siFree - ks - an * 2 - ttnTmp - nms - ac * 4 - diTmp * 2 - femAfterDi - abTmp * 6 - ortTmp * 6 - woTmp

        ' siBal1 is siFree minus the silica that each provisional mineral needs, using the
        ' multipliers in the line above. A positive rest is quartz; a negative rest is a deficit
        ' that the following steps remove one mineral pair at a time.
        If siBal1 > 0 Then
            qz = siBal1
        Else
            qz = 0
        End If

        'гиперстен, оливин
        If femAfterDi > 0 Then
            ' Worked example: femAfterDi = 4 and siBal1 = -1 give stage 2, hy = 4 - 2 = 2,
            ' olFromHy = 1 and siBal2 = -1 + 4 - 3 = 0. Stage 3 applies when the deficit is too
            ' large even after putting all of femAfterDi into half as many olivine units.
            If siBal1 > 0 Then
                stage = 1
            ElseIf femAfterDi + 2 * siBal1 > 0 Then
                stage = 2
            Else
                stage = 3
            End If
        Else
            stage = 0
        End If

        If stage = 1 Then
            hy = femAfterDi
        ElseIf stage = 2 Then
            hy = femAfterDi + 2 * siBal1
        Else
            hy = 0
        End If

        If stage = 3 Then
            olFromHy = CSng(femAfterDi * 0.5)
        ElseIf stage = 2 Then
            olFromHy = Math.Abs(siBal1)
        Else
            olFromHy = 0
        End If

        ' Adding femAfterDi back and subtracting what hy and olFromHy consume makes siBal2 exactly
        ' 0 in stage 2 and leaves it equal to siBal1 in stage 1.
        siBal2 = siBal1 + femAfterDi - (hy + olFromHy)

        'сфен, перовскит
        If ttnTmp > 0 Then
            ' Each later pair repeats this scheme. Stage 1, with no deficit, keeps the provisional
            ' mineral; stage 2 converts just enough of it to bring the balance to 0; stage 3
            ' converts all of it and carries the remaining deficit on.
            If siBal2 > 0 Then
                stage = 1
            ElseIf ttnTmp + siBal2 > 0 Then
                stage = 2
            Else
                stage = 3
            End If
        Else
            stage = 0
        End If

        If stage = 1 Then
            ttn = ttnTmp
        ElseIf stage = 2 Then
            ttn = ttnTmp + siBal2
        Else
            ttn = 0
        End If

        If stage = 3 Then
            pv = ttnTmp
        ElseIf stage = 2 Then
            pv = ttnTmp - ttn
        Else
            pv = 0
        End If

        ' In stage 2, pv equals -siBal2, so siBal3 comes out 0.
        siBal3 = siBal2 + ttnTmp - ttn

        'альбит, нефелин
        If abTmp > 0 Then
            ' Example: abTmp = 1 and siBal3 = -2 give ab = 0.5, ne = 0.5 and siBal4 = -2 + 6 - 3 -
            ' 1 = 0. The /4 is what lets the 6 and 2 weights below cancel the deficit exactly.
            If siBal3 > 0 Then
                stage = 1
            ElseIf abTmp + siBal3 / 4 > 0 Then
                stage = 2
            Else
                stage = 3
            End If
        Else
            stage = 0
        End If

        If stage = 1 Then
            ab = abTmp
        ElseIf stage = 2 Then
            ab = abTmp + siBal3 / 4
        Else
            ab = 0
        End If

        If stage = 3 Then
            ne = abTmp
        ElseIf stage = 2 Then
            ne = abTmp - ab
        Else
            ne = 0
        End If

        siBal4 = siBal3 + 6 * abTmp - ab * 6 - ne * 2

        ' anRatio weighs an against ab counted twice and is 0 whenever an is 0, which also covers
        ' the case where both are 0.
        If an = 0 Then
            anRatio = 0
        Else
            anRatio = an / (an + ab * 2)
        End If

        'ортоклаз, лейцит
        If ortTmp > 0 Then
            ' ort gains siBal4/2, which is a loss when siBal4 is negative, and the rest becomes
            ' lcTmp, which the last pair may split again into lc and kls.
            If siBal4 > 0 Then
                stage = 1
            ElseIf ortTmp + siBal4 / 2 > 0 Then
                stage = 2
            Else
                stage = 3
            End If
        Else
            stage = 0
        End If

        If stage = 1 Then
            ort = ortTmp
        ElseIf stage = 2 Then
            ort = ortTmp + siBal4 / 2
        Else
            ort = 0
        End If

        If stage = 3 Then
            lcTmp = ortTmp
        ElseIf stage = 2 Then
            lcTmp = ortTmp - ort
        Else
            lcTmp = 0
        End If

        ' With 6 per ort and 4 per lcTmp, stage 2 leaves siBal5 at 0.
        siBal5 = siBal4 + 6 * ortTmp - ort * 6 - lcTmp * 4

        'волластонит, ларнит
        If woTmp > 0 Then
            ' wo drops by twice the deficit, and the wo given up turns into lrnFromWo at half the
            ' amount.
            If siBal5 > 0 Then
                stage = 1
            ElseIf woTmp + siBal5 * 2 > 0 Then
                stage = 2
            Else
                stage = 3
            End If
        Else
            stage = 0
        End If

        If stage = 1 Then
            wo = woTmp
        ElseIf stage = 2 Then
            wo = woTmp + siBal5 * 2
        Else
            wo = 0
        End If

        If stage = 3 Then
            lrnFromWo = woTmp / 2
        ElseIf stage = 2 Then
            lrnFromWo = (woTmp - wo) / 2
        Else
            lrnFromWo = 0
        End If

        ' In stage 2, lrnFromWo equals -siBal5, so siBal6 comes out 0.
        siBal6 = siBal5 + woTmp - wo - lrnFromWo

        'диопсид, оливин
        If diTmp > 0 Then
            ' di drops by the deficit, and half of what it gives up becomes olFromDi.
            If siBal6 > 0 Then
                stage = 1
            ElseIf diTmp + siBal6 > 0 Then
                stage = 2
            Else
                stage = 3
            End If
        Else
            stage = 0
        End If

        If stage = 1 Then
            di = diTmp
        ElseIf stage = 2 Then
            di = diTmp + siBal6
        Else
            di = 0
        End If

        If stage = 3 Then
            olFromDi = diTmp / 2
        ElseIf stage = 2 Then
            olFromDi = (diTmp - di) / 2
        Else
            olFromDi = 0
        End If

        ' olFromDi feeds both ol and lrn, so a diopside breakdown adds equally to the two; ol also
        ' collects olFromHy from the hy step.
        ol = olFromDi + olFromHy
        lrn = olFromDi + lrnFromWo
        ' siBal7 adds back the provisional amounts and then removes what di, ol and lrn consume;
        ' in stage 2 it comes to 0.
        siBal7 = siBal6 + diTmp * 2 + olFromHy + lrnFromWo - lrn - di * 2 - ol

        'лейцит, кальсилит
        If lcTmp > 0 Then
            ' lc drops by half the deficit, and the rest of lcTmp becomes kls.
            If siBal7 > 0 Then
                stage = 1
            ElseIf lcTmp + siBal7 / 2 > 0 Then
                stage = 2
            Else
                stage = 3
            End If
        Else
            stage = 0
        End If

        If stage = 1 Then
            lc = lcTmp
        ElseIf stage = 2 Then
            lc = lcTmp + siBal7 / 2
        Else
            lc = 0
        End If

        If stage = 3 Then
            kls = lcTmp
        ElseIf stage = 2 Then
            kls = lcTmp - lc
        Else
            kls = 0
        End If

        ' siBal8 closes the chain and, like the earlier balances, is 0 after a stage 2 step.
        siBal8 = siBal7 + lcTmp * 4 - lc * 4 - kls * 2

        'массы минералов
        qz = CSng(qz * 60.0843)
        ' From here each amount is replaced in place by the amount times a fixed factor, so after
        ' this block the same variables hold masses. CSng is required under Option Strict because
        ' a Double literal makes the product a Double.
        zrn = CSng(zrn * 183.3031)
        ks = CSng(ks * 154.2803)
        an = CSng(an * 278.2093)
        nms = CSng(nms * 122.0632)
        ac = CSng(ac * 462.0083)
        ' The di, hy and ol factors include femWt, so their masses depend on mgRatio.
        di = CSng(di * (56.0794 + femWt + 120.1686))
        ttn = CSng(ttn * 196.0625)
        hy = CSng(hy * (femWt + 60.0843))
        ab = CSng(ab * 524.446)
        ort = CSng(ort * 556.6631)
        wo = CSng(wo * 116.1637)
        ol = CSng(ol * (femWt * 2 + 60.0843))
        pv = CSng(pv * 135.9782)
        ne = CSng(ne * 284.1088)
        lc = CSng(lc * 436.4945)
        lrn = CSng(lrn * 172.2431)
        kls = CSng(kls * 316.3259)
        ' apat uses apWt from the apatite step rather than a fixed factor; *= needs no CSng here
        ' because apWt is already Single.
        apat *= apWt
        hl = CSng(hl * 66.44245)
        fl = CSng(fl * 94.0762)
        anh = CSng(anh * 136.1376)
        thn = CSng(thn * 142.0371)
        py = CSng(py * 135.9664)
        mchr = CSng(mchr * 192.2946)
        chrm = CSng(chrm * 223.8366)
        ilm = CSng(ilm * 151.7452)
        cal = CSng(cal * 100.0892)
        soda = CSng(soda * 105.9887)
        cor = CSng(cor * 101.9613)
        ru = CSng(ru * 79.8988)
        mt = CSng(mt * 231.5386)
        hem = CSng(hem * 159.6922)

        ' normSum adds all 33 masses. plag and chrTotal combine pairs for display, and diffInd
        ' adds qz, ab, ort, ne, lc and kls.
        normSum = qz + zrn + ks + an + nms + ac + di + ttn + hy + ab + ort + wo + ol + pv + ne + lc + lrn + kls + apat + hl + fl + anh + thn + py + mchr + chrm + ilm + cal + soda + cor + ru + mt + hem
        plag = an + ab
        chrTotal = mchr + chrm
        diffInd = qz + ab + ort + ne + lc + kls

        'плотности
        densDi = CSng(mgRatio * 3.22 + (1 - mgRatio) * 3.56)
        ' Each blended density runs linearly from one end value at mgRatio 1 to the other at 0;
        ' for example, mgRatio 0.75 gives densHy = 0.75*3.21 + 0.25*3.96 = 3.3975.
        densHy = CSng(mgRatio * 3.21 + (1 - mgRatio) * 3.96)
        densOl = CSng(mgRatio * 3.22 + (1 - mgRatio) * 4.39)

        'объемы
        vQz = CSng(qz / 2.65)
        ' Each volume is the mass divided by the density that is used again below. di, hy and ol
        ' use the blended densities, and pv/4 needs no CSng because 4 is an Integer literal.
        vZrn = CSng(zrn / 4.56)
        vKs = CSng(ks / 2.5)
        vAn = CSng(an / 2.76)
        vNms = CSng(nms / 2.4)
        vAc = CSng(ac / 3.6)
        vDi = di / densDi
        vTtn = CSng(ttn / 3.5)
        vHy = hy / densHy
        vAb = CSng(ab / 2.62)
        vOrt = CSng(ort / 2.56)
        vWo = CSng(wo / 2.82)
        vOl = ol / densOl
        vPv = pv / 4
        vNe = CSng(ne / 2.56)
        vLc = CSng(lc / 2.49)
        vLrn = CSng(lrn / 3.27)
        vKls = CSng(kls / 2.6)
        vApat = CSng(apat / 3.2)
        vHl = CSng(hl / 2.17)
        vFl = CSng(fl / 3.18)
        vAnh = CSng(anh / 2.96)
        vThn = CSng(thn / 2.68)
        vPy = CSng(py / 4.99)
        vMchr = CSng(mchr / 4.43)
        vChrm = CSng(chrm / 5.09)
        vIlm = CSng(ilm / 4.75)
        vCal = CSng(cal / 2.71)
        vSoda = CSng(soda / 2.53)
        vCor = CSng(cor / 3.98)
        vRu = CSng(ru / 4.2)
        vMt = CSng(mt / 5.2)
        vHem = CSng(hem / 5.25)

        volSum = vQz + vZrn + vKs + vAn + vNms + vAc + vDi + vTtn + vHy + vAb + vOrt + vWo + vOl + vPv + vNe + vLc + vLrn + vKls + vApat + vHl + vFl + vAnh + vThn + vPy + vMchr + vChrm + vIlm + vCal + vSoda + vCor + vRu + vMt + vHem

        'объемные проценты
        pQz = vQz * (100 / volSum)
        ' Each percent is the volume times 100/volSum, so when volSum is nonzero the 33 percents
        ' sum to 100 apart from rounding.
        pZrn = vZrn * (100 / volSum)
        pKs = vKs * (100 / volSum)
        pAn = vAn * (100 / volSum)
        pNms = vNms * (100 / volSum)
        pAc = vAc * (100 / volSum)
        pDi = vDi * (100 / volSum)
        pTtn = vTtn * (100 / volSum)
        pHy = vHy * (100 / volSum)
        pAb = vAb * (100 / volSum)
        pOrt = vOrt * (100 / volSum)
        pWo = vWo * (100 / volSum)
        pOl = vOl * (100 / volSum)
        pPv = vPv * (100 / volSum)
        pNe = vNe * (100 / volSum)
        pLc = vLc * (100 / volSum)
        pLrn = vLrn * (100 / volSum)
        pKls = vKls * (100 / volSum)
        pApat = vApat * (100 / volSum)
        pHl = vHl * (100 / volSum)
        pFl = vFl * (100 / volSum)
        pAnh = vAnh * (100 / volSum)
        pThn = vThn * (100 / volSum)
        pPy = vPy * (100 / volSum)
        pMchr = vMchr * (100 / volSum)
        pChrm = vChrm * (100 / volSum)
        pIlm = vIlm * (100 / volSum)
        pCal = vCal * (100 / volSum)
        pSoda = vSoda * (100 / volSum)
        pCor = vCor * (100 / volSum)
        pRu = vRu * (100 / volSum)
        pMt = vMt * (100 / volSum)
        pHem = vHem * (100 / volSum)

        pctSum = pQz + pZrn + pKs + pAn + pNms + pAc + pDi + pTtn + pHy + pAb + pOrt + pWo + pOl + pPv + pNe + pLc + pLrn + pKls + pApat + pHl + pFl + pAnh + pThn + pPy + pMchr + pChrm + pIlm + pCal + pSoda + pCor + pRu + pMt + pHem

        'плотность породы
        dQz = CSng(pQz * 2.65 / 100)
        ' Summing percent times density over 100 gives a volume-weighted mean density. Since each
        ' percent is mass/density*100/volSum, dens reduces to normSum/volSum; for example, equal
        ' volumes at 2.65 and 3.0 give 2.825.
        dZrn = CSng(pZrn * 4.56 / 100)
        dKs = CSng(pKs * 2.5 / 100)
        dAn = CSng(pAn * 2.76 / 100)
        dNms = CSng(pNms * 2.4 / 100)
        dAc = CSng(pAc * 3.6 / 100)
        dDi = pDi * densDi / 100
        dTtn = CSng(pTtn * 3.5 / 100)
        dHy = pHy * densHy / 100
        dAb = CSng(pAb * 2.62 / 100)
        dOrt = CSng(pOrt * 2.56 / 100)
        dWo = CSng(pWo * 2.82 / 100)
        dOl = pOl * densOl / 100
        dPv = pPv * 4 / 100
        dNe = CSng(pNe * 2.56 / 100)
        dLc = CSng(pLc * 2.49 / 100)
        dLrn = CSng(pLrn * 3.27 / 100)
        dKls = CSng(pKls * 2.6 / 100)
        dApat = CSng(pApat * 3.2 / 100)
        dHl = CSng(pHl * 2.17 / 100)
        dFl = CSng(pFl * 3.18 / 100)
        dAnh = CSng(pAnh * 2.96 / 100)
        dThn = CSng(pThn * 2.68 / 100)
        dPy = CSng(pPy * 4.99 / 100)
        dMchr = CSng(pMchr * 4.43 / 100)
        dChrm = CSng(pChrm * 5.09 / 100)
        dIlm = CSng(pIlm * 4.75 / 100)
        dCal = CSng(pCal * 2.71 / 100)
        dSoda = CSng(pSoda * 2.53 / 100)
        dCor = CSng(pCor * 3.98 / 100)
        dRu = CSng(pRu * 4.2 / 100)
        dMt = CSng(pMt * 5.2 / 100)
        dHem = CSng(pHem * 5.25 / 100)

        dens = dQz + dZrn + dKs + dAn + dNms + dAc + dDi + dTtn + dHy + dAb + dOrt + dWo + dOl + dPv + dNe + dLc + dLrn + dKls + dApat + dHl + dFl + dAnh + dThn + dPy + dMchr + dChrm + dIlm + dCal + dSoda + dCor + dRu + dMt + dHem

        ' Only masses are shown; the volumes and percents feed only dens. txtNorm2 shows an and ab
        ' together as plag, and txtNorm23 shows mchr and chrm together as chrTotal.
        txtNorm1.Text = Format(qz, "0.00")
        txtNorm2.Text = Format(plag, "0.00")
        txtNorm3.Text = Format(ort, "0.00")
        txtNorm4.Text = Format(ne, "0.00")
        txtNorm5.Text = Format(lc, "0.00")
        txtNorm6.Text = Format(kls, "0.00")
        txtNorm7.Text = Format(cor, "0.00")
        txtNorm8.Text = Format(di, "0.00")
        txtNorm9.Text = Format(hy, "0.00")
        txtNorm10.Text = Format(wo, "0.00")
        txtNorm11.Text = Format(ol, "0.00")
        txtNorm12.Text = Format(lrn, "0.00")
        txtNorm13.Text = Format(ac, "0.00")
        txtNorm14.Text = Format(ks, "0.00")
        txtNorm15.Text = Format(nms, "0.00")
        txtNorm16.Text = Format(ru, "0.00")
        txtNorm17.Text = Format(ilm, "0.00")
        txtNorm18.Text = Format(mt, "0.00")
        txtNorm19.Text = Format(hem, "0.00")
        txtNorm20.Text = Format(apat, "0.00")
        txtNorm21.Text = Format(zrn, "0.00")
        txtNorm22.Text = Format(pv, "0.00")
        txtNorm23.Text = Format(chrTotal, "0.00")
        txtNorm24.Text = Format(ttn, "0.00")
        txtNorm25.Text = Format(py, "0.00")
        txtNorm26.Text = Format(hl, "0.00")
        txtNorm27.Text = Format(fl, "0.00")
        txtNorm28.Text = Format(anh, "0.00")
        txtNorm29.Text = Format(thn, "0.00")
        txtNorm30.Text = Format(cal, "0.00")
        txtNorm31.Text = Format(soda, "0.00")
        txtNorm32.Text = Format(normSum, "0.00")
        txtDens.Text = Format(dens, "0.00")
        txtDiffInd.Text = Format(diffInd, "0.00")
    End Sub

    ''' <summary>
    ''' Creates a new PrintDocument in the PrintCard member on every call, wires PrintCardPage to
    ''' its PrintPage event and prints. Print uses the document's printer settings, which default to
    ''' the system default printer, and raises PrintPage for each page until the handler stops
    ''' asking for more. Because the document is new on every call, the handler is attached once per
    ''' document rather than piling up on one instance.
    ''' </summary>
    Public Sub PrintingCard()


        PrintCard = New PrintDocument()
        AddHandler PrintCard.PrintPage, AddressOf PrintCardPage
        PrintCard.Print()
    End Sub

End Class
