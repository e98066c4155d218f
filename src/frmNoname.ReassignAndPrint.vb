' Reassigns the current analysis row to one of five mineral types (garnet, amphibole, pyroxene,
' feldspar or mica, going by the status messages) and hands it to that type's form. It also
' provides a card-printing entry point. Each button handler runs the same sequence on the shared
' recordset rsNon. It writes a SampType code, copies the sample number and the text boxes into
' input fields, zeroes the other value fields and commits with Update. It then posts a status
' message, closes the recordset and this form, assigns a filter variable and opens the target form
' through ShowAs. The handlers differ only in the type code, in which InpValue field each text box
' lands in, and in which fields they clear.
Imports ADODB
Imports System.Drawing.Printing

Partial Public Class frmNoname
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

#End Region

    ''' <summary>
    ''' Garnet reassignment, code 1: txtInput1–11 map one to one onto InpValue1–11, so txtInput7
    ''' lands in InpValue7.
    ''' </summary>
    Private Sub btnGart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGart.Click
        ' The five handlers write codes 1 to 5 here, one code per target form.
        rsNon.Fields("SampType").Value = 1
        ' SampNo and Descr1 both take DbGuide.curSamp, overwriting whatever the row held before.
        rsNon.Fields("SampNo").Value = DbGuide.curSamp
        rsNon.Fields("Descr1").Value = DbGuide.curSamp
        rsNon.Fields("AnlNo").Value = Me.txtAnlNo.Text
        rsNon.Fields("Descr2").Value = Me.txtDescr2.Text
        rsNon.Fields("InpValue1").Value = Me.txtInput1.Text
        rsNon.Fields("InpValue2").Value = Me.txtInput2.Text
        rsNon.Fields("InpValue3").Value = Me.txtInput3.Text
        rsNon.Fields("InpValue4").Value = Me.txtInput4.Text
        rsNon.Fields("InpValue5").Value = Me.txtInput5.Text
        rsNon.Fields("InpValue6").Value = Me.txtInput6.Text
        rsNon.Fields("InpValue7").Value = Me.txtInput7.Text
        rsNon.Fields("InpValue8").Value = Me.txtInput8.Text
        rsNon.Fields("InpValue9").Value = Me.txtInput9.Text
        rsNon.Fields("InpValue10").Value = Me.txtInput10.Text
        rsNon.Fields("InpValue11").Value = Me.txtInput11.Text
        ' None of these fields is fed from the text boxes. Zeroing them keeps values written under
        ' the row's previous type from carrying over. ParValue1–2 are cleared only by this
        ' handler.
        rsNon.Fields("InpValue12").Value = 0.0F
        rsNon.Fields("CValue1").Value = 0.0F
        rsNon.Fields("CValue2").Value = 0.0F
        rsNon.Fields("CValue3").Value = 0.0F
        rsNon.Fields("CValue4").Value = 0.0F
        rsNon.Fields("CValue5").Value = 0.0F
        rsNon.Fields("CValue6").Value = 0.0F
        rsNon.Fields("CValue7").Value = 0.0F
        rsNon.Fields("CValue8").Value = 0.0F
        rsNon.Fields("CValue9").Value = 0.0F
        rsNon.Fields("CValue10").Value = 0.0F
        rsNon.Fields("CValue11").Value = 0.0F
        rsNon.Fields("Minal1").Value = 0.0F
        rsNon.Fields("Minal2").Value = 0.0F
        rsNon.Fields("Minal3").Value = 0.0F
        rsNon.Fields("Minal4").Value = 0.0F
        rsNon.Fields("Minal5").Value = 0.0F
        rsNon.Fields("Minal6").Value = 0.0F
        rsNon.Fields("Minal7").Value = 0.0F
        rsNon.Fields("ParValue1").Value = 0.0F
        rsNon.Fields("ParValue2").Value = 0.0F
        rsNon.Fields("ModValue1").Value = 0.0F
        rsNon.Fields("ModValue2").Value = 0.0F
        rsNon.Fields("ModValue3").Value = 0.0F
        rsNon.Fields("ModValue4").Value = 0.0F
        rsNon.Fields("ModValue5").Value = 0.0F
        ' Update commits all the assignments above in one write. It has to come before Close,
        ' because ADO raises an error when a recordset with an edit in progress is closed.
        rsNon.Update()
        ' The message reports that the analysis was redefined as a garnet analysis. The other
        ' handlers post the same text with their own mineral.
        frmMain.tslblInfo.Text = "Анализ переопределен как анализ граната"
        ' Nothing here reopens the recordset, so rsNon can't be read or written again until other
        ' code opens it.
        rsNon.Close()
        ' Closing the form doesn't end this handler; the remaining lines still run.
        Me.Close()
        ' sqlGarn is set from fltGarn before the new form is constructed, so any read of it during
        ' creation or Show already sees the new value.
        sqlGarn = fltGarn
        ' A fresh form instance is created on every reassignment.
        ShowAs(New frmGarnet)
    End Sub

    ''' <summary>
    ''' Amphibole, code 2: the text boxes are spread across fields, with InpValue5, InpValue11 and
    ''' InpValue14–16 left for zeros.
    ''' </summary>
    Private Sub btnAmf_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAmf.Click
        rsNon.Fields("SampType").Value = 2
        rsNon.Fields("SampNo").Value = DbGuide.curSamp
        rsNon.Fields("Descr1").Value = DbGuide.curSamp
        rsNon.Fields("AnlNo").Value = Me.txtAnlNo.Text
        rsNon.Fields("Descr2").Value = Me.txtDescr2.Text
        rsNon.Fields("InpValue1").Value = Me.txtInput1.Text
        rsNon.Fields("InpValue2").Value = Me.txtInput2.Text
        rsNon.Fields("InpValue3").Value = Me.txtInput3.Text
        rsNon.Fields("InpValue4").Value = Me.txtInput4.Text
        ' Because InpValue5 is skipped, txtInput5 to txtInput9 each land one field higher than
        ' their number, e.g. txtInput5 goes to InpValue6.
        rsNon.Fields("InpValue5").Value = 0.0F
        rsNon.Fields("InpValue6").Value = Me.txtInput5.Text
        rsNon.Fields("InpValue7").Value = Me.txtInput6.Text
        rsNon.Fields("InpValue8").Value = Me.txtInput7.Text
        rsNon.Fields("InpValue9").Value = Me.txtInput8.Text
        rsNon.Fields("InpValue10").Value = Me.txtInput9.Text
        rsNon.Fields("InpValue11").Value = 0.0F
        ' txtInput10 and txtInput11 land two fields up, in InpValue12 and InpValue13, past the
        ' zeroed InpValue11.
        rsNon.Fields("InpValue12").Value = Me.txtInput10.Text
        rsNon.Fields("InpValue13").Value = Me.txtInput11.Text
        rsNon.Fields("InpValue14").Value = 0.0F
        rsNon.Fields("InpValue15").Value = 0.0F
        rsNon.Fields("InpValue16").Value = 0.0F
        ' txtInput12 jumps to InpValue17 over the three zeroed slots. InpValue25 is then cleared
        ' as well, far beyond the copied range.
        rsNon.Fields("InpValue17").Value = Me.txtInput12.Text
        rsNon.Fields("InpValue25").Value = 0.0F
        rsNon.Fields("CValue1").Value = 0.0F
        rsNon.Fields("CValue2").Value = 0.0F
        rsNon.Fields("CValue3").Value = 0.0F
        rsNon.Fields("CValue4").Value = 0.0F
        rsNon.Fields("CValue5").Value = 0.0F
        rsNon.Fields("CValue6").Value = 0.0F
        rsNon.Fields("CValue7").Value = 0.0F
        rsNon.Fields("CValue8").Value = 0.0F
        rsNon.Fields("CValue9").Value = 0.0F
        rsNon.Fields("CValue10").Value = 0.0F
        rsNon.Fields("CValue11").Value = 0.0F
        rsNon.Fields("CValue12").Value = 0.0F
        rsNon.Fields("CValue13").Value = 0.0F
        rsNon.Fields("CValue14").Value = 0.0F
        rsNon.Fields("CValue15").Value = 0.0F
        rsNon.Fields("CValue16").Value = 0.0F
        rsNon.Fields("CValue17").Value = 0.0F
        rsNon.Fields("CValue18").Value = 0.0F
        rsNon.Fields("CValue19").Value = 0.0F
        rsNon.Fields("CValue20").Value = 0.0F
        rsNon.Fields("CValue21").Value = 0.0F
        rsNon.Fields("CValue22").Value = 0.0F
        rsNon.Fields("CValue23").Value = 0.0F
        rsNon.Fields("CValue24").Value = 0.0F
        rsNon.Fields("CValue25").Value = 0.0F
        rsNon.Fields("CValue26").Value = 0.0F
        rsNon.Fields("CValue27").Value = 0.0F
        rsNon.Fields("CValue28").Value = 0.0F
        rsNon.Fields("CValue29").Value = 0.0F
        rsNon.Fields("CValue30").Value = 0.0F
        rsNon.Fields("CValue31").Value = 0.0F
        rsNon.Fields("CValue32").Value = 0.0F
        rsNon.Fields("ModValue1").Value = 0.0F
        rsNon.Fields("ModValue2").Value = 0.0F
        rsNon.Fields("ModValue3").Value = 0.0F
        rsNon.Fields("ModValue4").Value = 0.0F
        rsNon.Fields("ModValue5").Value = 0.0F
        ' GroupName and SortName are emptied here and in the pyroxene handler. The garnet,
        ' feldspar and mica handlers leave them as they were.
        rsNon.Fields("GroupName").Value = ""
        rsNon.Fields("SortName").Value = ""
        rsNon.Update()
        frmMain.tslblInfo.Text = "Анализ переопределен как анализ амфибола"
        rsNon.Close()
        Me.Close()
        sqlAmf = fltAmf
        ShowAs(New frmAmf)
    End Sub

    ''' <summary>
    ''' Pyroxene, code 3, uses the same one-to-one mapping as garnet but clears a wider set:
    ''' CValue1–16, Minal1–18, ModValue1–4 and IntValue1.
    ''' </summary>
    Private Sub btnPyr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPyr.Click
        rsNon.Fields("SampType").Value = 3
        rsNon.Fields("SampNo").Value = DbGuide.curSamp
        rsNon.Fields("Descr1").Value = DbGuide.curSamp
        rsNon.Fields("AnlNo").Value = Me.txtAnlNo.Text
        rsNon.Fields("Descr2").Value = Me.txtDescr2.Text
        rsNon.Fields("InpValue1").Value = Me.txtInput1.Text
        rsNon.Fields("InpValue2").Value = Me.txtInput2.Text
        rsNon.Fields("InpValue3").Value = Me.txtInput3.Text
        rsNon.Fields("InpValue4").Value = Me.txtInput4.Text
        rsNon.Fields("InpValue5").Value = Me.txtInput5.Text
        rsNon.Fields("InpValue6").Value = Me.txtInput6.Text
        rsNon.Fields("InpValue7").Value = Me.txtInput7.Text
        rsNon.Fields("InpValue8").Value = Me.txtInput8.Text
        rsNon.Fields("InpValue9").Value = Me.txtInput9.Text
        rsNon.Fields("InpValue10").Value = Me.txtInput10.Text
        rsNon.Fields("InpValue11").Value = Me.txtInput11.Text
        rsNon.Fields("InpValue12").Value = 0.0F
        rsNon.Fields("CValue1").Value = 0.0F
        rsNon.Fields("CValue2").Value = 0.0F
        rsNon.Fields("CValue3").Value = 0.0F
        rsNon.Fields("CValue4").Value = 0.0F
        rsNon.Fields("CValue5").Value = 0.0F
        rsNon.Fields("CValue6").Value = 0.0F
        rsNon.Fields("CValue7").Value = 0.0F
        rsNon.Fields("CValue8").Value = 0.0F
        rsNon.Fields("CValue9").Value = 0.0F
        rsNon.Fields("CValue10").Value = 0.0F
        rsNon.Fields("CValue11").Value = 0.0F
        rsNon.Fields("CValue12").Value = 0.0F
        rsNon.Fields("CValue13").Value = 0.0F
        rsNon.Fields("CValue14").Value = 0.0F
        rsNon.Fields("CValue15").Value = 0.0F
        rsNon.Fields("CValue16").Value = 0.0F
        rsNon.Fields("Minal1").Value = 0.0F
        rsNon.Fields("Minal2").Value = 0.0F
        rsNon.Fields("Minal3").Value = 0.0F
        rsNon.Fields("Minal4").Value = 0.0F
        rsNon.Fields("Minal5").Value = 0.0F
        rsNon.Fields("Minal6").Value = 0.0F
        rsNon.Fields("Minal7").Value = 0.0F
        rsNon.Fields("Minal8").Value = 0.0F
        rsNon.Fields("Minal9").Value = 0.0F
        rsNon.Fields("Minal10").Value = 0.0F
        rsNon.Fields("Minal11").Value = 0.0F
        rsNon.Fields("Minal12").Value = 0.0F
        rsNon.Fields("Minal13").Value = 0.0F
        rsNon.Fields("Minal14").Value = 0.0F
        rsNon.Fields("Minal15").Value = 0.0F
        rsNon.Fields("Minal16").Value = 0.0F
        rsNon.Fields("Minal17").Value = 0.0F
        rsNon.Fields("Minal18").Value = 0.0F
        rsNon.Fields("ModValue1").Value = 0.0F
        rsNon.Fields("ModValue2").Value = 0.0F
        rsNon.Fields("ModValue3").Value = 0.0F
        rsNon.Fields("ModValue4").Value = 0.0F
        ' IntValue1 is cleared only in this handler.
        rsNon.Fields("IntValue1").Value = 0.0F
        rsNon.Fields("GroupName").Value = ""
        rsNon.Fields("SortName").Value = ""
        rsNon.Update()
        frmMain.tslblInfo.Text = "Анализ переопределен как анализ пироксена"
        rsNon.Close()
        Me.Close()
        sqlPyr = fltPyr
        ShowAs(New frmPyr)
    End Sub

    ''' <summary>
    ''' Feldspar, code 4, never reads txtInput4. txtInput5–9 shift down into InpValue4–8,
    ''' InpValue9–10 are zeroed, txtInput10–11 go to InpValue11–12, and InpValue13 is zeroed.
    ''' </summary>
    Private Sub btnFs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFs.Click
        rsNon.Fields("SampType").Value = 4
        rsNon.Fields("SampNo").Value = DbGuide.curSamp
        rsNon.Fields("Descr1").Value = DbGuide.curSamp
        rsNon.Fields("AnlNo").Value = Me.txtAnlNo.Text
        rsNon.Fields("Descr2").Value = Me.txtDescr2.Text
        rsNon.Fields("InpValue1").Value = Me.txtInput1.Text
        rsNon.Fields("InpValue2").Value = Me.txtInput2.Text
        rsNon.Fields("InpValue3").Value = Me.txtInput3.Text
        rsNon.Fields("InpValue4").Value = Me.txtInput5.Text
        rsNon.Fields("InpValue5").Value = Me.txtInput6.Text
        rsNon.Fields("InpValue6").Value = Me.txtInput7.Text
        rsNon.Fields("InpValue7").Value = Me.txtInput8.Text
        rsNon.Fields("InpValue8").Value = Me.txtInput9.Text
        ' These two slots sit between the shifted block and txtInput10, so txtInput10 still lands
        ' in InpValue11.
        rsNon.Fields("InpValue9").Value = 0.0F
        rsNon.Fields("InpValue10").Value = 0.0F
        rsNon.Fields("InpValue11").Value = Me.txtInput10.Text
        rsNon.Fields("InpValue12").Value = Me.txtInput11.Text
        rsNon.Fields("InpValue13").Value = 0.0F
        rsNon.Fields("CValue1").Value = 0.0F
        rsNon.Fields("CValue2").Value = 0.0F
        rsNon.Fields("CValue3").Value = 0.0F
        rsNon.Fields("CValue4").Value = 0.0F
        rsNon.Fields("CValue5").Value = 0.0F
        rsNon.Fields("CValue6").Value = 0.0F
        rsNon.Fields("CValue7").Value = 0.0F
        rsNon.Fields("CValue8").Value = 0.0F
        rsNon.Fields("CValue9").Value = 0.0F
        rsNon.Fields("CValue10").Value = 0.0F
        rsNon.Fields("CValue11").Value = 0.0F
        rsNon.Fields("CValue12").Value = 0.0F
        rsNon.Fields("Minal1").Value = 0.0F
        rsNon.Fields("Minal2").Value = 0.0F
        rsNon.Fields("Minal3").Value = 0.0F
        rsNon.Fields("ModValue1").Value = 0.0F
        rsNon.Fields("ModValue2").Value = 0.0F
        rsNon.Fields("ModValue3").Value = 0.0F
        rsNon.Update()
        frmMain.tslblInfo.Text = "Анализ переопределен как анализ полевого шпата"
        rsNon.Close()
        Me.Close()
        sqlFs = fltFs
        ShowAs(New frmFs)
    End Sub

    ''' <summary>
    ''' Mica, code 5, copies the text boxes with the same mapping as amphibole through InpValue17.
    ''' It then zeroes InpValue18 instead of InpValue25 and clears CValue1–18, ModValue1–4 and
    ''' Minal1–2.
    ''' </summary>
    Private Sub btnMic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMic.Click
        rsNon.Fields("SampType").Value = 5
        rsNon.Fields("SampNo").Value = DbGuide.curSamp
        rsNon.Fields("Descr1").Value = DbGuide.curSamp
        rsNon.Fields("AnlNo").Value = Me.txtAnlNo.Text
        rsNon.Fields("Descr2").Value = Me.txtDescr2.Text
        rsNon.Fields("InpValue1").Value = Me.txtInput1.Text
        rsNon.Fields("InpValue2").Value = Me.txtInput2.Text
        rsNon.Fields("InpValue3").Value = Me.txtInput3.Text
        rsNon.Fields("InpValue4").Value = Me.txtInput4.Text
        rsNon.Fields("InpValue5").Value = 0.0F
        rsNon.Fields("InpValue6").Value = Me.txtInput5.Text
        rsNon.Fields("InpValue7").Value = Me.txtInput6.Text
        rsNon.Fields("InpValue8").Value = Me.txtInput7.Text
        rsNon.Fields("InpValue9").Value = Me.txtInput8.Text
        rsNon.Fields("InpValue10").Value = Me.txtInput9.Text
        rsNon.Fields("InpValue11").Value = 0.0F
        rsNon.Fields("InpValue12").Value = Me.txtInput10.Text
        rsNon.Fields("InpValue13").Value = Me.txtInput11.Text
        rsNon.Fields("InpValue14").Value = 0.0F
        rsNon.Fields("InpValue15").Value = 0.0F
        rsNon.Fields("InpValue16").Value = 0.0F
        rsNon.Fields("InpValue17").Value = Me.txtInput12.Text
        ' InpValue18 is the slot just past the last copied field, txtInput12 in InpValue17.
        rsNon.Fields("InpValue18").Value = 0.0F
        rsNon.Fields("CValue1").Value = 0.0F
        rsNon.Fields("CValue2").Value = 0.0F
        rsNon.Fields("CValue3").Value = 0.0F
        rsNon.Fields("CValue4").Value = 0.0F
        rsNon.Fields("CValue5").Value = 0.0F
        rsNon.Fields("CValue6").Value = 0.0F
        rsNon.Fields("CValue7").Value = 0.0F
        rsNon.Fields("CValue8").Value = 0.0F
        rsNon.Fields("CValue9").Value = 0.0F
        rsNon.Fields("CValue10").Value = 0.0F
        rsNon.Fields("CValue11").Value = 0.0F
        rsNon.Fields("CValue12").Value = 0.0F
        rsNon.Fields("CValue13").Value = 0.0F
        rsNon.Fields("CValue14").Value = 0.0F
        rsNon.Fields("CValue15").Value = 0.0F
        rsNon.Fields("CValue16").Value = 0.0F
        rsNon.Fields("CValue17").Value = 0.0F
        rsNon.Fields("CValue18").Value = 0.0F
        rsNon.Fields("ModValue1").Value = 0.0F
        rsNon.Fields("ModValue2").Value = 0.0F
        rsNon.Fields("ModValue3").Value = 0.0F
        rsNon.Fields("ModValue4").Value = 0.0F
        rsNon.Fields("Minal1").Value = 0.0F
        rsNon.Fields("Minal2").Value = 0.0F
        rsNon.Update()
        frmMain.tslblInfo.Text = "Анализ переопределен как анализ слюды"
        rsNon.Close()
        Me.Close()
        sqlMic = fltMic
        ShowAs(New frmMic)
    End Sub

    ''' <summary>
    ''' The recalculated row opens in its new type's form, which shows all analyses of that type.
    ''' </summary>
    Private Sub ShowAs(ByVal frm As Form)
        ' Setting MdiParent before Show opens the form as a child window inside frmMain instead of
        ' as a separate top-level window.
        frm.MdiParent = frmMain
        frm.Show()
    End Sub

    ''' <summary>
    ''' Prints straight away, with no preview, to the printer set in the new document's default
    ''' printer settings.
    ''' </summary>
    Public Sub PrintingCard()
        ' Because each call makes a new PrintDocument, the handler below is attached once to a
        ' fresh object, so repeated prints don't stack handlers on one document.
        PrintCard = New PrintDocument
        ' PrintCardPage draws each page. The document keeps raising PrintPage for as long as the
        ' handler sets HasMorePages to True.
        AddHandler PrintCard.PrintPage, AddressOf PrintCardPage
        ' Print runs synchronously, raising BeginPrint, the PrintPage events and EndPrint before
        ' it returns.
        PrintCard.Print()
    End Sub

End Class
