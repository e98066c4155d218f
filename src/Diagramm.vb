''' <summary>
''' Holds the shared state for a triangular classification diagram drawn on frmKlassDgrm.pictDgrm.
''' SetDiagr picks one of six diagrams by code; it sets the title, description, corner labels and
''' par, and loads a background bitmap when the diagram has one. InitDgrm1 works out the triangle's
''' pixel geometry from the picture box size. Drw stores the point to plot, sets SetMark and
''' requests a repaint.
''' </summary>
Module Diagramm
    Public par As Integer
    Dim f As frmDiagrm
    Public markSize, sMarg As Integer, SetMark As Boolean = False
    ''' <summary>
    ''' Triangle corners in pixels: left base (xL, yL), right base (xR, yR) and apex (xT, yT);
    ''' xUp/yUp is the top-left margin corner.
    ''' </summary>
    Public xL As Integer, yL As Integer, xR As Integer, yR As Integer, xT As Integer, yT As Integer, xUp As Integer, yUp As Integer
    Public LengX As Integer, LengY As Integer
    Public cdel As Single
    Public dtx As Single, dty As Single, dtz As Single, dpx As Single, dpy As Single
    Public l1 As Single, h1 As Single
    ''' <summary>
    ''' The path ends with a separator so a bare file name can be appended with &amp;.
    ''' </summary>
    Public ImagePath As String = System.IO.Path.Combine(Application.StartupPath, "images") & System.IO.Path.DirectorySeparatorChar
    Public picdiag As Image
    Public NameDgrm As String
    Public DgrInfo As String
    Public lLeft As String
    Public lRight As String
    Public lTop As String
    Public SetBgIm As Boolean = False
    ''' <summary>
    ''' Only codes 1 to 6 are recognised; any other code changes no field, so the previous diagram's
    ''' labels stay in place.
    ''' </summary>
    Public Sub SetDiagr(ByVal TypeDiag As Integer)
        Dim ns As String = ""
        ' The form is shown before any of its fields are assigned.
        frmKlassDgrm.Show()
        If TypeDiag = 1 Then 'для пироксенов - с Ф. Морито
            ns = "Dgm1.bmp"
            SetBgIm = True
            NameDgrm = "Диаграмма 1. Ca-Mg-Fe пироксены"
            DgrInfo = "Классификационная диаграмма Ca-Mg-Fe пироксенов." + vbCr
            DgrInfo = DgrInfo & " (Morimoto et al. 1988)"
            lLeft = "En"
            lTop = "Wo"
            lRight = "Fs"
            par = 1
        End If
        If TypeDiag = 2 Then 'для пироксенов - с Ф. Морито
            ns = "Dgm2.bmp"
            SetBgIm = True
            NameDgrm = "Диаграмма 2. Ca-Na пироксены"
            DgrInfo = "Классификационная диаграмма Ca-Na пироксенов." + vbCr
            DgrInfo = DgrInfo & " (Morimoto et al. 1988)"
            lLeft = "Jd"
            lTop = "Wo,En,Fs"
            lRight = "Ae"
            par = 1
        End If
        If TypeDiag = 3 Then 'для пироксенов - с Ф. Морито
            ns = "Dgm3.bmp"
            SetBgIm = True
            NameDgrm = "Диаграмма 3. Q-J диаграмма"
            DgrInfo = "Общая классификационная диаграмма Q-J для пироксенов." + vbCr
            DgrInfo = DgrInfo & " (Morimoto et al. 1988)"
            lLeft = "0"
            lTop = "Q"
            lRight = "J"
            ' par is 2 only for this Q-J diagram; the other five set it to 1.
            par = 2
        End If
        If TypeDiag = 4 Then 'для гранатов
            ' Garnet diagrams 4 and 5 have no bitmap, so SetBgIm is False and no image is loaded.
            ns = ""
            SetBgIm = False
            NameDgrm = "Диаграмма 4. Диаграмма состава гранатов 1"
            DgrInfo = "Типовая диаграмма состава гранатов"
            lLeft = "Alm+Spess"
            lTop = "Gross"
            lRight = "Pyrop"
            par = 1
        End If
        If TypeDiag = 5 Then 'для гранатов
            ns = ""
            SetBgIm = False
            NameDgrm = "Диаграмма 5. Диаграмма состава гранатов 2"
            DgrInfo = "Типовая диаграмма состава гранатов"
            lLeft = "Alm+Pyrop"
            lTop = "Gross"
            lRight = "Spess"
            par = 1
        End If
        If TypeDiag = 6 Then 'для гранатов
            ns = "Dgm4.bmp"
            SetBgIm = True
            NameDgrm = "Диаграмма 4. Диаграмма Н.В.Соболева"
            DgrInfo = "Диаграмма фациальной принадлежности гранатов." + vbCr
            DgrInfo = DgrInfo & " Фации: I - эклогитовая, II - гранулитовая (вместе с фациями кианитовых гнейсов  и сланцев), III - амфиболитовая, IV - эпидот-амфиболитовая." + vbCr
            DgrInfo = DgrInfo & " (Соболев. 1970)"
            lLeft = "Gross"
            lTop = "Alm+Spess"
            lRight = "Pyrop"
            par = 1
        End If
        If SetBgIm Then
            ' The new image is loaded before the old one is disposed. If FromFile throws, picdiag
            ' still holds the previous image.
            Dim oldPic As Image = picdiag
            picdiag = Image.FromFile(ImagePath & ns)
            If oldPic IsNot Nothing Then oldPic.Dispose()
        End If
    End Sub
    ''' <summary>
    ''' Stores the point, raises SetMark and repaints the diagram, whose Paint handler draws the marker.
    ''' </summary>
    Public Sub Drw(ByVal trx As Single, ByVal tryg As Single, ByVal trz As Single, ByVal planx As Single, ByVal plany As Single)
        dtx = trx
        dty = tryg
        dtz = trz
        dpx = planx
        dpy = plany
        SetMark = True
        ' Invalidate only queues a repaint; nothing is drawn here directly.
        frmKlassDgrm.pictDgrm.Invalidate()
    End Sub
    ''' <summary>
    ''' With the box at 400x400 and a 45 px margin: xL=45, yL=355 and xR=355. The base is 310 px,
    ''' giving an apex height of 310/2*√3 ≈ 268.5. So yT = 400-268.5-45 ≈ 86.5, which rounds to 87
    ''' when stored as Integer.
    ''' </summary>
    Public Sub InitDgrm1()
        sMarg = 45
        xL = sMarg
        yL = frmKlassDgrm.pictDgrm.Height - sMarg
        xR = frmKlassDgrm.pictDgrm.Width - sMarg
        yR = yL
        xT = frmKlassDgrm.pictDgrm.Width / 2
        yT = frmKlassDgrm.pictDgrm.Height - (frmKlassDgrm.pictDgrm.Width - 2 * sMarg) / 2 * Math.Sqrt(3) - sMarg
        xUp = sMarg
        yUp = sMarg
        markSize = 16
        ' LengX and LengY are the drawable width and height inside the margins.
        LengX = frmKlassDgrm.pictDgrm.Width - sMarg * 2
        LengY = frmKlassDgrm.pictDgrm.Height - sMarg * 2

    End Sub
End Module
