#Region "    frmDiagGrt"
'-------------------------------------------------------------------------------
Imports System.Data.OleDb
Imports ADODB


''' <summary>
''' Form for building custom diagrams: the user composes X, Y and Z formulas from a list of
''' parameters that depends on DgrmEdit.TypeDgrm. Draw evaluates each formula for every row of the
''' Composition table of that sample type and plots the points on either a ternary triangle or a
''' two-axis chart.
''' </summary>
Public Class frmDgrmEdit

#Region "        Объявление переменных, структуры и констатны"
    '---------------------------------------------------------------------------
    Structure GrafData
        ''' <summary>
        ''' Label drawn next to the marker; GetData fills it from the row's AnlNo field.
        ''' </summary>
        Dim Sname As String
        Dim Xpoz As Single
        Dim Ypoz As Single
        Dim Zpoz As Single

        ''' <summary>
        ''' Cоздаем составной тип данных
        ''' </summary>
        ''' <param name="Sname">Пременная NameSamp</param>
        ''' <param name="Xpoz">Позиция по оси X на графике</param>
        ''' <param name="Ypoz">Позиция по оси Y на графике</param>
        ''' <param name="Zpoz">Позиция по оси Z на графике</param>
        ''' <remarks></remarks>
        Sub New(ByVal Sname As String, ByVal Xpoz As Single, ByVal Ypoz As Single, ByVal Zpoz As Single)
            Me.Sname = Sname
            Me.Xpoz = Xpoz
            Me.Ypoz = Ypoz
            Me.Zpoz = Zpoz
        End Sub
    End Structure
    ''' <summary>
    ''' Query prefix; GetData appends the numeric sample type and the optional selection filter.
    ''' </summary>
    Const InitRs As String = "select * " & "FROM Composition WHERE SampType="
    Dim nameForm As String         ' Имя текущей формы
    Dim sqlData As String         ' Строка SQL-запроса
    Dim strMsg As String         ' Строка сообщения
    ''' <summary>
    ''' Either " AND Slct=True" or an empty string, depending on cbxSelect at the moment GetData
    ''' runs.
    ''' </summary>
    Dim keySlct As String        ' Условие выборки на Slct

    Dim axeX As String           ' Наименование оси Х
    Dim axeY As String           ' Наименование оси Y
    Dim axeZ As String           ' Наименование оси Z
    ''' <summary>
    ''' Axis formula text built up by the axis buttons. It is copied into txtX/txtY/txtZ after every
    ''' click, so the next button click replaces anything typed directly into the box with this
    ''' stored text plus the new piece.
    ''' </summary>
    Dim nameX As String
    Dim nameY As String
    Dim nameZ As String


    Dim sn As String              ' Номер анализа
    Dim sInpX As String           ' Строка ввода по оси Х
    Dim sInpY As String           ' Строка вводат по оси Y
    Dim sInpZ As String           ' Строка вводат по оси Z

    Dim sOutX As String           ' Строка расчитанная по оси X
    Dim sOutY As String           ' Строка расчитанная по оси Y
    Dim sOutZ As String           ' Строка расчитанная по оси Z

    ''' <summary>
    ''' Parameter name most recently appended to the matching axis formula.
    ''' </summary>
    Dim minX As String
    Dim minY As String
    Dim minZ As String

    ''' <summary>
    ''' Margin in pixels between the PictureBox edge and the plot area; InitDgrm derives the corner
    ''' points below from it.
    ''' </summary>
    Dim sMarg As Integer         ' Поля к границе диаграммы
    ''' <summary>
    ''' L is the bottom-left corner (triangle X corner and chart origin), R the bottom-right corner,
    ''' T the triangle apex, and Up the top end of the chart's Y axis.
    ''' </summary>
    Dim xL As Integer            ' к. координата точки 1
    Dim yL As Integer            ' о. координата точки 1
    Dim xR As Integer            ' к. координата точки 2
    Dim yR As Integer            ' о. координата точки 2
    Dim xT As Integer            ' к. координата точки 3
    Dim yT As Integer            ' о. координата точки 3
    Dim xUp As Integer            ' к. координата точки 4
    Dim yUp As Integer            ' о. координата точки 4
    ''' <summary>
    ''' Plot area size in pixels, i.e. the PictureBox size minus both margins.
    ''' </summary>
    Dim LengX As Integer         ' Ширина графика
    Dim LengY As Integer         ' Высота графика

    ''' <summary>
    ''' Largest data value on each axis, later padded by 10%; only DrawDig sets and reads these.
    ''' </summary>
    Dim maxX As Single           ' Максимальное значение по оси X
    Dim maxY As Single            ' Максимальное значение по оси Y
    Dim tx As Single              ' Переменная расчета координаты Х
    Dim ty As Single             ' Переменная расчета координаты Y
    Dim tz As Single             ' Переменная расчета координаты Z
    ''' <summary>
    ''' Top-left pixel of the marker image currently being drawn, shared by both marker routines.
    ''' </summary>
    Dim l As Single
    Dim h As Single
    ''' <summary>
    ''' Pixels per percent in DrawMarkerTrig; DrawTriangl and DrawDig declare their own local cdel
    ''' instead.
    ''' </summary>
    Dim cdel As Single            ' Цена деления
    ''' <summary>
    ''' Pixels per data unit, set by DrawDig and used by DrawMarkerDig to place points, so markers
    ''' always use the scale of the last full draw.
    ''' </summary>
    Dim cdelX As Single           ' Цена деления по оси X
    Dim cdelY As Single           ' Цена деления по оси Y
    Dim markSize As Single       ' Размер маркера

    ''' <summary>
    ''' Drawing surface over bmap; each drawing routine creates a new one and disposes it when done.
    ''' </summary>
    Dim g As System.Drawing.Graphics
    ''' <summary>
    ''' Index into imlMark of the image used for every marker.
    ''' </summary>
    Dim currentMark As Integer      ' Текущий маркер
    ''' <summary>
    ''' Picture shown in pbDgrm. The frame routines create it and the marker routines draw onto the
    ''' same bitmap, so markers always land on the last frame drawn.
    ''' </summary>
    Dim bmap As Bitmap              ' Графический файл
    ''' <summary>
    ''' Holds GrafData items, one per row read by GetData; both marker routines plot every item.
    ''' </summary>
    Dim Coord As New ArrayList
    '---------------------------------------------------------------------------
#End Region     ' Объявление глобальных переменных

#Region "        Загрузка и выгрузка формы"
    '------------------------------------------------------------------------------
    ' Загрузка формы
    '------------------------------------------------------------------------------
    Private Sub frmDgrmEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles MyBase.Load
        ' TypeDgrm selects the parameter list and caption, and GetData also uses it as the
        ' SampType value. Any value other than 1 to 6 leaves lstMin empty and nameForm unset.
        If DgrmEdit.TypeDgrm = 1 Then SetParamGrt()
        If DgrmEdit.TypeDgrm = 2 Then SetParamAmf()
        If DgrmEdit.TypeDgrm = 3 Then SetParamPxn()
        If DgrmEdit.TypeDgrm = 4 Then SetParamFs()
        If DgrmEdit.TypeDgrm = 5 Then SetParamMic()
        If DgrmEdit.TypeDgrm = 6 Then SetParamRock()

        Me.Text = nameForm  ' Изменяем текст строки формы
        ' No marker is selected yet at load, so SetMarker shows image 0.
        SetMarker()
        ' Redraw needs the bitmap and the scale that only a full Draw produces, so it stays
        ' disabled until btnDraw_Click enables it.
        btnReDraw.Enabled = False
    End Sub
    '------------------------------------------------------------------------------
#End Region     ' Загрузка и выгрузка формы

#Region "        Формирование списка параметров"
    '------------------------------------------------------------------------------
    ' Доступные параметры для гранатов
    '------------------------------------------------------------------------------
    Private Sub SetParamGrt()
        ' The names fill lstMin, and the axis buttons append the selected name to a formula as
        ' plain text. What each name stands for is resolved when DgrmEdit.ConvertString processes
        ' that formula.
        Dim paramGrat() As String = New String() {"SiO2", "TiO2", "Al2O3", "Cr2O3", _
                                                  "FeO", "MnO", "MgO", "CaO", _
                                                  "Na2O", "K2O", _
                                                  "Si", "Ti", "Al", "Cr", "Fe3", "Fe", _
                                                  "Mn", "Mg", "Ca", "Na", "K", "Pyr", _
                                                  "Alm", "Spess", "Andr", "Gross", "Uvar", _
                                                  "XFe", "XMn", "XMg", "XCa", "ModMg"}
        lstMin.Items.AddRange(paramGrat)
        nameForm = "Произвольные диаграммы для гранатов"
    End Sub
    '------------------------------------------------------------------------------
    Private Sub SetParamAmf()        ' Амфиболы
        ' "F" and "Cl" appear twice in this list, so lstMin shows both twice; either copy appends
        ' the same text.
        Dim paramAmf() As String = New String() {"SiO2", "TiO2", "Al2O3", "Cr2O3", _
                                                "V2O3", "Fe2O3", "FeO", "MnO", "MgO", _
                                                "CaO", "BaO", "Na2O", "K2O", "F", "Cl", _
                                                "H2Oplus", "H2O", "Si", "Ti", "Al", "Cr", _
                                                "V", "Fe3", "Fe", "Mn", "Mg", "Ca", "Ba", _
                                                "Na", "K", "F", "Cl", "OH", "AlIV", "AlVI", _
                                                "FeC", "FeB", "MnC", "MnB", "MgC", "MgB", _
                                                "NaB", "NaA", "XFe", "XMn", "XMg", "XCa", "ModMg"}
        lstMin.Items.AddRange(paramAmf)
        nameForm = "Произвольные диаграммы для амфиболов"
    End Sub
    '------------------------------------------------------------------------------
    Private Sub SetParamPxn()        ' Пироксены
        ' Same pattern as the other lists; only the set of names differs for this sample type.
        Dim paramPxn() As String = New String() {"SiO2", "TiO2", "Al2O3", "Cr2O3", _
                                                 "Fe2O3", "FeO", "MnO", "MgO", _
                                                 "CaO", "Na2O", "K2O", _
                                                 "Si", "Ti", "Al", "Cr", "Fe3", "Fe", "Mn", "Mg", _
                                                 "Ca", "Na", "K", "AlIV", "AlVI", "Fe3T", "Fe3M1", _
                                                 "Enst", "Fslt", "Woll", "Jad", "Aeg", "Cmf", "J", _
                                                 "Q", "XFe", "XMn", "XMg", "XCa"}
        lstMin.Items.AddRange(paramPxn)
        nameForm = "Произвольные диаграммы для пироксенов"
    End Sub
    '------------------------------------------------------------------------------
    Private Sub SetParamFs()        ' Полевые шпаты
        ' Same pattern as the other lists; only the set of names differs for this sample type.
        Dim paramFs() As String = New String() {"SiO2", "TiO2", "Al2O3", "Fe2O3", _
                                                "FeO", "MnO", "MgO", "CaO", "BaO", _
                                                "SrO", "Na2O", "K2O", _
                                                "Si", "Ti", "Al", "Cr", "Fe3", "Fe", _
                                                "Mn", "Mg", "Ca", "Ba", "Sr", "Na", _
                                                "K", "Alb", "Anort", "Kfs", "XCa", _
                                                "XNa", "XK"}
        lstMin.Items.AddRange(paramFs)
        nameForm = "Произвольные диаграммы для полевых шпатов"
    End Sub
    '------------------------------------------------------------------------------
    Private Sub SetParamMic()        ' Слюды
        ' As in the amphibole list, "F" and "Cl" appear twice.
        Dim paramMic() As String = New String() {"SiO2", "TiO2", "Al2O3", "Cr2O3", _
                                                 "V2O3", "Fe2O3", "FeO", "MnO", "MgO", _
                                                 "CaO", "BaO", "Na2O", "K2O", "F", "Cl", _
                                                 "H2Oplus", "H2O", "Si", "Ti", "Al", "Cr", _
                                                 "V", "Fe3", "Fe", "Mn", "Mg", "Ca", "Ba", _
                                                 "Na", "K", "F", "Cl", "OH", "AlIV", "AlVI", _
                                                 "Flogopyte", "Annyte", "XFe", "XMn", "XMg", _
                                                 "XCa"}
        lstMin.Items.AddRange(paramMic)
        nameForm = "Произвольные диаграммы для слюд"
    End Sub
    '------------------------------------------------------------------------------
    Private Sub SetParamRock()        ' Породы
        ' Some names here are in Cyrillic; they are appended to formulas exactly as listed.
        Dim paramRck() As String = New String() {"SiO2", "TiO2", "Al2O3", "Fe2O3", _
                                                 "FeO", "MnO", "MgO", "CaO", "Na2O", _
                                                 "K2O", "P2O5", "H2Oplus", "H2O", "CO2", _
                                                 "SO3", "S", "F", "Cl", "Sr", "Ba", "Ni", _
                                                 "Cr", "Zr", "ГМ", "ТМ", "ЖМ", "ФМ", _
                                                 "НКМ", "АМ", "ЩМ", "ЗМ", "SumNaK", _
                                                 "XFe", "XMg1", "XMg2", "XCa"}
        lstMin.Items.AddRange(paramRck)
        nameForm = "Произвольные диаграммы для пород"
    End Sub
#End Region     ' Формирование списка параметров

#Region "        Инициализация диаграмм"
    '------------------------------------------------------------------------------
    ' Ининциализация диаграммы
    '------------------------------------------------------------------------------
    Private Sub InitDgrm()
        ' Every corner point and the plot size below derive from this margin and the current
        ' PictureBox size, so InitDgrm must run again after a resize and before a frame is drawn.
        sMarg = 45
        xL = sMarg
        yL = pbDgrm.Height - sMarg

        xR = pbDgrm.Width - sMarg
        yR = yL

        ' Assigning to Integer rounds the division result; with a width of 500 the apex sits at x
        ' = 250.
        xT = pbDgrm.Width / 2
        ' Places the apex one equilateral-triangle height, side·√3/2, above the base. For a
        ' 500×500 box the side is 410, the height is 355.07, and yT = 500 − 400.07, which rounds
        ' to 100.
        yT = (pbDgrm.Height) - ((pbDgrm.Width - 2 * sMarg) / 2 * Math.Sqrt(3) + sMarg)

        xUp = sMarg
        yUp = sMarg

        ' Half of this is subtracted from each point so that a 16-pixel marker image is centred on
        ' its position.
        markSize = 16

        ' For a 500×500 box both lengths are 410, the same as the triangle side.
        LengX = pbDgrm.Width - (sMarg * 2)
        LengY = pbDgrm.Height - (sMarg * 2)
    End Sub
#End Region     ' Ининциализация диаграммы

#Region "        Получение данных"
    '------------------------------------------------------------------------------
    ' Формируем массив точек из таблицы Compostion
    '
    ' Аргументы передаются с помощью собраного массива:
    '
    '             0 - "X"
    '             1 - "Y"
    '             2 - "Z"
    '
    '------------------------------------------------------------------------------
    Private Sub GetData()

        Try
            ' Строка SQL-запроса
            If cbxSelect.Checked = True Then keySlct = " AND Slct=True" Else keySlct = ""
            ' For example, type 2 with cbxSelect checked gives "select * FROM Composition WHERE
            ' SampType=2 AND Slct=True".
            sqlData = InitRs & DgrmEdit.TypeDgrm.ToString & keySlct
            ' Формируем листинг "Композиций" данного типа образца
            DgrmEdit.rsGrafData = New Recordset
            ' Value 3 is adOpenStatic for the cursor and adLockOptimistic for the lock. A static
            ' cursor reports a real RecordCount, which the check below relies on.
            DgrmEdit.rsGrafData.CursorType = 3
            DgrmEdit.rsGrafData.LockType = 3
            ' The recordset lives in DgrmEdit rather than in this form, so DgrmEdit code can see
            ' the row currently being processed.
            DgrmEdit.rsGrafData.Open(sqlData, DbGuide.strConnect)
            ' Проверяем наличие данных
            If DgrmEdit.rsGrafData.RecordCount > 0 Then
                ' Идем на перво запись в листинге
                DgrmEdit.rsGrafData.MoveFirst()

                ' Coord is cleared only here, after rows are known to exist.
                Coord.Clear()

                Dim sX As String = ""
                Dim sY As String = ""
                Dim sZ As String = ""

                Do While Not DgrmEdit.rsGrafData.EOF
                    ' Производим преобразования строки для оси Х
                    sInpX = txtX.Text
                    ' ConvertString is given the formula text, and its output is then read from
                    ' DgrmEdit.arInp2 and joined with no separator before Interpritate evaluates
                    ' it. The same steps repeat for each axis on every row.
                    DgrmEdit.ConvertString(sInpX)
                    ' Производим расчет по оси Х
                    sOutX = String.Join("", DgrmEdit.arInp2)
                    ' Вычисляем точки по оси  Х
                    tx = DgrmEdit.Interpritate(sOutX)
                    sX = sX & "*" & tx.ToString
                    ' Производим преобразования строки для оси Y
                    sInpY = txtY.Text
                    DgrmEdit.ConvertString(sInpY)
                    ' Производим расчет по оси Y
                    sOutY = String.Join("", DgrmEdit.arInp2)
                    ' Вычисляем точки по оси  Y
                    ty = DgrmEdit.Interpritate(sOutY)
                    sY = sY & "*" & ty.ToString
                    ' Производим преобразования строки для оси Z
                    sInpZ = txtZ.Text
                    DgrmEdit.ConvertString(sInpZ)
                    ' Производим расчет по оси Z
                    sOutZ = String.Join("", DgrmEdit.arInp2)
                    ' Вычисляем точки по оси  Z
                    tz = DgrmEdit.Interpritate(sOutZ)
                    sZ = sZ & "*" & tz.ToString
                    ' CStr throws on a database null, and that exception is handled by the Catch
                    ' below like any other failure.
                    sn = CStr(DgrmEdit.rsGrafData.Fields("AnlNo").Value)
                    Coord.Add(New GrafData(sn, tx, ty, tz))
                    ' Переходим на следующую запись
                    DgrmEdit.rsGrafData.MoveNext()
                Loop

            Else    ' Данных нет
                strMsg = "Недостаточно данных для расчета!"
                ' Выводим сообщение
                MessageBox.Show(strMsg, "PetroExplorer", MessageBoxButtons.OK, _
                                MessageBoxIcon.Warning)
            End If

            ' Reached only when nothing threw; the Catch closes the recordset on the error path.
            DgrmEdit.rsGrafData.Close()

        Catch ex As Exception
            ' Any failure, including one while evaluating a formula, shows the same message as an
            ' empty result. Points added before the failure stay in Coord. A failed Open leaves the
            ' recordset closed.
            strMsg = "Недостаточно данных для расчета!"
            ' Выводим сообщение
            MessageBox.Show(strMsg, "PetroExplorer", MessageBoxButtons.OK, _
                            MessageBoxIcon.Warning)
            If DgrmEdit.rsGrafData.State <> ObjectStateEnum.adStateClosed Then DgrmEdit.rsGrafData.Close()
        End Try
    End Sub
    '------------------------------------------------------------------------------
#End Region     ' Получение данных

#Region "        Рисование диаграмм"
    '----------------------------------------------------------------------------------------
    ' рисование треугольной диаграммы
    '----------------------------------------------------------------------------------------
    Private Sub DrawTriangl()
        ' Local step of one tenth of the side, which gives nine grid lines per family; it hides
        ' the form-level cdel.
        Dim cdel As Single
        Dim penBlack As New System.Drawing.Pen(System.Drawing.Color.Black, 2)
        Dim penGray As New System.Drawing.Pen(System.Drawing.Color.Gray, 1)
        Dim i As Integer
        Dim fo As New System.Drawing.Font("Arial", 8, System.Drawing.FontStyle.Regular)
        Dim nt As String
        Dim nr As String
        Dim nl As String

        '-------- Рисуем контур, деления и подпись точек осей ---------------------
        '------------------------------------------------------------------------------
        ' Создаем битовую матрицу 
        bmap = New Bitmap(pbDgrm.Width, pbDgrm.Height, pbDgrm.CreateGraphics)
        ' Выводим битовую матрицу на PictureBox
        pbDgrm.Image = bmap
        '------------------------------------------------------------------------------
        ' Создаем объект рисунка 
        g = Graphics.FromImage(bmap)
        ' Устанавливаем фон 
        g.FillRectangle(Brushes.White, 0, 0, pbDgrm.Width, pbDgrm.Height)
        ' The three edges run from the X corner (bottom-left) to the Z apex, then to the Y corner
        ' (bottom-right), then back along the base.
        g.DrawLine(penBlack, xL, yL, xT, yT)
        g.DrawLine(penBlack, xT, yT, xR, yR)
        g.DrawLine(penBlack, xR, yR, xL, yL)

        ' For a side of 410 pixels the step is 41.
        cdel = (pbDgrm.Width - 2 * sMarg) / 10
        ' Each line joins the base point i steps from L to the left-edge point i steps up, so this
        ' family runs parallel to the right edge. For i = 1: (86, 455) to (65.5, 419.5).
        For i = 1 To 9
            Dim l As Single = xL + i * cdel
            Dim h As Single = yL
            Dim lmk As Single = xL + i * (cdel / 2)
            Dim hmk As Single = yL - i * (cdel / 2) * Math.Sqrt(3)
            g.DrawLine(penGray, l, h, lmk, hmk)
        Next i

        ' h here is the form-level field; this loop uses it as the base height for every line.
        h = yL
        ' Each line joins base point i to the right-edge point 10 − i steps up from R, so this
        ' family runs parallel to the left edge.
        For i = 9 To 1 Step -1
            Dim l As Single = xL + i * cdel
            Dim lmk As Single = xL + i * cdel + (10 - i) * (cdel / 2)
            Dim hmk As Single = yL - (10 - i) * (cdel / 2) * Math.Sqrt(3)
            g.DrawLine(penGray, l, h, lmk, hmk)
        Next i

        ' Horizontal lines at heights i·step·√3/2, running from the left edge across to the right
        ' edge.
        For i = 1 To 9
            Dim lmk As Single = xL + (cdel / 2) * i
            Dim hmk As Single = yL - i * (cdel / 2) * Math.Sqrt(3)
            Dim hl As Single = xR - (cdel / 2) * i
            Dim hr As Single = hmk
            ' The far end of each horizontal line is the right-side point xR - i*cdel/2.
            g.DrawLine(penGray, lmk, hmk, hl, hr)
        Next i

        ' Each corner is labelled with the formula whose 100% value puts a point at that corner,
        ' matching the placement in DrawMarkerTrig.
        nr = txtY.Text
        nl = txtX.Text
        nt = txtZ.Text
        ' Text width is estimated as characters times font size divided by two, and the label is
        ' shifted left by half that amount to roughly centre it on the corner.
        g.DrawString(nr, fo, Brushes.Blue, CSng(xR) - (Len(nr) * (fo.SizeInPoints) / 2), CSng(yR))
        g.DrawString(nl, fo, Brushes.Blue, CSng(xL) - (Len(nl) * (fo.SizeInPoints) / 2), CSng(yL))
        g.DrawString(nt, fo, Brushes.Blue, CSng(xT) - (Len(nt) * (fo.SizeInPoints) / 2), CSng(yT - 15))

        ' Only the drawing surface and pens are released. bmap stays in pbDgrm.Image so
        ' DrawMarkerTrig can draw onto it.
        g.Dispose()
        penBlack.Dispose()
        penGray.Dispose()
    End Sub
    '----------------------------------------------------------------------------------------
    ' рисование двухосевой диаграммы
    '----------------------------------------------------------------------------------------
    Private Sub DrawDig()
        Dim cdel As Single
        Dim i As Integer
        Dim penBlack As New System.Drawing.Pen(System.Drawing.Color.Black, 2)
        Dim penGray As New System.Drawing.Pen(System.Drawing.Color.Gray, 1)
        Dim Pg As Point
        Dim Pb As Point
        Dim PT As Point
        Dim PL As Point
        Dim k As Single
        Dim cntDel As Integer       ' Количество делений
        Dim LenY As Integer
        Dim LenX As Integer
        Dim ks As String
        Dim ls As String
        Dim fo As New System.Drawing.Font("Arial", 8, System.Drawing.FontStyle.Regular)
        Dim xa As Integer
        Dim ya As Integer

        '-------- Рисуем контур, деления и подпись точек осей ---------------------
        '------------------------------------------------------------------------------
        ' Создаем битовую матрицу 
        bmap = New Bitmap(pbDgrm.Width, pbDgrm.Height, pbDgrm.CreateGraphics)
        ' Выводим битовую матрицу на PictureBox
        pbDgrm.Image = bmap
        '------------------------------------------------------------------------------
        ' Создаем объект рисунка 
        g = Graphics.FromImage(bmap)
        ' Устанавливаем фон 
        g.FillRectangle(Brushes.White, 0, 0, pbDgrm.Width, pbDgrm.Height)
        ' The vertical axis runs from the origin up to (sMarg, sMarg) and the horizontal axis from
        ' the origin to the right margin.
        g.DrawLine(penBlack, xL, yL, xUp, yUp)
        g.DrawLine(penBlack, xL, yL, xR, yR)

        '------------- Расчет координат по оси У -------------------------------------
        Dim z As Integer = 0
        Dim sCordY() As Single
        ' An upper bound of −1 makes an empty array, so ReDim Preserve can grow it by one per
        ' point.
        ReDim sCordY(-1)
        ' With no points, or all of them at 0, the axis runs to 1, so the frame still draws with
        ' one tick.
        If Coord.Count = 0 Then
            maxY = 1
        Else
            ' The Y values are copied and sorted ascending, and the last element is taken as the
            ' maximum.
            For Each grt As GrafData In Coord
                ReDim Preserve sCordY(z)
                sCordY(z) = grt.Ypoz
                z += 1
            Next
            Array.Sort(sCordY)
            z = UBound(sCordY)
            maxY = sCordY(z)
            If maxY = 0 Then maxY = 1
        End If

        ' The tick step is picked by decade of the maximum. For example, a maximum of 4.2 gives
        ' step 1, and 0.42 gives step 0.1.
        If maxY < 0.1 Then
            cdel = 0.01
        ElseIf maxY < 1 Then
            cdel = 0.1
        ElseIf maxY < 10 Then
            cdel = 1
        ElseIf maxY < 100 Then
            cdel = 10
        Else
            ' At 100 or more the warning is shown and a step of 1 is used, which gives one tick
            ' per unit.
            strMsg = "Превышение масштаба по оси Y"
            MessageBox.Show(strMsg, "PetroExplorer", MessageBoxButtons.OK, _
                            MessageBoxIcon.Warning)
            cdel = 1
        End If

        ' The maximum is padded by 10% so the largest point sits inside the frame. If the maximum
        ' is negative, k and cntDel also become negative and the tick loop draws nothing.
        maxY = maxY + (maxY / 10)
        k = maxY / cdel
        cntDel = Math.Floor(k)
        ' Tick spacing in pixels, rounded to Integer. With a maximum of 4.2 and LengY = 410: maxY
        ' = 4.62, cntDel = 4, LenY = 410·1/4.62 = 88.7 → 89, cdelY = 89 pixels per unit. With 0.42
        ' the step is 0.1, LenY is again 89 and cdelY = 890.
        LenY = LengY * cdel / maxY
        cdelY = LenY / cdel
        ' ----- Рисование и деления координат по оси Y-----------------------------
        PL = New Point(sMarg - 5, yL - LenY)
        ' The first tick is one spacing above the origin, as a 5-pixel stub left of the axis.
        PT = New Point(sMarg, yL - LenY)
        '
        For i = 1 To cntDel
            ks = CStr(i * cdel)
            ' Labels are right-aligned against the tick using the same character-count width
            ' estimate as the triangle labels.
            xa = sMarg - (Len(ks) * (fo.SizeInPoints)) - 5
            g.DrawLine(Pens.Black, PL, PT)
            g.DrawString(ks, fo, Brushes.Black, xa, PL.Y - 6)
            ' Moving up one spacing keeps tick i at i·LenY pixels, matching the marker position
            ' value·cdelY.
            PL.Y = PL.Y - LenY
            PT.Y = PT.Y - LenY
        Next i

        '------------ Расчет координат по оси X -------------------------------------
        z = 0
        Dim sCordX() As Single
        ReDim sCordX(-1)
        If Coord.Count = 0 Then
            maxX = 1
        Else
            For Each grt As GrafData In Coord
                ReDim Preserve sCordX(z)
                sCordX(z) = grt.Xpoz
                z += 1
            Next
            Array.Sort(sCordX)
            z = UBound(sCordX)
            maxX = sCordX(z)
            If maxX = 0 Then maxX = 1
        End If

        If maxX < 0.1 Then
            cdel = 0.01
        ElseIf maxX < 1 Then
            cdel = 0.1
        ElseIf maxX < 10 Then
            cdel = 1
        ElseIf maxX < 100 Then
            cdel = 10
        Else
            strMsg = "Превышение масштаба по оси X"
            MessageBox.Show(strMsg, "PetroExplorer", MessageBoxButtons.OK, _
                            MessageBoxIcon.Warning)
            cdel = 1
        End If
        ' Расчет координат цены деления 
        maxX = maxX + (maxX / 10)
        k = maxX / cdel
        cntDel = Math.Floor(k)
        LenX = LengX * cdel / maxX
        cdelX = LenX / cdel
        ' ----- Рисование и деления координат по оси X -----------------------------
        PL = New Point(xL + LenX, pbDgrm.Height - sMarg + 5)
        Pb = New Point(xL + LenX, pbDgrm.Height - sMarg)
        '
        For i = 1 To cntDel
            ls = CStr(i * cdel)
            xa = PL.X - (Len(ls) * (fo.SizeInPoints) / 2)
            g.DrawLine(Pens.Black, PL, Pb)
            ' Labels sit 35 pixels above the bottom edge, just under the tick stubs.
            g.DrawString(ls, fo, Brushes.Black, xa, (pbDgrm.Height) - 35)
            PL.X = PL.X + LenX
            Pb.X = Pb.X + LenX
        Next i
        '
        Dim sx As String = txtX.Text
        ' The origin gets "0", the X formula is centred under the chart, and the Y formula goes
        ' above the top of the Y axis; the Z formula is not used on this chart.
        Dim sy As String = "0"
        Dim sz As String = txtY.Text

        g.DrawString(sx, fo, Brushes.Blue, pbDgrm.Width / 2, pbDgrm.Height - 20)
        g.DrawString(sy, fo, Brushes.Blue, xL - 10, yL)
        g.DrawString(sz, fo, Brushes.Blue, xUp - (Len(sz) * (fo.SizeInPoints) / 2), yUp - 20)
        '
        g.Dispose()
        penBlack.Dispose()
    End Sub
#End Region     ' Рисование диаграмм

#Region "        Рисование маркеров"
    '------------------------------------------------------------------------------
    ' Расчет и рисование маркера треугольной диаграмм на PictureBox
    '------------------------------------------------------------------------------
    Private Sub DrawMarkerTrig()
        Dim sa As String
        '
        Dim fnt As New System.Drawing.Font("Arial", 6, System.Drawing.FontStyle.Regular)
        Dim L1, L2, L3 As Single
        Dim lmk, hmk As Single
        Dim ltx, htx As Single


        ' Рисуем маркер
        cdel = (pbDgrm.Width - 2 * sMarg) / 100

        ' The bitmap from DrawTriangl is reused, so the frame must be drawn first or bmap must
        ' hold an earlier picture.
        pbDgrm.Image = bmap
        g = Graphics.FromImage(bmap)

        Try
            ' Each point is converted from three values to a position inside the triangle using
            ' shares of their sum.
            For Each grt As GrafData In Coord
                sa = grt.Sname
                l1 = grt.Xpoz
                l2 = grt.Ypoz
                l3 = grt.Zpoz

                ' Выводим точки на поле диаграммы
                Dim sm0 As Single = l1 + l2 + l3
                ' A zero sum cannot be scaled, so the routine stops at the first such point;
                ' points drawn before it stay on the picture.
                If sm0 = 0 Then
                    strMsg = "Недостаточно данных для расчета!"
                    ' Выводим сообщение
                    MessageBox.Show(strMsg, "PetroExplorer", MessageBoxButtons.OK, _
                                    MessageBoxIcon.Warning)
                    Exit Sub
                End If
                ' Dividing by sum/100 turns X and Z into percentages. Y is not needed, because it
                ' follows from X and Z.
                Dim scl As Single = sm0 / 100
                L3 = L3 / scl
                L1 = L1 / scl
                ' Height above the base for Z percent, using cdel/2·√3 pixels per percent;
                ' dividing by √3 then gives the leftward shift that goes with that height.
                lmk = L3 * (cdel / 2) * Math.Sqrt(3)
                htx = lmk / Math.Sqrt(3)
                ' X moves the point left from the Y corner. With a side of 410 and shares X = 20,
                ' Y = 30, Z = 50: cdel = 4.1, height = 177.5, shift = 102.5, ltx = 455 − 82 −
                ' 102.5 = 270.5, htx = 455 − 177.5 = 277.5. X = 100 gives the left corner, and Z =
                ' 100 gives the apex.
                ltx = LengX + sMarg - L1 * cdel - htx
                htx = LengY + sMarg - lmk
                lmk = markSize / 2
                l = ltx - lmk
                h = htx - lmk

                ' New Point takes integers, so l and h are rounded when the marker image is drawn.
                g.DrawImage(imlMark.Images(currentMark), New Point(l, h))
                If cbxShowName.Checked = True Then g.DrawString(sa, fnt, Brushes.Black, l + 8, h - 5)
            Next
            '
            g.Dispose()
        Catch ex As Exception
            ' Errors are reported with the legacy Err number and description; points already drawn
            ' stay on the bitmap.
            MsgBox("Ошибка #" & CStr(Err.Number) & vbCrLf & Err.Description, MsgBoxStyle.Critical, "PetroExplorer")
            g.Dispose()
        End Try
    End Sub
    '------------------------------------------------------------------------------
    ' Расчет и рисование маркера на Picture
    '------------------------------------------------------------------------------
    Private Sub DrawMarkerDig()
        Dim sa As String
        '
        Dim fnt As New System.Drawing.Font("Arial", 6, System.Drawing.FontStyle.Regular)
        '
        Dim l1, l2 As Single
        Dim lmk, hmk As Single
        Dim ltx, htx As Single

        ' Рисуем маркер

        pbDgrm.Image = bmap
        ' Markers use xL, yL and the cdelX/cdelY scale from the last DrawDig, so a Redraw after
        ' changing a formula plots on the old axes, and values above the old maximum land past the
        ' frame.
        g = Graphics.FromImage(bmap)

        Try
            For Each grt As GrafData In Coord
                sa = grt.Sname
                l1 = grt.Xpoz
                l2 = grt.Ypoz

                ' Расчитываем координаты установки маркера
                ltx = xL + (l1 * cdelX)
                ' Values are measured from the origin, with Y going up. With cdelX = cdelY = 89,
                ' the point (2, 3) is centred at (45 + 178, 455 − 267) = (223, 188).
                htx = yL - (l2 * cdelY)
                lmk = markSize / 2
                l = ltx - lmk
                h = htx - lmk
                ' Выводим точки на поле диаграммы
                g.DrawImage(imlMark.Images(currentMark), New Point(l, h))
                ' The name label goes 8 pixels right of and 5 pixels above the marker's top-left
                ' corner.
                If cbxShowName.Checked = True Then g.DrawString(sa, fnt, Brushes.Black, l + 8, h - 5)
            Next
            '
            g.Dispose()
        Catch ex As Exception
            ' Points drawn before the error remain on the bitmap.
            MsgBox("Ошибка #" & CStr(Err.Number) & vbCrLf & Err.Description, MsgBoxStyle.Critical, "PetroExplorer")
            g.Dispose()
        End Try
    End Sub
#End Region     ' Рисование маркеров

#Region "        Обработчики событий"
    '------------------------------------------------------------------------------
    ' Рисование диаграммы
    '
    ' Аргументы передаются через сформированный массив:
    '
    '             0 - "X"
    '             1 - "Y"
    '             2 - "Z"
    '
    '------------------------------------------------------------------------------
    Private Sub btnDraw_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles btnDraw.Click
        '       
        GetData()   ' Получаем данные
        ' GetData fills Coord before the frame routines read it for scaling. InitDgrm must run
        ' before the frame routines because it sets the corners and plot size they use.
        InitDgrm()  ' Инициализация диаграммы
        ' Рисуем диаграмму в зависимости от типа диаграммы
        '
        If optTrig.Checked = True Then
            ' The frame creates a fresh bitmap and the marker routine draws onto it, so this order
            ' is required.
            DrawTriangl()   ' Рисуем диаграмму
            DrawMarkerTrig() ' Расчет и рисование маркера
        Else
            DrawDig()       ' Рисуем диаграмму
            DrawMarkerDig() ' Расчет и рисование маркера
        End If
        ' From now on bmap and the axis scale exist, so Redraw can run.
        btnReDraw.Enabled = True
    End Sub
    '------------------------------------------------------------------------------
    ' Перерисовка диаграммы
    '------------------------------------------------------------------------------
    Private Sub btnReDraw_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles btnReDraw.Click
        '       
        GetData()   ' Получаем данные

        ' Определяем типи рисуем диаграмму в зависимости от типа диаграммы
        '
        If optTrig.Checked = True Then
            ' No new frame or scale is computed, and the bitmap is not cleared. The newly
            ' evaluated points are added on top of the existing picture, including markers drawn
            ' earlier.
            DrawMarkerTrig() ' Расчет и рисование маркера
        Else
            DrawMarkerDig() ' Расчет и рисование маркера
        End If
    End Sub
    '------------------------------------------------------------------------------
#End Region     ' Обработчики событий

#Region "          Кнопки управления осями X,Y,Z"
    '------------------------------------------------------------------------------
    ' Назначение Х
    '------------------------------------------------------------------------------
    Private Sub btnX_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles btnX.Click
        ' The name is appended without a separator, so picking "SiO2" and then "MgO" without an
        ' operator between them gives "SiO2MgO".
        minX = lstMin.Text
        nameX = nameX & minX
        txtX.Text = nameX
    End Sub
    '------------------------------------------------------------------------------
    ' Назначение Y
    '------------------------------------------------------------------------------
    Private Sub btnY_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles btnY.Click
        minY = lstMin.Text
        nameY = nameY & minY
        txtY.Text = nameY
    End Sub
    '------------------------------------------------------------------------------
    ' Назначение Z
    '------------------------------------------------------------------------------
    Private Sub btnZ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles btnZ.Click
        minZ = lstMin.Text
        nameZ = nameZ & minZ
        txtZ.Text = nameZ
    End Sub
    '------------------------------------------------------------------------------
    ' + по Х
    '------------------------------------------------------------------------------
    Private Sub btnPlusX_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles btnPlusX.Click
        ' Operator buttons append a single character; nothing checks that the resulting formula is
        ' well formed before GetData evaluates it.
        nameX = nameX & "+"
        txtX.Text = nameX
    End Sub
    ' + по Y
    '------------------------------------------------------------------------------
    Private Sub btnPlusY_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles btnPlusY.Click
        nameY = nameY & "+"
        txtY.Text = nameY
    End Sub
    '------------------------------------------------------------------------------
    ' + по Z
    '------------------------------------------------------------------------------
    Private Sub btnPlusZ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles btnPlusZ.Click
        nameZ = nameZ & "+"
        txtZ.Text = nameZ
    End Sub
    '------------------------------------------------------------------------------
    ' - по Х
    '------------------------------------------------------------------------------
    Private Sub btnMinusX_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles btnMinusX.Click
        nameX = nameX & "-"
        txtX.Text = nameX
    End Sub
    ' - по Y
    '------------------------------------------------------------------------------
    Private Sub btnMinusY_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles btnMinusY.Click
        nameY = nameY & "-"
        txtY.Text = nameY
    End Sub
    '------------------------------------------------------------------------------
    ' - по Z
    '------------------------------------------------------------------------------
    Private Sub btnMinusZ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles btnMinusZ.Click
        nameZ = nameZ & "-"
        txtZ.Text = nameZ
    End Sub
    '------------------------------------------------------------------------------
    ' * по Х
    '------------------------------------------------------------------------------
    Private Sub btnMultX_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles btnMultX.Click
        nameX = nameX & "*"
        txtX.Text = nameX
    End Sub
    ' * по Y
    '------------------------------------------------------------------------------
    Private Sub btnMultY_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles btnMultY.Click
        nameY = nameY & "*"
        txtY.Text = nameY
    End Sub
    '------------------------------------------------------------------------------
    ' * по Z
    '------------------------------------------------------------------------------
    Private Sub btnMultZ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles btnMultZ.Click
        nameZ = nameZ & "*"
        txtZ.Text = nameZ
    End Sub
    '------------------------------------------------------------------------------
    ' / по Х
    '------------------------------------------------------------------------------
    Private Sub btnDivX_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles btnDivX.Click
        nameX = nameX & "/"
        txtX.Text = nameX
    End Sub
    '------------------------------------------------------------------------------
    ' / по Y
    '------------------------------------------------------------------------------
    Private Sub btnDivY_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles btnDivY.Click
        nameY = nameY & "/"
        txtY.Text = nameY
    End Sub
    '------------------------------------------------------------------------------
    ' / по Z
    '------------------------------------------------------------------------------
    Private Sub btnDivZ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles btnDivZ.Click
        nameZ = nameZ & "/"
        txtZ.Text = nameZ
    End Sub
    '------------------------------------------------------------------------------
    ' Очистка оси Х
    '------------------------------------------------------------------------------
    Private Sub btnClearX_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles btnClearX.Click
        ' The stored formula is cleared together with the text box, so the next button click
        ' starts a new formula.
        nameX = ""
        txtX.Text = nameX
    End Sub
    '------------------------------------------------------------------------------
    ' Очистка оси Y
    '------------------------------------------------------------------------------
    Private Sub btnClearY_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles btnClearY.Click
        nameY = ""
        txtY.Text = nameY
    End Sub
    '------------------------------------------------------------------------------
    ' Очистка оси Z
    '------------------------------------------------------------------------------
    Private Sub btnClearZ_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles btnClearZ.Click
        nameZ = ""
        txtZ.Text = nameZ
    End Sub
    '------------------------------------------------------------------------------
    ' Закрыть форму
    '------------------------------------------------------------------------------
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles btnClose.Click
        Me.Close()
    End Sub
    '------------------------------------------------------------------------------
    ' Сохранить диаграмму в JPEG-файл
    '------------------------------------------------------------------------------
    Private Sub btnSaveImage_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles btnSaveImage.Click
        ' Clearing FileName first means that cancelling the dialog leaves it empty, and then
        ' nothing is saved.
        sfdSaveDgrm.Filter = "JPEG-file (*.jpg)|*.jpg"
        sfdSaveDgrm.FileName = ""

        sfdSaveDgrm.ShowDialog()
        ' The image is also required, because before the first Draw pbDgrm may have no picture.
        If sfdSaveDgrm.FileName <> "" AndAlso pbDgrm.Image IsNot Nothing Then
            pbDgrm.Image.Save(sfdSaveDgrm.FileName, System.Drawing.Imaging.ImageFormat.Jpeg)
        End If
    End Sub
#End Region     ' Кнопки управления осями X,Y,Z

#Region "           Выбор и рисование маркера"

    '------------------------------------------------------------------------------
    ' Выбор маркера на диаграмнах
    '------------------------------------------------------------------------------
    Private Sub SetMarker()
        ' With nothing selected (index −1), image 0 is used, as at load time.
        If cmbMark.SelectedIndex = -1 Then
            currentMark = 0
        Else
            currentMark = cmbMark.SelectedIndex
        End If
        ' The combo index is used directly as the imlMark index, so each combo item must have an
        ' image at the same position.
        pbMark.Image = imlMark.Images(currentMark)
    End Sub
    '------------------------------------------------------------------------------
    Private Sub cmbMark_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles cmbMark.SelectedIndexChanged
        ' Only the preview and currentMark change here; markers already drawn keep their image
        ' until the next Draw or Redraw.
        SetMarker()
    End Sub
    '------------------------------------------------------------------------------
#End Region     ' Выбор и рисование маркера
End Class
'-------------------------------------------------------------------------------
#End Region     ' frmDiagGrt
