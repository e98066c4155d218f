' Moves between rows of the rsRock recordset and the rock-analysis form, and computes results from
' the 24 input fields. CurrentRecord positions rsRock on a valid row (adding a placeholder row to
' an empty set) and copies its fields, plus the sample number and description from the Samples
' table, into the text boxes. UpdateCurrentRecord does the reverse and commits the row.
' btnOk_Click parses the inputs into shared numeric variables and the total. btnCalc_Click reuses
' those variables, so it depends on a prior successful btnOk_Click, then saves the results through
' UpdateCurrentRecord.
Imports ADODB

Partial Public Class frmRock
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the form from the current rsRock row, first repairing a before-first or past-last
    ''' cursor so every field read below has a row to read.
    ''' </summary>
    Private Sub CurrentRecord()
        Dim rsSamples As Recordset
        If rsRock.BOF Then
            ' At BOF with rows present, moving to the first row is enough; only an empty recordset
            ' gets a new row.
            If rsRock.RecordCount > 0 Then
                rsRock.MoveFirst()
            Else
                ' Inserts a placeholder row keyed by DbGuide.curSamp so the form always has a
                ' record; single spaces fill the text fields and SampType is set to 6.
                rsRock.AddNew()
                rsRock.Fields("SampNo").Value = DbGuide.curSamp
                rsRock.Fields("Descr1").Value = DbGuide.curSamp
                rsRock.Fields("AnlNo").Value = " "
                rsRock.Fields("Descr2").Value = " "
                rsRock.Fields("GroupName").Value = " "
                rsRock.Fields("SortName").Value = " "
                rsRock.Fields("SampType").Value = 6
                rsRock.Update()
            End If
        End If
        ' Past the end, the cursor goes back to the last row so AbsolutePosition and the field
        ' reads below refer to a real record.
        If rsRock.EOF Then
            rsRock.MoveLast()
        End If
        n = rsRock.RecordCount
        txtRecPos.Text = "Запись:" & CStr(rsRock.AbsolutePosition) & "  из " & n

        ' The rock row's SampNo is used as the Cod key for the Samples lookup below, so the number
        ' and first description shown come from Samples rather than from rsRock.
        sNo = rsRock.Fields("SampNo").Value

        rsSamples = New Recordset
        rsSamples.CursorType = CursorTypeEnum.adOpenStatic
        rsSamples.LockType = LockTypeEnum.adLockOptimistic
        sqlSamp = "Select * from Samples where Cod="
        sqlSamp = sqlSamp & sNo
        ' A new static, optimistic recordset is opened for each call and closed in the Finally
        ' block, even when reading its fields throws; the exception still propagates to the
        ' caller.
        rsSamples.Open(sqlSamp, DbGuide.strConnect)
        Try
        txtSampNo.Text = rsSamples.Fields("SampNo").Value
        txtDescr1.Text = rsSamples.Fields("Descr1").Value
        Finally
            rsSamples.Close()
        End Try

        txtAnlNo.Text = rsRock.Fields("AnlNo").Value
        txtDescr2.Text = rsRock.Fields("Descr2").Value
        cbxSelect.Checked = rsRock.Fields("Slct").Value

        txtInput1.Text = rsRock.Fields("InpValue1").Value
        txtInput2.Text = rsRock.Fields("InpValue2").Value
        txtInput3.Text = rsRock.Fields("InpValue3").Value
        txtInput4.Text = rsRock.Fields("InpValue4").Value
        txtInput5.Text = rsRock.Fields("InpValue5").Value
        txtInput6.Text = rsRock.Fields("InpValue6").Value
        txtInput7.Text = rsRock.Fields("InpValue7").Value
        txtInput8.Text = rsRock.Fields("InpValue8").Value
        txtInput9.Text = rsRock.Fields("InpValue9").Value
        txtInput10.Text = rsRock.Fields("InpValue10").Value
        txtInput11.Text = rsRock.Fields("InpValue11").Value
        txtInput12.Text = rsRock.Fields("InpValue12").Value
        txtInput13.Text = rsRock.Fields("InpValue13").Value
        txtInput14.Text = rsRock.Fields("InpValue14").Value
        txtInput15.Text = rsRock.Fields("InpValue15").Value
        txtInput16.Text = rsRock.Fields("InpValue16").Value
        txtInput17.Text = rsRock.Fields("InpValue17").Value
        txtInput18.Text = rsRock.Fields("InpValue18").Value
        txtInput19.Text = rsRock.Fields("InpValue19").Value
        txtInput20.Text = rsRock.Fields("InpValue20").Value
        txtInput21.Text = rsRock.Fields("InpValue21").Value
        txtInput22.Text = rsRock.Fields("InpValue22").Value
        txtInput23.Text = rsRock.Fields("InpValue23").Value
        txtInput24.Text = rsRock.Fields("InpValue24").Value

        ' InpValue25 holds the formatted total from btnOk_Click, mirroring UpdateCurrentRecord,
        ' which writes txtSum back to the same field.
        txtSum.Text = rsRock.Fields("InpValue25").Value

        txtLitMod1.Text = rsRock.Fields("Minal1").Value
        txtLitMod2.Text = rsRock.Fields("Minal2").Value
        txtLitMod3.Text = rsRock.Fields("Minal3").Value
        txtLitMod4.Text = rsRock.Fields("Minal4").Value
        txtLitMod5.Text = rsRock.Fields("Minal5").Value
        txtLitMod6.Text = rsRock.Fields("Minal6").Value
        txtLitMod7.Text = rsRock.Fields("Minal7").Value
        txtLitMod8.Text = rsRock.Fields("Minal8").Value
        txtLitMod9.Text = rsRock.Fields("Minal9").Value

        txtXFei.Text = rsRock.Fields("ModValue1").Value
        txtXMgFet.Text = rsRock.Fields("ModValue2").Value
        txtXMgFe.Text = rsRock.Fields("ModValue3").Value
        txtXCaNa.Text = rsRock.Fields("ModValue4").Value

        txtLitotype.Text = rsRock.Fields("GroupName").Value
        txtDens.Text = rsRock.Fields("ParValue1").Value
        txtDiffInd.Text = rsRock.Fields("ParValue2").Value
        txtTIiq.Text = rsRock.Fields("ParValue3").Value

        txtNorm1.Text = rsRock.Fields("CValue1").Value
        txtNorm2.Text = rsRock.Fields("CValue2").Value
        txtNorm3.Text = rsRock.Fields("CValue3").Value
        txtNorm4.Text = rsRock.Fields("CValue4").Value
        txtNorm5.Text = rsRock.Fields("CValue5").Value
        txtNorm6.Text = rsRock.Fields("CValue6").Value
        txtNorm7.Text = rsRock.Fields("CValue7").Value
        txtNorm8.Text = rsRock.Fields("CValue8").Value
        txtNorm9.Text = rsRock.Fields("CValue9").Value
        txtNorm10.Text = rsRock.Fields("CValue10").Value
        txtNorm11.Text = rsRock.Fields("CValue11").Value
        txtNorm12.Text = rsRock.Fields("CValue12").Value
        txtNorm13.Text = rsRock.Fields("CValue13").Value
        txtNorm14.Text = rsRock.Fields("CValue14").Value
        txtNorm15.Text = rsRock.Fields("CValue15").Value
        txtNorm16.Text = rsRock.Fields("CValue16").Value
        txtNorm17.Text = rsRock.Fields("CValue17").Value
        txtNorm18.Text = rsRock.Fields("CValue18").Value
        txtNorm19.Text = rsRock.Fields("CValue19").Value
        txtNorm20.Text = rsRock.Fields("CValue20").Value
        txtNorm21.Text = rsRock.Fields("CValue21").Value
        txtNorm22.Text = rsRock.Fields("CValue22").Value
        txtNorm23.Text = rsRock.Fields("CValue23").Value
        txtNorm24.Text = rsRock.Fields("CValue24").Value
        txtNorm25.Text = rsRock.Fields("CValue25").Value
        txtNorm26.Text = rsRock.Fields("CValue26").Value
        txtNorm27.Text = rsRock.Fields("CValue27").Value
        txtNorm28.Text = rsRock.Fields("CValue28").Value
        txtNorm29.Text = rsRock.Fields("CValue29").Value
        txtNorm30.Text = rsRock.Fields("CValue30").Value
        txtNorm31.Text = rsRock.Fields("CValue31").Value
        txtNorm32.Text = rsRock.Fields("CValue32").Value
    End Sub

    ''' <summary>
    ''' Copies every text box back into the current rsRock row and commits it with Update. SampNo
    ''' and Descr1 always take DbGuide.curSamp, not the form's text, so editing those boxes has no
    ''' effect on the saved row.
    ''' </summary>
    Private Sub UpdateCurrentRecord()
        rsRock.Fields("SampNo").Value = DbGuide.curSamp
        rsRock.Fields("Descr1").Value = DbGuide.curSamp
        rsRock.Fields("AnlNo").Value = txtAnlNo.Text
        rsRock.Fields("Descr2").Value = txtDescr2.Text
        rsRock.Fields("Slct").Value = cbxSelect.Checked

        rsRock.Fields("InpValue1").Value = txtInput1.Text
        rsRock.Fields("InpValue2").Value = txtInput2.Text
        rsRock.Fields("InpValue3").Value = txtInput3.Text
        rsRock.Fields("InpValue4").Value = txtInput4.Text
        rsRock.Fields("InpValue5").Value = txtInput5.Text
        rsRock.Fields("InpValue6").Value = txtInput6.Text
        rsRock.Fields("InpValue7").Value = txtInput7.Text
        rsRock.Fields("InpValue8").Value = txtInput8.Text
        rsRock.Fields("InpValue9").Value = txtInput9.Text
        rsRock.Fields("InpValue10").Value = txtInput10.Text
        rsRock.Fields("InpValue11").Value = txtInput11.Text
        rsRock.Fields("InpValue12").Value = txtInput12.Text
        rsRock.Fields("InpValue13").Value = txtInput13.Text
        rsRock.Fields("InpValue14").Value = txtInput14.Text
        rsRock.Fields("InpValue15").Value = txtInput15.Text
        rsRock.Fields("InpValue16").Value = txtInput16.Text
        rsRock.Fields("InpValue17").Value = txtInput17.Text
        rsRock.Fields("InpValue18").Value = txtInput18.Text
        rsRock.Fields("InpValue19").Value = txtInput19.Text
        rsRock.Fields("InpValue20").Value = txtInput20.Text
        rsRock.Fields("InpValue21").Value = txtInput21.Text
        rsRock.Fields("InpValue22").Value = txtInput22.Text
        rsRock.Fields("InpValue23").Value = txtInput23.Text
        rsRock.Fields("InpValue24").Value = txtInput24.Text
        ' The sum box is stored in the 25th input field, the one CurrentRecord reads back into
        ' txtSum.
        rsRock.Fields("InpValue25").Value = txtSum.Text

        rsRock.Fields("Minal1").Value = txtLitMod1.Text
        rsRock.Fields("Minal2").Value = txtLitMod2.Text
        rsRock.Fields("Minal3").Value = txtLitMod3.Text
        rsRock.Fields("Minal4").Value = txtLitMod4.Text
        rsRock.Fields("Minal5").Value = txtLitMod5.Text
        rsRock.Fields("Minal6").Value = txtLitMod6.Text
        rsRock.Fields("Minal7").Value = txtLitMod7.Text
        rsRock.Fields("Minal8").Value = txtLitMod8.Text
        rsRock.Fields("Minal9").Value = txtLitMod9.Text

        rsRock.Fields("ModValue1").Value = txtXFei.Text
        rsRock.Fields("ModValue2").Value = txtXMgFet.Text
        rsRock.Fields("ModValue3").Value = txtXMgFe.Text
        rsRock.Fields("ModValue4").Value = txtXCaNa.Text

        rsRock.Fields("GroupName").Value = txtLitotype.Text
        rsRock.Fields("ParValue1").Value = txtDens.Text
        rsRock.Fields("ParValue2").Value = txtDiffInd.Text
        rsRock.Fields("ParValue3").Value = txtTIiq.Text

        rsRock.Fields("CValue1").Value = txtNorm1.Text
        rsRock.Fields("CValue2").Value = txtNorm2.Text
        rsRock.Fields("CValue3").Value = txtNorm3.Text
        rsRock.Fields("CValue4").Value = txtNorm4.Text
        rsRock.Fields("CValue5").Value = txtNorm5.Text
        rsRock.Fields("CValue6").Value = txtNorm6.Text
        rsRock.Fields("CValue7").Value = txtNorm7.Text
        rsRock.Fields("CValue8").Value = txtNorm8.Text
        rsRock.Fields("CValue9").Value = txtNorm9.Text
        rsRock.Fields("CValue10").Value = txtNorm10.Text
        rsRock.Fields("CValue11").Value = txtNorm11.Text
        rsRock.Fields("CValue12").Value = txtNorm12.Text
        rsRock.Fields("CValue13").Value = txtNorm13.Text
        rsRock.Fields("CValue14").Value = txtNorm14.Text
        rsRock.Fields("CValue15").Value = txtNorm15.Text
        rsRock.Fields("CValue16").Value = txtNorm16.Text
        rsRock.Fields("CValue17").Value = txtNorm17.Text
        rsRock.Fields("CValue18").Value = txtNorm18.Text
        rsRock.Fields("CValue19").Value = txtNorm19.Text
        rsRock.Fields("CValue20").Value = txtNorm20.Text
        rsRock.Fields("CValue21").Value = txtNorm21.Text
        rsRock.Fields("CValue22").Value = txtNorm22.Text
        rsRock.Fields("CValue23").Value = txtNorm23.Text
        rsRock.Fields("CValue24").Value = txtNorm24.Text
        rsRock.Fields("CValue25").Value = txtNorm25.Text
        rsRock.Fields("CValue26").Value = txtNorm26.Text
        rsRock.Fields("CValue27").Value = txtNorm27.Text
        rsRock.Fields("CValue28").Value = txtNorm28.Text
        rsRock.Fields("CValue29").Value = txtNorm29.Text
        rsRock.Fields("CValue30").Value = txtNorm30.Text
        rsRock.Fields("CValue31").Value = txtNorm31.Text
        rsRock.Fields("CValue32").Value = txtNorm32.Text

        ' Called from both buttons after their values are set, so each confirmation or calculation
        ' is persisted immediately.
        rsRock.Update()
    End Sub

    ''' <summary>
    ''' Converts the 24 input boxes to numbers, totals them, saves the row and enables calculation
    ''' only for a positive total.
    ''' </summary>
    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        ' The Try covers only the conversions. A non-numeric box raises InvalidCastException, and
        ' the handler exits before summing or saving, leaving earlier variables holding their new
        ' values.
        Try
        sic = txtInput1.Text
        tic = txtInput2.Text
        alc = txtInput3.Text
        feic = txtInput4.Text
        fec = txtInput5.Text
        mnc = txtInput6.Text
        mgc = txtInput7.Text
        cac = txtInput8.Text
        nac = txtInput9.Text
        kc = txtInput10.Text
        pc = txtInput11.Text
        ohc = txtInput12.Text
        hoc = txtInput13.Text
        coc = txtInput14.Text
        soc = txtInput15.Text
        sc = txtInput16.Text
        fc = txtInput17.Text
        clc = txtInput18.Text
        src = txtInput19.Text
        ' Fields 19 to 23 are divided by fixed factors right after parsing, so the total and
        ' btnCalc_Click see the scaled values; for example, entering 8456 in txtInput19 gives src
        ' = 1.
        src = src / 8456
        bac = txtInput20.Text
        bac = bac / 8957
        nic = txtInput21.Text
        nic = nic / 7858
        crc = txtInput22.Text
        crc = crc / 6842
        zrc = txtInput23.Text
        zrc = zrc / 7403
        ost = txtInput24.Text
        Catch ex As InvalidCastException
            strMsg = "Некорректные данные в полях ввода!"
            MessageBox.Show(strMsg, "PetroExplorer", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End Try
        ' All 24 parsed values enter the total, including the five scaled ones.
        totalc = sic + tic + alc + fec + feic + mnc + mgc + cac + nac + kc +
                            pc + coc + ost + ohc + hoc + soc + sc + fc + clc + src + bac + nic + crc + _
                            zrc
        ' The total is shown with two decimals and later saved into InpValue25.
        txtSum.Text = Format(totalc, "0.00")
        ' btnCalc_Click divides by totalc, so the button is enabled only for a positive total.
        ' Otherwise this handler disables it.
        If totalc > 0 Then
            btnCalc.Enabled = True
        Else
            btnCalc.Enabled = False
        End If
        ' Saving happens only after a fully successful parse.
        UpdateCurrentRecord()
        frmMain.tslblInfo.Text = "Подтверждение ввода данных"
    End Sub

    ''' <summary>
    ''' Works only from the variables set by the last successful btnOk_Click; it never rereads the
    ''' text boxes, so edits made after OK are ignored until OK is pressed again.
    ''' </summary>
    Private Sub btnCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalc.Click
        ' Each input is divided by its own constant divisor, and the quotient goes into the
        ' matching m-prefixed variable.
        msi = sic / 60.0843
        mti = tic / 79.8988
        mal = alc / 101.9613
        mp = pc / 141.9445
        ' With fec zero, the second branch would divide by zero, so mfei uses feic directly.
        If fec = 0 Then
            mfei = feic / 159.6922
        Else
            ' When feic and fec are both nonzero, this reduces to feic / 159.6922. For example,
            ' with feic=2 and fec=1, the numerator is 3.11134927 and the denominator factor is
            ' 1.555674635, which gives 2 / 159.6922 ≈ 0.012524.
            mfei = (feic + fec * 1.11134927) / (1.11134927 / (feic / fec) + 1) / 159.6922
        End If
        If fec = 0 Then
            mfe = 0
        Else
            ' When both are nonzero, this reduces to fec / 71.8464. For example, with feic=2 and
            ' fec=1, the numerator equals the denominator factor, leaving 1 / 71.8464 ≈ 0.013918.
            mfe = (feic + 1.11134927 * fec) / (feic / fec + 1.11134927) / 71.8464
        End If
        mmn = mnc / 70.9374
        mmg = mgc / 40.3044
        mca = cac / 56.0794
        mna = nac / 61.9789
        mk = kc / 94.196
        mco = coc / 44.0098
        mso = soc / 80.0582
        ms = sc / 32.06
        mf = fc / 18.9984
        mcl = clc / 35.453
        msr = src / 103.6194
        mba = bac / 153.3294
        mni = nic / 74.6994
        mcr = crc / 151.9902
        mzr = zrc / 123.2188
        ' lithMod and NormHoll are called only after every quotient above has been assigned.
        lithMod()
        NormHoll()
        ' sic is first rescaled to a 100 total. For example, with sic=50 and totalc=98, the
        ' rescaled value is 51.0204, and 2130 − 18.33 × 51.0204 ≈ 1194.80.
        templiq = 2130.0 - 18.33 * (sic * (100 / totalc))
        txtTIiq.Text = Format(templiq, "0.00")
        ' Saving here persists txtTIiq and anything else shown on the form at this point.
        UpdateCurrentRecord()
        frmMain.tslblInfo.Text = "Расчет анализа выполнен"
    End Sub

End Class
