Imports System.Drawing.Drawing2D

'*************************************************************************************************************************************
' STRUCTURE STOCKANT LES INFORMATIONS POUR LE DESSIN DES BOUTONS
'*************************************************************************************************************************************
Friend Class ClsLocalBtn

    'Géometrie
    Public xLeft As Single
    ''' <summary>
    ''' Square button. Its side is not stored, so the same Cote must be passed to Draw and to
    ''' IsSourisOnMe. xLeft is fixed at creation; yTop is rewritten by Cls_Cellule.DrawButtons.
    ''' </summary>
    Public yTop As Single
    Public lSelect As Boolean                                    'indique le choix ou non de l'utilisateur
    'Action associée
    Public IndexEp As Integer
    Public Type As Enu_TypeAction

    'Caractéristiques esthétiques du bouton
    Private ClrFondBtn As Color = Color.LightGray  'couleur de demarage du bouton
    Private ClrMotifBtn As Color = Color.DarkGray 'couleur du triangle
    Private ClrSelected As Color = AMOrangeAM  'couleur du triangle lorsque sélectionné

    Sub New(ByVal xLeft0 As Single, ByVal yTop0 As Single)
        xLeft = xLeft0
        yTop = yTop0
        lSelect = False
    End Sub

    '*************************************************************************************************************************************
    ' DESSINE LE BOUTON
    '*************************************************************************************************************************************
    Public Sub Draw(ByVal MyGr As Graphics, ByVal Cote As Single)

        ' Brushes and pen are created on every call and disposed at the end.
        Dim xRight As Single, yBottom As Single, xMid As Single, MyBrush As Brush, MyMotifBrush As Brush
        Dim ndim As Integer, Pts As PointF(), yMid As Single, MyPen As Pen
        Dim zTop As PointF, zBottom As PointF

        'Controle si on trace le bouton de la classe
        '_________________________________________________
        xRight = xLeft + Cote
        yBottom = yTop + Cote
        xMid = (xLeft + xRight) / 2.0F

        ' Both branches fill from white at yTop to ClrFondBtn at the bottom. Selection shows
        ' only through the black arrow and the thicker black border.
        If lSelect Then
            'Définition du pinceau de couleur blanc à mauve dégradé
            '_______________________________________________________
            zTop = New PointF(xMid, yTop)
            zBottom = New PointF(xMid, yBottom)
            MyBrush = New LinearGradientBrush(zTop, zBottom, Color.White, ClrFondBtn)

            'Définition du pinceau pour le motif
            '____________________________________
            MyMotifBrush = New SolidBrush(Color.Black)

            'Définition du crayon pour dessiner le bord
            '___________________________________________
            MyPen = New Pen(Color.Black, 1.2)
        Else
            'Définition du pinceau de couleur blanc à mauve dégradé
            '_______________________________________________________
            zBottom = New PointF(xMid, yTop)
            zTop = New PointF(xMid, yBottom)
            MyBrush = New LinearGradientBrush(zBottom, zTop, Color.White, ClrFondBtn)

            'Définition du pinceau pour le motif
            '____________________________________
            MyMotifBrush = New SolidBrush(ClrMotifBtn)

            'Définition du crayon pour dessiner le bord
            '___________________________________________
            MyPen = New Pen(Color.Gray, 0.8)
        End If

        'Remplissage et bordure
        '_______________________
        MyGr.FillRectangle(MyBrush, xLeft, yTop, Cote, Cote)
        MyGr.DrawRectangle(MyPen, xLeft, yTop, Cote, Cote)

        'dessin du motif
        '________________
        ndim = 3

        ' Downward-pointing triangle. Its base lies at one third of the height, from 15% to
        ' 85% of the width, and its tip sits at two thirds of the height. For example, Cote 20
        ' puts the base from x + 3 to x + 17 at y + 6.67 and the tip at y + 13.33.
        ReDim Pts(ndim - 1)
        Pts(0).X = xMid
        Pts(0).Y = yTop + 2.0F * Cote / 3.0F
        Pts(1).X = xLeft + 0.15 * Cote
        Pts(1).Y = yTop + Cote / 3.0F
        Pts(2).X = xLeft + 0.85 * Cote
        Pts(2).Y = yTop + Cote / 3.0F
        MyGr.FillPolygon(MyMotifBrush, Pts)

        'libération des objets
        '_______________________
        MyBrush.Dispose()
        MyMotifBrush.Dispose()
        MyPen.Dispose()

    End Sub

    '*************************************************************************************************************************************
    ' CONTROLE SI LE POINT EST A L'INTERIEUR DU RECTANGLE DE SAISI
    '*************************************************************************************************************************************
    Public Function IsSourisOnMe(ByVal Cote As Single, ByVal xSouris As Single, ByVal ySouris As Single) As Boolean
        ' Edges count as inside, so a point on the shared edge of two adjacent buttons hits
        ' both.
        IsSourisOnMe = False
        If xSouris >= xLeft And xSouris <= xLeft + Cote Then
            If ySouris >= yTop And ySouris <= yTop + Cote Then
                IsSourisOnMe = True
            End If
        End If
    End Function
End Class

'*************************************************************************************************************************************
' STRUCTURE STOCKANT LES INFORMATIONS POUR ZONES DE SAISIE AVEC SES COORDONNEES
'*************************************************************************************************************************************
Friend Class ClsZone

    'variables pour les textes
    Public Text As String                                       'Texte de la zone
    ''' <summary>
    ''' Highlight and UnHighlight do nothing for zones where this is False.
    ''' </summary>
    Public lSaisie As Boolean = True                            'indique si la zone peut être mofifiée manuellement
    Public ForeClr As Color = Color.Black         'couleur du text (utilisé pour les caisses de saisie grisées)
    Public Type As Enu_TypeZoneSaisie

    'Coordonnees de la zone de saisie (pour la police)
    Public xLeft As Single
    ''' <summary>
    ''' Written by Cls_Cellule.DrawZones in grid coordinates including yTopRef. They stay 0
    ''' until the first draw, so hit tests fail before then.
    ''' </summary>
    Public yTop As Single
    Public Width As Single
    Public Height As Single

    'Action associée
    Public IndexEp As Integer

    Sub New(ByVal Text0 As String, ByVal lSaisie0 As Boolean, ByVal Type0 As Enu_TypeZoneSaisie, ByVal IndexEp0 As Integer)
        Text = Text0
        lSaisie = lSaisie0
        Type = Type0
        IndexEp = IndexEp0
    End Sub

    '*************************************************************************************************************************************
    ' CONTROLE SI LE POINT EST A L'INTERIEUR DU RECTANGLE DE SAISIE
    '*************************************************************************************************************************************
    Public Function IsSourisOnMe(ByVal xSouris As Single, ByVal ySouris As Single) As Boolean
        IsSourisOnMe = False
        If xSouris >= xLeft And xSouris <= xLeft + Width Then
            If ySouris >= yTop And ySouris <= yTop + Height Then
                IsSourisOnMe = True
            End If
        End If
    End Function

    '*************************************************************************************************************************************
    ' TRACE LE CADRE DE LA ZONE DE SAISIE
    '*************************************************************************************************************************************
    Public Sub Highlight(ByVal MyGr As Graphics, ByVal yTopRef As Single)
        'gestion des exceptions
        '_______________________
        If Not lSaisie Then Exit Sub

        'déclaration des objets
        '_________________________
        Dim MyPen As Pen, MyBgdPen As Pen

        'definition des pinceaux
        '________________________
        MyPen = New Pen(Color.Yellow, 2.0F)
        ' The gray 1 pixel line is drawn over the middle of the yellow 2 pixel line, giving a
        ' two-tone frame. UnHighlight covers it with a white 2 pixel frame, which restores the
        ' look only where the surroundings are white.
        MyBgdPen = New Pen(Color.Gray, 1.0F)

        'dessin
        MyGr.DrawRectangle(MyPen, xLeft, yTop, Width, Height)
        MyGr.DrawRectangle(MyBgdPen, xLeft, yTop, Width, Height)

        'libération des objets
        '_______________________
        MyPen.Dispose()
        MyBgdPen.Dispose()

    End Sub

    '*************************************************************************************************************************************
    ' DEMET EN EVIDENCE LA ZONE DE SAISIE
    '*************************************************************************************************************************************
    Public Sub UnHighlight(ByVal MyGr As Graphics, ByVal yTopRef As Single)

        'gestion des exceptions
        '_______________________
        If Not lSaisie Then Exit Sub

        'déclaration des objets
        '_______________________
        Dim MyPen As Pen

        'definition des pinceaux
        '________________________
        MyPen = New Pen(Color.White, 2.0F)

        'dessin
        MyGr.DrawRectangle(MyPen, xLeft, yTop, Width, Height)

        'libération des objets
        '_______________________
        MyPen.Dispose()

    End Sub

End Class
