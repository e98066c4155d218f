' Shows the bitmap held in Diagramm.picdiag and, on each paint, draws onto that bitmap either a
' triangular grid (par = 1) or a set of straight lines (par = 2). It also draws a marker image at
' Diagramm.l1, h1 when Diagramm.SetMark is set. The marker image is chosen in cmbMark and stored
' in currentMark by SetMarker. Drawing goes into the shared bitmap itself, so everything drawn
' stays in the image that btnSaveImage writes out.
Imports System.Drawing.Graphics

Public Class frmDiagrm
    ''' <summary>
    ''' Created from Diagramm.picdiag on each paint and disposed at the end of that same paint.
    ''' </summary>
    Dim gr As Drawing.Graphics
    ''' <summary>
    ''' Index into imlMark, used both for the preview in pbMark and for the marker drawn on the
    ''' diagram.
    ''' </summary>
    Dim currentMark As Integer
    Dim bmap As Drawing.Bitmap

    Private Sub frmDiagrm_Load(ByVal sender As System.Object, _
                       ByVal e As System.EventArgs) Handles MyBase.Load
        frmMain.tslblInfo.Text = "Диаграмма загружена"
        SetMarker()
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, _
                           ByVal e As System.EventArgs) Handles btnClose.Click
        frmMain.tslblInfo.Text = "Выход из окна построения диаграммы выполнен"
        Me.Close()
    End Sub

    Private Sub btnSaveImage_Click(ByVal sender As System.Object, _
                           ByVal e As System.EventArgs) Handles btnSaveImage.Click
        SaveFileDlg.Filter = "JPEG-file (*.jpg)|*.jpg"
        ' The name is cleared first, so a cancelled dialog leaves it empty and nothing is saved.
        SaveFileDlg.FileName = ""
        SaveFileDlg.ShowDialog()
        If SaveFileDlg.FileName <> "" Then
            ' The filter only offers the .jpg extension; no image format is passed to Save.
            Me.pictDgrm.Image.Save(SaveFileDlg.FileName)
        End If
    End Sub

    Public Sub pictDgrm_Paint(ByVal sender As Object, _
                           ByVal e As System.Windows.Forms.PaintEventArgs) Handles pictDgrm.Paint
        Dim del As Single
        Dim l1, h1 As Single
        Dim l2, l3 As Single
        Dim h2, h3 As Single
        Try

            Me.lblNdiag.Text = Diagramm.NameDgrm
            Me.lblDgrInfo.Text = Diagramm.DgrInfo
            Me.lblLeft.Text = Diagramm.lLeft
            Me.lblTop.Text = Diagramm.lTop
            Me.lblRight.Text = Diagramm.lRight
            Me.pictDgrm.Image = Diagramm.picdiag
            ' The lines below are drawn into the bitmap itself, not into the paint event's own
            ' graphics.
            gr = Drawing.Graphics.FromImage(Diagramm.picdiag)

            If Diagramm.par = 1 Then
                gr.DrawLine(Pens.Black, 0, 256, 148, 0)
                gr.DrawLine(Pens.Black, 148, 0, 296, 256)
                gr.DrawLine(Pens.Black, 296, 255, 0, 255)


                ' The 296-wide base is split into steps of del; for example cdel = 2.96 gives del
                ' = 29.6, and then i = 1 runs from (29.6, 256) to (14.8, about 230.4).
                del = Diagramm.cdel * 10
                h2 = 256
                ' These lines slope up-left, parallel to the right edge; the next loop draws lines
                ' parallel to the left edge.
                For i As Integer = 1 To 9
                    l2 = i * del
                    l3 = i * (del / 2)
                    h3 = 256 - (i * (del / 2) * Math.Sqrt(3))
                    gr.DrawLine(Pens.Gray, l2, h2, l3, h3)
                Next

                h2 = 256

                For i As Integer = 9 To 1 Step -1
                    l2 = i * del
                    l3 = i * del + (10 - i) * (del / 2)
                    h3 = 256 - ((10 - i) * (del / 2) * Math.Sqrt(3))
                    gr.DrawLine(Pens.Gray, l2, h2, l3, h3)
                Next
                ' Horizontal lines, one at each height reached by the sloped lines above.
                For i As Integer = 1 To 9
                    l2 = (del / 2) * (i)
                    h2 = 256 - (i * (del / 2) * Math.Sqrt(3))
                    l3 = 296 - (del / 2 * i)
                    h3 = h2
                    gr.DrawLine(Pens.Gray, l2, h2, l3, h3)
                Next
            End If

            If Diagramm.par = 2 Then
                gr.DrawLine(Pens.Black, 0, 255, 296, 255)
                gr.DrawLine(Pens.Black, 0, 0, 0, 256)
                gr.DrawLine(Pens.Black, 200, 255, 0, 56)
                gr.DrawLine(Pens.Black, 150, 256, 0, 106)
                gr.DrawLine(Pens.Black, 120, 226, 160, 216)
                gr.DrawLine(Pens.Black, 30, 136, 40, 96)
            End If

            If Diagramm.SetMark = True Then
                l1 = Diagramm.l1
                h1 = Diagramm.h1
                gr.DrawImage(imlMark.Images(currentMark), New System.Drawing.Point(CInt(l1), CInt(h1)))

            End If

            Me.pictDgrm.Invalidate()
            gr.Dispose()
            l1 = 0
            h1 = 0
            ' Cleared after drawing, so the marker is drawn only when something sets SetMark
            ' again.
            Diagramm.SetMark = False

        Catch ex As Exception
            strMsg = "Ошибка построения диаграммы!"
            MessageBox.Show(strMsg, "PetroExplorer", MessageBoxButtons.OK, MessageBoxIcon.Error)
            frmMain.tslblInfo.Text = "Ошибка открытия базы данных"
            Exit Sub
        End Try
    End Sub

    Private Sub SetMarker()
        ' With nothing selected, image 0 is used, so imlMark must hold at least one image.
        If cmbMark.SelectedIndex = -1 Then
            currentMark = 0
        Else
            currentMark = cmbMark.SelectedIndex
        End If
        pbMark.Image = imlMark.Images(currentMark)
    End Sub

    Private Sub cmbMark_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbMark.SelectedIndexChanged
        SetMarker()
    End Sub
End Class
