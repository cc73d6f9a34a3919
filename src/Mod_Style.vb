''' <summary>
''' Colours and size constants shared by the interface, plus routines that paint onto a Graphics
''' supplied and kept by the caller. DrawCadrePanel draws a four-sided border with a filled header
''' band and a centred white title, sized from the IEPPANEL, BORDUREPANEL and HENTETEPANEL
''' constants. Both DrawExpandSystem overloads paint a plus or minus marker in an sHi by sHi square
''' at one end of the area. They fill the outline that GeneratePlus or GenerateMoins returns through
''' the ByRef point array, and the second overload adds a left-side position and offset light and
''' shadow copies.
''' </summary>
Module Mod_Style

    Public ClrBackG As Color = AMDarkGrayAM
    Public ClrBackPanel As Color = Color.White
    Public ClrReadOnly As Color = Color.LightGray

    ' Couleur tactile
    Public ClrMouseOnBtn As Color = Color.Orange
    ''' <summary>
    ''' Fill colour for the highlighted marker square, used only by the two DrawExpandSystem
    ''' overloads when lSelected is True.
    ''' </summary>
    Private ClrBtnTouched As Color = Color.DarkGray

    Public ClrLogoAM As Color = AMOrangeAM
    Public ClrLogoECO As Color = AMGreenAM
    Public ClrMouseEnter As Color = Color.LightYellow
    Public ClrEnterObject As Color = Color.Yellow
    ''' <summary>
    ''' Has no initialiser, so it holds the default Color value, Color.Empty, until assigned.
    ''' </summary>
    Public ClrLeaveObject As Color
    Public ClrBordPanel As Color = AMGreenAM
    Public ClrEnteteTables As Color = Color.LightGray
    Public ClrProduction As Color = Color.LightSalmon
    Public ClrTransport = Color.Goldenrod
    Public ClrEOL As Color = Color.IndianRed
    Public ClrModuleA As Color = Color.LightSalmon
    Public ClrModuleB As Color = Color.Olive
    Public ClrModuleC As Color = Color.Goldenrod
    Public ClrModuleD As Color = Color.IndianRed
    Public ClrTotalAtoC As Color = Color.Orange
    Public ClrTotalAtoD As Color = Color.Teal
    Public PanStyleBorder As BorderStyle = BorderStyle.None
    'Taille du Bord par défaut du panel
    Public Const IEPPANEL = 4
    Public Const BORDUREPANEL = 1
    ''' <summary>
    ''' Height of the filled header band at the top of the panel.
    ''' </summary>
    Public Const HENTETEPANEL = 20
    Public Const BORDETQ = 4

    Public Sub DrawCadrePanel(ByVal MyGr As Graphics, ByVal sWI As Single, ByVal sHI As Single, ByVal MyColor As Color, ByVal Titre As String, ByVal FontName As String)
        ' sWi : largeur du panal
        ' sHi : hauteur du panel
        ' MyColor : couleur du bord du panel

        Dim Mypen As New Pen(MyColor, IEPPANEL)
        Dim tIep As Integer = IEPPANEL
        Dim tborduref As Integer = BORDUREPANEL

        Dim hEntete As Integer = HENTETEPANEL
        ' Epaisseur du bord du panel
        Dim sHalfWiIep As Integer = tIep / 2 + tborduref
        Dim sWiRefRight As Integer = sWI - tIep / 2 - tborduref
        Dim sWiHalfWiIep As Integer = tIep / 2 + tborduref
        Dim sWiRefBottom As Integer = sHI - tIep / 2 - tborduref

        ' Coordonnées du texte
        Dim xText As Single
        Dim yText As Single
        ' Dessin du cadre gauche  
        MyGr.DrawLine(Mypen, CSng(sHalfWiIep), CSng(tborduref), CSng(sHalfWiIep), CSng(sHI - tborduref))
        MyGr.DrawLine(Mypen, CSng(tborduref), CSng(sWiHalfWiIep), CSng(sWI - tborduref), CSng(sWiHalfWiIep))
        MyGr.DrawLine(Mypen, CSng(tborduref), CSng(sWiRefBottom), CSng(sWI - tborduref), CSng(sWiRefBottom))

        ' Dessin du cadre de droite
        MyGr.DrawLine(Mypen, CSng(sWiRefRight), CSng(tborduref), CSng(sWiRefRight), CSng(sHI - tborduref))
        Dim MyFont As New Font(FontName, 10, FontStyle.Bold)
        Dim MySBrush As New SolidBrush(MyColor)
        xText = sWI / 2 - MyGr.MeasureString(Titre, MyFont).Width / 2


        ' The title is centred in both directions inside the header band, shifted down by the
        ' 1-pixel margin. With a text height of 16 it starts at y = 20 / 2 - 8 + 1 = 3.
        yText = hEntete / 2 - MyGr.MeasureString(Titre, MyFont).Height / 2 + tborduref

        ' Filling the header after the lines paints over the top border and the upper ends of the
        ' side lines. The fill must come before DrawString or it would hide the title.
        MyGr.FillRectangle(MySBrush, tborduref, tborduref, sWI - 2 * tborduref, hEntete)
        MyGr.DrawString(Titre, MyFont, Brushes.White, xText, yText)
        MySBrush.Dispose()
        MyFont.Dispose()

        Mypen.Dispose()
    End Sub


    ' Dessin du marqueur de déploiement
    Public Sub DrawExpandSystem(ByVal MyGr As Graphics, ByVal sWi As Single, ByVal sHi As Single, _
                                ByVal MyColor As Color, ByVal lPlus As Boolean, ByVal lSelected As Boolean)

        ' if lPlus is True : décploiement
        ' if lPlus is False : repliement

        ' Determination du vecteur globale pour le gradiant color

        ' Calcul du point central
        Dim MyCentre As New PointF((sWi - sHi / 2), 0)
        ' Construction du Dégradé de couleur
        Dim pt1 As PointF = MyCentre
        Dim pt2 As New PointF((sWi - sHi / 2), sHi)
        ' Both gradient ends share the marker centre's x, so the colour varies only with y: white
        ' at the top of the area, MyColor at y = sHi.
        Dim MyLinearGradientBrush As New System.Drawing.Drawing2D.LinearGradientBrush(pt1, pt2, Color.White, MyColor)

        Dim fCote As Single = 0.8 * (sHi - 1) / 3
        Dim xC As Single = sWi - 1 * sHi / 2
        Dim yC As Single = sHi / 2
        Dim MyPts() As PointF
        Dim nbPts As Integer

        If lSelected = True Then
            ' The square is sHi - 1 wide so its black outline stays inside the area; the Single
            ' values are converted to the integers Rectangle takes.
            Dim MyRect As New Rectangle((sWi - sHi), 0, sHi - 1, sHi - 1)
            Using TouchedBrush As New SolidBrush(ClrBtnTouched)
                MyGr.FillRectangle(TouchedBrush, MyRect)
            End Using
            MyGr.DrawRectangle(Pens.Black, MyRect)
        End If

        If lPlus = True Then
            ' Generation de la géométrie du " + "
            GeneratePlus(xC, yC, 0.8 * (sHi - 1), MyPts, nbPts)
        Else
            ' Generation de la géométrie du " - "
            GenerateMoins(xC, yC, 0.8 * (sHi - 1), MyPts, nbPts)
        End If
        ' Dessin 
        MyGr.FillPolygon(MyLinearGradientBrush, MyPts)

        MyLinearGradientBrush.Dispose()
    End Sub

    ''' <summary>
    ''' Builds the 12-corner outline of a plus centred on (xC, yC) inside a square of side Cote. The
    ''' square is split into thirds, and xP and yP hold the four grid lines.
    ''' </summary>
    Private Sub GeneratePlus(ByVal xC As Single, ByVal yC As Single, ByVal Cote As Single, ByRef MyPts() As PointF, ByVal nbPts As Integer)

        nbPts = 12
        ReDim MyPts(nbPts - 1)
        ' Calcul des abscisses
        Dim xP(3) As Single
        Dim yP(3) As Single
        Dim dc As Single
        xP(0) = xC - Cote / 2
        yP(0) = yC - Cote / 2

        dc = Cote / 3

        For i = 1 To 3
            xP(i) = xP(i - 1) + dc
            yP(i) = yP(i - 1) + dc
        Next i

        ' Points 0 to 5 trace the upper half from the left arm across the top of the vertical bar
        ' to the right arm. For xC = yC = 10 and Cote = 12 they are (4,8), (8,8), (8,4), (12,4),
        ' (12,8), (16,8).
        MyPts(0).X = xP(0)
        MyPts(1).X = xP(1)
        MyPts(2).X = xP(1)
        MyPts(3).X = xP(2)
        MyPts(4).X = xP(2)
        MyPts(5).X = xP(3)
        For j = 0 To 5
            MyPts(6 + j).X = MyPts(5 - j).X
        Next j
        MyPts(0).Y = yP(1)
        MyPts(1).Y = yP(1)
        MyPts(2).Y = yP(0)
        MyPts(3).Y = yP(0)
        MyPts(4).Y = yP(1)
        MyPts(5).Y = yP(1)
        ' Points 6 to 11 repeat 0 to 5 in reverse order, mirrored across y = yC, which closes the
        ' outline without crossing itself. The example continues (16,12), (12,12), (12,16),
        ' (8,16), (8,12), (4,12).
        For j = 0 To 5
            MyPts(6 + j).Y = yC * 2 - MyPts(5 - j).Y
        Next j
    End Sub
    ''' <summary>
    ''' Builds a 4-corner bar Cote wide and Cote / 3 tall, the same size as the plus's horizontal
    ''' arm, so the minus lines up with it. For xC = yC = 10 and Cote = 12 it spans x 4 to 16 and y
    ''' 8 to 12.
    ''' </summary>
    Private Sub GenerateMoins(ByVal xC As Single, ByVal yC As Single, ByVal Cote As Single, ByRef MyPts() As PointF, ByVal nbPts As Integer)
        nbPts = 4
        ReDim MyPts(nbPts - 1)

        MyPts(0).X = xC - Cote / 2
        MyPts(1).X = xC + Cote / 2
        MyPts(2).X = xC + Cote / 2
        MyPts(3).X = xC - Cote / 2

        MyPts(0).Y = yC - Cote / 6
        MyPts(1).Y = yC - Cote / 6
        MyPts(2).Y = yC + Cote / 6
        MyPts(3).Y = yC + Cote / 6

    End Sub


    ' Dessin du marqueur de déploiement
    Public Sub DrawExpandSystem(ByVal MyGr As Graphics, ByVal sWi As Single, ByVal sHi As Single, _
                                ByVal MyColor As Color, ByVal lPlus As Boolean, ByVal lSelected As Boolean, ByVal lDecLigtht As Boolean, ByVal lDecShadow As Boolean, ByVal lSigneLeft As Boolean)

        ' if lPlus is True : décploiement
        ' if lPlus is False : repliement

        ' Determination du vecteur globale pour le gradiant color

        ' Calcul du point central
        Dim MyCentre As New PointF((sWi - sHi / 2), 0)
        ' Construction du Dégradé de couleur
        Dim pt1 As PointF = MyCentre
        Dim pt2 As New PointF((sWi - sHi / 2), sHi)
        ' Its end points keep the right-hand x even when lSigneLeft is True. This has no effect,
        ' because the colour changes only along y.
        Dim MyLinearGradientBrush As New System.Drawing.Drawing2D.LinearGradientBrush(pt1, pt2, Color.White, MyColor)
        Dim fCote As Single = 0.8 * (sHi - 1) / 3

        Dim xC, yC As Single
        Dim MyPts() As PointF
        Dim nbPts As Integer

        If lSelected = True Then
            Dim MyRect As Rectangle
            ' When lSigneLeft is True the marker square moves to x 0 to sHi, and the centre chosen
            ' below follows the same test, so highlight and symbol stay aligned.
            If lSigneLeft Then
                MyRect = New Rectangle(0, 0, sHi - 1, sHi - 1)
            Else
                MyRect = New Rectangle((sWi - sHi), 0, sHi - 1, sHi - 1)
            End If
            Using TouchedBrush As New SolidBrush(ClrBtnTouched)
                MyGr.FillRectangle(TouchedBrush, MyRect)
            End Using
            MyGr.DrawRectangle(Pens.Black, MyRect)
        End If

        If lSigneLeft Then
            xC = sHi / 2
            yC = sHi / 2
        Else
            xC = sWi - 1 * sHi / 2
            yC = sHi / 2
        End If
        ' A white copy offset one pixel up-left and a light-gray copy offset one pixel down-right
        ' are drawn before the main symbol. Only their edges stay visible, giving a highlight and
        ' a shadow.
        If lDecLigtht = True Then
            Dim MyBrush As New SolidBrush(Color.White)
            If lPlus = True Then
                ' Generation de la géométrie du " + "
                GeneratePlus(xC - 1, yC - 1, 0.8 * (sHi - 1), MyPts, nbPts)
            Else
                ' Generation de la géométrie du " - "
                GenerateMoins(xC - 1, yC - 1, 0.8 * (sHi - 1), MyPts, nbPts)
            End If
            MyGr.FillPolygon(MyBrush, MyPts)
            MyBrush.Dispose()
        End If
        If lDecShadow = True Then
            Dim MyBrush As New SolidBrush(Color.LightGray)
            If lPlus = True Then
                ' Generation de la géométrie du " + "
                GeneratePlus(xC + 1, yC + 1, 0.8 * (sHi - 1), MyPts, nbPts)
            Else
                ' Generation de la géométrie du " - "
                GenerateMoins(xC + 1, yC + 1, 0.8 * (sHi - 1), MyPts, nbPts)
            End If
            MyGr.FillPolygon(MyBrush, MyPts)
            MyBrush.Dispose()
        End If
        ' The outline is regenerated at the true centre because each Generate call replaces MyPts.
        If lPlus = True Then
            ' Generation de la géométrie du " + "
            GeneratePlus(xC, yC, 0.8 * (sHi - 1), MyPts, nbPts)
        Else
            ' Generation de la géométrie du " - "
            GenerateMoins(xC, yC, 0.8 * (sHi - 1), MyPts, nbPts)
        End If
        ' Dessin 
        MyGr.FillPolygon(MyLinearGradientBrush, MyPts)

        MyLinearGradientBrush.Dispose()
    End Sub


End Module
