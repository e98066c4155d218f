Imports System.Drawing
Imports System.Drawing.Imaging

Public Class frmKlassDgrm
    Dim g As Graphics
    Dim currentMark As Integer
  
    Dim sMarg As Integer          'Отступ от границ формы
    Dim xL, yL, xR, yR, xT, yT As Integer  'Координаты, для рисования треугольника
    Dim xUp, yUp As Integer   'Координаты, для рисования диаграммы
    Private LengX As Integer 'Длина графика по OX
    Private LengY As Integer 'Длина графика по OY
    Dim maxX, maxY As Single
    Dim tx, ty, tz As Single 'Доли на диаграмме
    Dim l, h As Single 'Координаты маркера в передаваемом PictureBox
    Dim cdel As Single 'Коэф. деления
    Dim cdelX, cdelY As Single
    Dim markSize As Single 'Размер маркера
    Dim bmap As Bitmap     'Bitmap-изображение
    Dim bmpemty As Bitmap

   
    Private Sub frmKlassDgrm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        frmMain.tslblInfo.Text = "Диаграмма загружена"
        SetMarker()
        ' A blank white canvas, created once, used for the triangle when no background picture is
        ' set.
        bmpemty = New Bitmap(pictDgrm.Width, pictDgrm.Height, pictDgrm.CreateGraphics())
        g = Graphics.FromImage(bmpemty)
        g.FillRectangle(Brushes.White, 0, 0, pictDgrm.Width, pictDgrm.Height)

    End Sub

    Private Sub SetMarker()
        ' With nothing selected, the first marker is used. Combo item order must match the image
        ' list indices 0 to 15.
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

     Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        frmMain.tslblInfo.Text = "Выход из окна построения диаграммы выполнен"
        Me.Close()
    End Sub

    Private Sub btnSaveImage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveImage.Click

        SaveFileDlg.Filter = "JPEG-file (*.jpg)|*.jpg"
        ' The name is cleared so that a cancelled dialog leaves it empty and nothing is saved.
        SaveFileDlg.FileName = ""
        SaveFileDlg.ShowDialog()
        If SaveFileDlg.FileName <> "" Then
            'Сохраняем полученную картинку:
            pictDgrm.Image.Save(SaveFileDlg.FileName, ImageFormat.Jpeg)
        End If


    End Sub

    Private Sub IntDgrm() 'Инициализация диаграммы
        sMarg = 45
        xL = sMarg
        yL = pictDgrm.Height - sMarg ' Область построения графика по оси ОУ установлена в 45 пиксель
        xR = pictDgrm.Width - sMarg
        yR = yL
        xT = pictDgrm.Width / 2
        ' Equilateral triangle apex: the side is Width - 2*sMarg and the height is side*sqrt(3)/2.
        ' With 315 px this is 225 px wide, about 194.9 px high, so yT = 315 - 194.9 - 45, which is
        ' about 75.
        yT = pictDgrm.Height - (pictDgrm.Width - 2 * sMarg) / 2 * Math.Sqrt(3) - sMarg

        xUp = sMarg
        yUp = sMarg

        'Размер маркера:
        markSize = 16.0!
        LengX = pictDgrm.Width - sMarg * 2 'Длина графика по OX
        LengY = pictDgrm.Height - sMarg * 2 'Длина графика по OY
    End Sub

    Private Sub DrawTriangl() 'Рисуем треугольник
        Dim penChert As Pen = New Pen(Color.Black, 2) 'Черное перо толщиной 2
        Dim pendel As Pen = New Pen(Color.Gray, 1) 'Серое перо толщиной 1

        Dim font1 As Font = New Font("Arial", 8, FontStyle.Regular)

        If pictDgrm.Image IsNot bmap Then pictDgrm.Image = bmap
        g = Graphics.FromImage(bmap)

        g.DrawLine(penChert, xL, yL, xT, yT)
        g.DrawLine(penChert, xT, yT, xR, yR)
        g.DrawLine(penChert, xR, yR, xL, yL)
        Dim delta As Single
        Dim i As Integer
        ' Tick spacing is one tenth of a side, 22.5 px, so there are 9 inner lines per direction.
        delta = (pictDgrm.Width - 2 * sMarg) / 10

        'Деления левой стороны
        For i = 1 To 9
            g.DrawLine(pendel, xL + i * delta, yL, xL + i * (delta / 2), CSng(yL - i * (delta / 2) * Math.Sqrt(3)))
        Next
        'Деления правой стороны
        For i = 9 To 1 Step -1
            g.DrawLine(pendel, xL + i * delta, yL, xL + i * delta + (10 - i) * (delta / 2), CSng(yL - (10 - i) * (delta / 2) * Math.Sqrt(3)))
        Next
        'Деления нижних сторон
        For i = 1 To 9
            g.DrawLine(pendel, xL + delta / 2 * i, CSng(yL - i * (delta / 2) * Math.Sqrt(3)), xR - delta / 2 * i, CSng(yL - i * (delta / 2) * Math.Sqrt(3)))
        Next

        Dim strlR, strlL, strlT As String 'Строки для подписей углов треугольника
        strlR = Diagramm.lRight 'Подпись у правого угла
        strlL = Diagramm.lLeft 'Подпись у левого угла
        strlT = Diagramm.lTop 'Подпись у верхнего угла
        lblNdiag.Text = Diagramm.NameDgrm
        lblDgrInfo.Text = Diagramm.DgrInfo

        ' Text is roughly centred by shifting half its length times the font point size.
        g.DrawString(strlR, font1, Brushes.Blue, xR - strlR.Length * font1.SizeInPoints / 2, yR)
        g.DrawString(strlL, font1, Brushes.Blue, xL - strlL.Length * font1.SizeInPoints / 2, yL)
        g.DrawString(strlT, font1, Brushes.Blue, xT - strlT.Length * font1.SizeInPoints / 2, yT - 15)
       

        penChert.Dispose()
        pendel.Dispose()
    End Sub

    Private Sub DrawDig() 'Рисуем диаграмму
        Dim penChert As Pen = New Pen(Color.Black, 2) 'Черное перо толщиной 2
        Dim pendel As Pen = New Pen(Color.Gray, 1) 'Серое перо толщиной 1

        Dim font1 As Font = New Font("Arial", 8, FontStyle.Regular)

        If pictDgrm.Image IsNot bmap Then pictDgrm.Image = bmap
        g = Graphics.FromImage(bmap)
        g.DrawLine(penChert, xL, yL, xUp, yUp)
        g.DrawLine(penChert, xL, yL, xR, yR)

        'Делаем деления по оси OY:
        Dim dY, maxCY As Single 'Значение количество точек
        Dim cY, nY, ny2 As Integer
        Dim LenpY As Integer
        Dim strY As String

       
        maxY = 2.5
        dY = 1
        maxCY = maxY / dY
        cY = Math.Floor(maxCY)
        ' Pixels per axis unit: 225*1/2.5 = 90. Ticks go at 1 and 2 only, since cY = Floor(2.5) =
        ' 2.
        LenpY = LengY * dY / maxY
        cdelY = LenpY / dY

        Dim pointY, pointYT As Point
        pointYT = New Point(sMarg - 5, yL - LenpY) 'Точки для прорисовки нижних делений по оси OY
        pointY = New Point(sMarg, yL - LenpY)

        For ny = 1 To cY
            strY = ny * dY
            ny2 = sMarg - (strY.Length * font1.SizeInPoints) - 5
            g.DrawLine(Pens.Black, pointYT, pointY)
            g.DrawString(strY, font1, Brushes.Black, ny2, pointYT.Y - 6) 'Рисуем деления по оси AX 
            pointYT.Y = pointYT.Y - LenpY
            pointY.Y = pointY.Y - LenpY
            
        Next


        'Делаем деления по оси OX
        Dim dX, maxCX As Single 'Значение количество точек
        Dim cX, nX, nx2 As Integer
        Dim LenpX As Integer
        Dim strX As String

       
        maxX = 2.5
        dX = 1
        maxCX = maxX / dX
        cX = Math.Floor(maxCX)
        LenpX = LengX * dX / maxX
        cdelX = LenpX / dX

        Dim pointYR, pointYR2 As Point
        pointYR2 = New Point(xL + LenpX, pictDgrm.Height - sMarg + 5) 'Точки для прорисовки нижних делений по оси OX
        pointYR = New Point(xL + LenpX, pictDgrm.Height - sMarg)


        For nx = 1 To cX
            strX = nx * dX
            nx2 = pointYR2.X - (strX.Length * font1.SizeInPoints / 2)
            g.DrawLine(Pens.Black, pointYR2, pointYR)
            ' Height - 35 puts the labels 10 px below the X axis.
            g.DrawString(strX, font1, Brushes.Black, nx2, pictDgrm.Height - 35) 'Рисуем деления по оси AX 
            pointYR2.X = pointYR2.X + LenpX
            pointYR.X = pointYR.X + LenpX
            
        Next

        Dim strlR, strlL, strlT As String 'Строки для подписей правого и левого края, и подписи вверху
        strlR = Diagramm.lRight 'Подпись на правом краю оси ОХ
        strlL = "0" 'Подпись на левом краю оси ОУ
        strlT = Diagramm.lTop 'Подпись на верхнем краю оси ОУ
        lblNdiag.Text = Diagramm.NameDgrm
        lblDgrInfo.Text = Diagramm.DgrInfo

        g.DrawString(strlR, font1, Brushes.Blue, xR - strlR.Length * font1.SizeInPoints / 2, yR + 5)
        g.DrawString(strlL, font1, Brushes.Blue, xL - 10, yL)
        g.DrawString(strlT, font1, Brushes.Blue, xUp - (strlT.Length * font1.SizeInPoints / 2), yUp - 20)

        ' Guide lines in axis units, where a point (x, y) maps to (sMarg + x*cdelX, LengY + sMarg
        ' - y*cdelY). These are x+y=2, x+y=1.5, and short rays with slopes 1:4 and 4:1.
        g.DrawLine(pendel, CInt(sMarg + 2 * cdelX), LengY + sMarg, sMarg, CInt(LengY + sMarg - 2 * cdelY))
        g.DrawLine(pendel, CInt(sMarg + 1.5 * cdelX), LengY + sMarg, sMarg, CInt(LengY + sMarg - 1.5 * cdelY))
        g.DrawLine(pendel, CInt(sMarg + 1.2 * cdelX), CInt(LengY + sMarg - 0.3 * cdelY), CInt(sMarg + 1.6 * cdelX), CInt(LengY + sMarg - 0.4 * cdelY))
        g.DrawLine(pendel, CInt(sMarg + 0.3 * cdelX), CInt(LengY + sMarg - 1.2 * cdelY), CInt(sMarg + 0.4 * cdelX), CInt(LengY + sMarg - 1.6 * cdelY))

        penChert.Dispose()
    End Sub

    Private Sub DrawMarkerTrig()

        ' Pixels per percent along a side: 225/100 = 2.25.
        cdel = (pictDgrm.Width - 2 * sMarg) / 100
        Try

            Dim dx, dy, dz, sd, kd, cx, cy, x0, y0, dx2 As Single

            dx = Diagramm.dtx
            dy = Diagramm.dty
            dz = Diagramm.dtz

            ' The three shares are scaled to percent of their sum, so any positive units work. A
            ' zero sum would divide by zero below.
            sd = dx + dy + dz 'Сумма значений
            If sd = 0 Then
                DbGuide.strMsg = "Недостаточно данных для расчета!"
                MessageBox.Show(DbGuide.strMsg, "PetroExplorer", MessageBoxButtons.OK, _
    MessageBoxIcon.Warning)

                Exit Sub
            End If

            ' Example: 2, 3 and 5 give sd=10 and kd=0.1, so dx=20% and dz=50%. dy only enters
            ' through the sum.
            kd = sd / 100 'Коэф. %

            dz = dz / kd 'Полный процент серого
            dx = dx / kd

            ' dz sets the height above the base (dz*cdel*sqrt(3)/2). cy is the matching leftward
            ' shift along the slanted side (dz*cdel/2).
            cx = dz * cdel / 2 * Math.Sqrt(3) 'Полный процент по оси ОУ
            cy = cx / Math.Sqrt(3) 'Полный процент по оси ОХ

            ' LengX + sMarg is xR, so dx is measured leftward from the right corner. For dz=50 and
            ' dx=20: cx≈97.4, cy=56.25, x0≈168.8, y0≈172.6.
            x0 = LengX + sMarg - dx * cdel - cy
            y0 = LengY + sMarg - cx

            ' l and h are the top-left corner of the marker image. Subtracting half of markSize
            ' centres a 16 px marker on the point.
            dx2 = (markSize / 2) ' Смещение на половину размера маркера
            l = x0 - dx2
            h = y0 - dx2
        Catch ex As Exception
            MsgBox("Ошибка #" & Err.Number & vbCrLf & Err.Description, vbCritical, "PetroExplorer")
            ' The shared Graphics is released here because the paint handler will not reach its
            ' own Dispose.
            g.Dispose()
           
            Exit Sub

        End Try

    End Sub

    Private Sub DrawMarkerDig()

        Try

            Dim x0, y0, dx2 As Single

            Dim CSideX As Single = Diagramm.dpx
            Dim CSideY As Single = Diagramm.dpy
            ' cdelX and cdelY are set in DrawDig, so this must run after it. For example, dpx=1
            ' gives x0 = 45 + 90 = 135.
            x0 = xL + CSideX * cdelX
            y0 = yL - CSideY * cdelY

            dx2 = (markSize / 2) ' Смещение на половину размера маркера
            l = x0 - dx2
            h = y0 - dx2

        Catch ex As Exception
            MsgBox("Ошибка #" & Err.Number & vbCrLf & Err.Description, vbCritical, "PetroExplorer")
            Exit Sub
        End Try

    End Sub

    Public Sub pictDgrm_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles pictDgrm.Paint
        Dim penChert As Pen = New Pen(Color.Black, 2) 'Черное перо толщиной 2
        Dim pendel As Pen = New Pen(Color.Gray, 1) 'Серое перо толщиной 1

        Try
            ' Geometry is recomputed on every paint, so it follows the current picture box size.
            IntDgrm() 'Проводим инициализацию диаграммы

            'Рисуем треугольную диаграмму:
            If Diagramm.par = 1 Then
                If Diagramm.SetBgIm = True Then
                    bmap = Diagramm.picdiag
                Else
                    bmap = bmpemty
                End If
                DrawTriangl()
            End If

            'Рисуем диаграмму по двум классам:
            If Diagramm.par = 2 Then
                bmap = Diagramm.picdiag
                DrawDig()
            End If
            'Рисуем маркеры на диаграмме:

            If Diagramm.SetMark = True Then
                If Diagramm.par = 1 Then DrawMarkerTrig()
                If Diagramm.par = 2 Then DrawMarkerDig()

                Dim newXb As Single = l
                Dim newYb As Single = h
                ' Single coordinates are rounded to Integer by the Point conversion.
                g.DrawImage(imlMark.Images(currentMark), New Point(newXb, newYb))
                ' The picture box shows the bitmap before this handler draws on it: paint once more.
                pictDgrm.Invalidate()

            End If

            g.Dispose()
            ' Clearing the flag stops later repaints from drawing the marker again onto the same
            ' bitmap.
            Diagramm.SetMark = False

        Catch ex As Exception
            DbGuide.strMsg = "Ошибка построения диаграммы!"
            MessageBox.Show(DbGuide.strMsg, "PetroExplorer", MessageBoxButtons.OK, _
MessageBoxIcon.Error)
            frmMain.tslblInfo.Text = "Ошибка открытия базы данных"
            Exit Sub
        End Try
    End Sub


End Class
