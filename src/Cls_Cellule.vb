Imports System.Drawing.Drawing2D

''' <summary>
''' A rectangular cell of the grid, with text zones stacked vertically in the left part and square
''' buttons stacked in a right-hand column CoteBtn wide. The zone and button rectangles used for hit
''' testing and highlighting are only written while drawing. Call Draw or ReDraw before
''' IsSourisOnZone, IsSourisOnBtn or HighlightZone.
''' </summary>
Public Class Cls_Cellule

    '**********************************************************************************************************************************
    ' Classe permettant de créer une cellule dans une fenêtre graphique
    ' Elle comporte une partie saisie et des boutons de droite
    ' Cette partie sert à la visualisation + saisie dans une fenêtre graphique du menu Base
    '**********************************************************************************************************************************

    '*********************************************************************************************************************************
    ' DEFINITION DES CARRES DE SAISIE
    '*********************************************************************************************************************************
    Public xLeft As Single            'coordonnées du coin supérieur gauche du rectangle
    ''' <summary>
    ''' xLeft and yTop are relative to the grid. Each drawing call adds yTopRef to yTop, but stored
    ''' zone and button positions already include that offset.
    ''' </summary>
    Public yTop As Single
    Public Width As Single            'dimensions du rectangle
    Public Height As Single
    Public ClrFond As Color           'couleur de fond du rectangle
    Public lFond As Boolean           'indiquant si la cellule doit être dessinée ou non
    ''' <summary>
    ''' Bit flags decoded from 8 down to 1 in DrawBordures. For example, 10 draws the bottom and top
    ''' sides only, and 0 draws no border. Only 0 to 15 map one-to-one onto sides.
    ''' </summary>
    Public BordCell As Integer = 15 '8 = bas, 4 = droit, 2 = haut, 1 = gauche
    Private ClrBordNormal As Color = Color.Black    'couleur normale de la bordure
    Private IePNormal As Single = 1                 'épaisseur du trait
    Private Zones As List(Of ClsZone)               'zones de saisie de la cellule
    ''' <summary>
    ''' Shared by every button of the cell. Each button's xLeft is fixed from this value when it is
    ''' added. Changing it later through DimensionBoutons does not move buttons that already exist.
    ''' </summary>
    Private CoteBtn As Single                       'cöté des buttons
    Private Buttons As List(Of ClsLocalBtn)         'boutons de la cellule
    Public IndexBac As String         'Index du bac

    '*********************************************************************************************************************************
    ' CREATION DE LA CLASSE
    '*********************************************************************************************************************************
    Public Sub New(ByVal xLeft0 As Single, ByVal yTop0 As Single, ByVal Width0 As Single, ByVal Height0 As Single, _
                   ByVal IndexBac0 As String)
        xLeft = xLeft0
        yTop = yTop0
        Width = Width0
        Height = Height0
        lFond = False
        Zones = New List(Of ClsZone)
        Buttons = New List(Of ClsLocalBtn)
        IndexBac = IndexBac0
    End Sub

    '*********************************************************************************************************************************
    ' CREATION DE LA CLASSE AVEC UNE COULEUR DE FOND
    '*********************************************************************************************************************************
    Public Sub New(ByVal xLeft0 As Single, ByVal yTop0 As Single, ByVal Width0 As Single, ByVal Height0 As Single, _
                   ByVal IndexBac0 As String, ByVal ClrFond0 As Color)
        xLeft = xLeft0
        yTop = yTop0
        Width = Width0
        Height = Height0
        lFond = True
        ClrFond = ClrFond0
        Zones = New List(Of ClsZone)
        Buttons = New List(Of ClsLocalBtn)
        IndexBac = IndexBac0
    End Sub

    '*********************************************************************************************************************************
    ' RENVOIE LA DIMENSION UTILISEE POUR LES BOUTONS
    '*********************************************************************************************************************************
    ReadOnly Property BouttonDimension As Single
        Get
            Return CoteBtn
        End Get
    End Property

    '*********************************************************************************************************************************
    ' RENVOIE LE TYPE D'ACTION ASSOCIEE AU BOUTON
    '*********************************************************************************************************************************
    Public Function TypeActionBtn(ByVal IndexBtn As Integer) As Enu_TypeAction
        ' Indexes follow the order of AddButton calls. An index outside the list raises
        ' ArgumentOutOfRangeException, as do all the indexed accessors below.
        TypeActionBtn = Buttons(IndexBtn).Type
    End Function
    ''' <summary>
    ''' Returns the cell's IndexBac together with the zone's IndexEp. Zones added with the
    ''' two-argument AddZone give -1.
    ''' </summary>
    Public Sub IndexActionZone(ByVal IndexZone As Integer, _
                               ByRef IndexBac As String, ByRef IndexEp As Integer)
        IndexBac = Me.IndexBac
        IndexEp = Zones(IndexZone).IndexEp
    End Sub
    Public Sub IndexActionBtn(ByVal IndexBtn As Integer, _
                              ByRef IndexBac As String, ByRef IndexEp As Integer)
        IndexBac = Me.IndexBac
        IndexEp = Buttons(IndexBtn).IndexEp
    End Sub

    '*********************************************************************************************************************************
    ' RENVOIE LA VALEUR CENTRALE DES ZONES
    '*********************************************************************************************************************************
    Private Function xMidForZones()
        If Buttons.Count > 0 Then
            ' Centre of the area left of the button column. For example, xLeft 0, Width 100,
            ' border 1 and CoteBtn 20 give 1 + (100 - 2 - 20) / 2 = 40. Without buttons the result
            ' is 50.
            Return xLeft + IePNormal + (Width - 2.0F * IePNormal - CoteBtn) / 2.0F
        Else
            Return xLeft + IePNormal + (Width - 2.0F * IePNormal) / 2.0F
        End If
    End Function

    '*********************************************************************************************************************************
    ' RENVOIE LA VALEUR CENTRALE DES BOUTONS
    '*********************************************************************************************************************************
    Private Function xMidForButtons()
        If Buttons.Count > 0 Then
            Return xLeft + IePNormal + Width - CoteBtn / 2.0F
        Else
            Return xLeft + Width
        End If
    End Function

    '*********************************************************************************************************************************
    ' GETTERS ET SETTERS
    '*********************************************************************************************************************************

    Property DimensionBoutons As Single
        Get
            Return CoteBtn
        End Get
        Set(value As Single)
            CoteBtn = value
        End Set
    End Property

    ReadOnly Property NombreButtons As Integer
        Get
            Return Buttons.Count
        End Get
    End Property

    ReadOnly Property NombreZones As Integer
        Get
            Return Zones.Count
        End Get
    End Property

    '*************************************************************************************************************************************
    ' RENVOIE LE BOUTON DE L'INDEX SAISI QUE SI LE POINT SE SITUE DESSUS
    ' FALSE SINON
    '*************************************************************************************************************************************
    Public Function IsSourisOnBtn(ByVal Index As Integer, ByVal xSouris As Single, ByVal ySouris As Single) As Boolean
        ' Uses the button position from the last DrawButtons. Before any drawing, yTop is still
        ' the cell's own yTop without yTopRef.
        Return Buttons(Index).IsSourisOnMe(CoteBtn, xSouris, ySouris)
    End Function

    '*************************************************************************************************************************************
    ' CONTROLE SI LA SOURIS EST DANS UNE ZONE GRAPHIQUE
    '*************************************************************************************************************************************
    Public Function IsSourisOnZone(ByVal Index As Integer, ByVal xSouris As Single, ByVal ySouris As Single) As Boolean
        Return Zones(Index).IsSourisOnMe(xSouris, ySouris)
    End Function

    '*********************************************************************************************************************************
    ' SELECTIONNE LE BOUTON
    '*********************************************************************************************************************************
    Public Sub SelectBtn(ByVal Index As Integer)
        ' This only sets the flag. The look changes at the next ReDrawBtn, Draw or ReDraw.
        Buttons(Index).lSelect = True
    End Sub

    '*********************************************************************************************************************************
    ' DESELECTIONNE LE BOUTON
    '*********************************************************************************************************************************
    Public Sub UnSelectBtn(ByVal Index As Integer)
        Buttons(Index).lSelect = False
    End Sub

    '*********************************************************************************************************************************
    ' INDIQUE SI LA ZONE EST UNE ZONE SAISIE
    '*********************************************************************************************************************************
    Public Function IsZoneSaisie(ByVal iZone As Integer) As Boolean
        Return Zones(iZone).lSaisie
    End Function

    '*********************************************************************************************************************************
    ' RENVOIE L'ABSCISSE DU COIN SUPERIEUR GAUCHE DE LA ZONE
    '*********************************************************************************************************************************
    Public Function ZoneLeft(ByVal iZone As Integer) As Single
        Return Zones(iZone).xLeft
    End Function

    '*********************************************************************************************************************************
    ' RENVOIE L'ORDONNEE DU COIN SUPERIEUR GAUCHE DE LA ZONE
    '*********************************************************************************************************************************
    Public Function ZoneTop(ByVal iZone As Integer) As Single
        Return Zones(iZone).yTop
    End Function

    '*********************************************************************************************************************************
    ' RENVOIE LA LARGEUR
    '*********************************************************************************************************************************
    Public Function ZoneWidth(ByVal iZone As Integer) As Single
        Return Zones(iZone).Width
    End Function

    '*********************************************************************************************************************************
    ' RENVOIE LA HAUTEUR
    '*********************************************************************************************************************************
    Public Function ZoneHeight(ByVal iZone As Integer) As Single
        Return Zones(iZone).Height
    End Function

    '*********************************************************************************************************************************
    ' RENVOIE LE TYPE DE LA ZONE
    '*********************************************************************************************************************************
    Public Function ZoneType(ByVal iZone As Integer) As Enu_TypeZoneSaisie
        Return Zones(iZone).Type
    End Function

    '*********************************************************************************************************************************
    ' MODIFIE LE TEXTE DE LA ZONE
    '*********************************************************************************************************************************
    Public Sub SetTextZone(ByVal iZone As Integer, ByVal Text As String)
        Zones(iZone).Text = Text
    End Sub
    Public Sub SetTextZone(ByVal iZone As Integer, ByVal Text As String, ByVal ClrText As Color)
        Zones(iZone).Text = Text
        Zones(iZone).ForeClr = ClrText
    End Sub

    '*********************************************************************************************************************************
    ' OBTIENT LE TEXTE DE LA ZONE
    '*********************************************************************************************************************************
    Public Function GetTextZone(ByVal iZone As Integer)
        Return Zones(iZone).Text
    End Function

    '*********************************************************************************************************************************
    ' AJOUT D'UN BOUTON
    '*********************************************************************************************************************************
    Public Sub AddButton(ByVal Cote As Single, ByVal IndexEp0 As Integer, ByVal Type0 As Enu_TypeAction)
        Dim j As Integer

        'cote des boutons
        CoteBtn = Cote

        '-------------------------------------------------------------------------
        'GRAPHIQUE
        'coordonnées du bouton créé
        Buttons.Add(New ClsLocalBtn(xLeft + Width - IePNormal - Cote, yTop))
        j = Buttons.Count - 1
        Buttons(j).Type = Type0
        Buttons(j).IndexEp = IndexEp0
    End Sub
    Public Sub AddButton(ByVal IndexEp0 As Integer, ByVal Type0 As Enu_TypeAction)
        Dim j As Integer

        '-------------------------------------------------------------------------
        'GRAPHIQUE
        'coordonnées du bouton créé
        Buttons.Add(New ClsLocalBtn(xLeft + Width - IePNormal - CoteBtn, yTop))
        j = Buttons.Count - 1
        Buttons(j).Type = Type0
        Buttons(j).IndexEp = IndexEp0
    End Sub

    '*********************************************************************************************************************************
    ' AJOUT D'UNE ZONE DE SAISIE
    '*********************************************************************************************************************************
    Public Sub AddZone(ByVal Text As String, ByVal lSaisie As Boolean, ByVal TypeZone As Enu_TypeZoneSaisie, _
                       ByVal IndexEp As Integer)
        Zones.Add(New ClsZone(Text, lSaisie, TypeZone, IndexEp))
    End Sub
    Public Sub AddZone(ByVal Text As String, ByVal lSaisie As Boolean)
        ' Fixed zone with no IndexEp link. IndexActionZone returns -1 for it.
        AddZone(Text, lSaisie, Enu_TypeZoneSaisie.Fixe, -1)
    End Sub

    '*********************************************************************************************************************************
    ' MET EN EVIDENCE LA ZONE
    '*********************************************************************************************************************************
    Public Sub HighlightZone(ByVal MyGr As Graphics, ByVal yTopRef As Single, ByVal iZone As Integer)
        ' yTopRef does not move the frame. The zone rectangle stored by DrawZones already holds
        ' the offset.
        Zones(iZone).Highlight(MyGr, yTopRef)
    End Sub

    '*********************************************************************************************************************************
    ' DEMET EN EVIDENCE LA ZONE
    '*********************************************************************************************************************************
    Public Sub UnHighlightZone(ByVal MyGr As Graphics, ByVal yTopRef As Single, ByVal iZone As Integer)
        Zones(iZone).UnHighlight(MyGr, yTopRef)
    End Sub

    '*********************************************************************************************************************************
    ' RACCOURCI POUR DESSINER
    '*********************************************************************************************************************************
    Public Sub ReDrawBtn(ByVal MyGr As Graphics, ByVal yTopRef As Single, ByVal Index As Integer)
        ' Drawn at the yTop stored by the last DrawButtons. yTopRef does not move it.
        Buttons(Index).Draw(MyGr, CoteBtn)
    End Sub
    ''' <summary>
    ''' Unlike Draw, this always fills the cell, using ClrBackGround when there is no own colour.
    ''' Old text and frames are therefore covered before redrawing.
    ''' </summary>
    Public Sub ReDraw(ByVal MyGr As Graphics, ByVal MyFont As Font, ByVal yTopRef As Single,
                      ByVal ClrBackGround As Color)

        'il n'y a pas de couleur de fond
        If Not lFond Then
            Dim MyBrush = New SolidBrush(ClrBackGround)
            MyGr.FillRectangle(MyBrush, xLeft, yTopRef + yTop, Width, Height)
            MyBrush.Dispose()
        Else
            'remplissage avec la couleur de fond de la cellule
            Dim MyBrush = New SolidBrush(ClrFond)
            MyGr.FillRectangle(MyBrush, xLeft, yTopRef + yTop, Width, Height)
            MyBrush.Dispose()
        End If

        DrawBordures(MyGr, yTopRef)
        DrawZones(MyGr, MyFont, yTopRef)
        DrawButtons(MyGr, yTopRef)
    End Sub
    ''' <summary>
    ''' When lFond is False nothing is filled. Earlier content under the cell stays visible.
    ''' </summary>
    Public Sub Draw(ByVal MyGr As Graphics, ByVal MyFont As Font, ByVal yTopRef As Single)

        'on remplit le rectangle si demandé
        If lFond Then
            Dim MyBrush = New SolidBrush(ClrFond)
            MyGr.FillRectangle(MyBrush, xLeft, yTopRef + yTop, Width, Height)
            MyBrush.Dispose()
        End If

        DrawBordures(MyGr, yTopRef)
        DrawZones(MyGr, MyFont, yTopRef)
        DrawButtons(MyGr, yTopRef)
    End Sub
    Public Sub RedrawBordures(ByVal MyGr As Graphics, ByVal yTopRef As Single)
        DrawBordures(MyGr, yTopRef)
    End Sub

    '*********************************************************************************************************************************
    ' DESSIN DES ZONES
    '*********************************************************************************************************************************
    Private Sub DrawZones(ByVal MyGr As Graphics, ByVal MyFont As Font, ByVal yTopRef As Single)
        ' Zones share the cell height evenly. Each is HText high, with a gap ecart above and below
        ' it. For example, Height 60, border 1, HText 20 and two zones give ecart = (60 - 2 - 40)
        ' / 4 = 4.5. Zone tops land at 4.5 and 33.5 below the cell top. If the zones need more
        ' height than the cell has, ecart is negative and the zones overlap. HText is the height
        ' of the form's edit text box, so each stored zone is exactly as high as that box.
        Dim i As Integer
        Dim ecart As Single, ecartText As Single, HText As Single, WZone As Single, HFont As Single
        Dim WText As Single, xMid As Single, yMid As Single
        Dim xLeftZone As Single

        'nombre de zones
        i = Zones.Count

        'hauteur du texte saisie
        HText = Frm_EditeBaseBacs.txt_Saisie.Height

        'ecart entre les zones
        '----------------------------------------------------
        'Height: hauteur de la cellule
        '2 * IePNormal : largeur des bordures
        'i * HText : hauteur des zones
        'on met un 'écart' entre les zones, entre le haut et le bas
        ecart = (Height - 2.0F * IePNormal - i * HText) / (2 * i)

        'ecart pour le placement du rectangle texte au sein de la zone
        'WZone est la largeur de la cellule moins la largeur des boutons
        'on met un 'écart' entre la gauche et la droite
        '--------------------------------------------------------------
        WZone = Width - 4.0F * IePNormal
        ' WZone leaves two border widths on each side and the button column. For example, Width
        ' 100 and CoteBtn 20 give 76, spanning x = 2 to 78. The buttons start at 79.
        If Buttons.Count > 0 Then
            WZone -= CoteBtn
        End If

        'renvoie l'abcsisse des zones
        xMid = xMidForZones()

        '*****************************************************************************
        'définition et remplissage du RECTANGLE NOIR texte
        'ecart entre la zone de saisie et la police au sein du quadrillage
        '*****************************************************************************
        '------------------------------------------------------------------
        'WText : largeur de la police

        'hauteur de la police
        HFont = MyGr.MeasureString("X", MyFont).Height

        'on met un 'écart' entre le haut et le bas de la zone de saisie
        ecartText = (HText - HFont) / 2.0F

        'on calcule l'ordonnée du centre de la zone de saisie
        yMid = yTopRef + yTop + ecart + ecartText

        'on calcule l'abcisse d'affichage des zones
        xLeftZone = xLeft + 2.0F * IePNormal

        ' With no zones this loop does not run, so the infinite ecart from dividing by zero is
        ' never used.
        For iter = 0 To i - 1

            '*********************************************************************************************************
            '*********************************************************************************************************
            'IMPORTANT : L'AFFICHAGE DE LA POLICE MARCHE UNIQUEMENT SI L'ORIGINE EST CELLE DU QUADRILLAGE
            '*********************************************************************************************************
            '*********************************************************************************************************

            WText = MyGr.MeasureString(Zones(iter).Text, MyFont).Width
            ' Text is centred on xMid with no clipping. A text wider than the zone spills over its
            ' edges.
            Using ZoneBrush As New SolidBrush(Zones(iter).ForeClr)
                MyGr.DrawString(Zones(iter).Text, MyFont, ZoneBrush, _
                                xMid - WText / 2.0F, yMid)
            End Using

            'sauvegarde des coordonnees: seulement si on doit utiliser la zone de saisie ?
            'Les coordonnées visent à repérer la zone de saisie
            Zones(iter).xLeft = xLeftZone
            ' The stored rectangle is the text box area, not the text extent. ecartText, the
            ' half-difference between HText and the font height, is taken back off. For example,
            ' HText 20 and font height 14 give 3.
            Zones(iter).yTop = yMid - ecartText
            Zones(iter).Height = HText
            Zones(iter).Width = WZone

            'update ordonnee du centre
            yMid = yMid + HText + 2.0F * ecart
        Next
    End Sub

    '*********************************************************************************************************************************
    ' DESSIN DES BORDURES
    '*********************************************************************************************************************************
    Private Sub DrawBordures(ByVal MyGr As Graphics, ByVal yTopRef As Single)
        Dim MyPen As Pen
        Dim TemplBordCell As Integer
        'on crée le crayon
        MyPen = New Pen(ClrBordNormal, IePNormal)
        ' The checks must stay in descending order, 8, 4, 2, 1, because each one subtracts its
        ' flag before the smaller flags are tested.
        TemplBordCell = BordCell
        'snippet non efficace
        If (TemplBordCell >= 8) Then
            MyGr.DrawLine(MyPen, xLeft,
                    yTopRef + yTop + Height, xLeft +
                     Width, yTopRef + yTop + Height)
            TemplBordCell = TemplBordCell - 8
        End If

        If (TemplBordCell >= 4) Then
            MyGr.DrawLine(MyPen, xLeft + Width, yTopRef + yTop, xLeft +
                      Width, yTopRef + yTop + Height)
            TemplBordCell = TemplBordCell - 4
        End If

        If (TemplBordCell >= 2) Then
            MyGr.DrawLine(MyPen, xLeft, yTopRef + yTop, xLeft +
                     Width, yTopRef + yTop)
            TemplBordCell = TemplBordCell - 2
        End If

        If (TemplBordCell >= 1) Then
            MyGr.DrawLine(MyPen, xLeft, yTopRef + yTop, xLeft, yTopRef + yTop +
                      Height)

        End If

        MyPen.Dispose()
    End Sub
    '*********************************************************************************************************************************
    ' DESSIN DES BOUTONS
    '*********************************************************************************************************************************
    Public Sub DrawButtons(ByVal MyGr As Graphics, ByVal yTopRef As Single)
        ' Buttons are centred vertically the same way as zones. For example, Height 60, border 1
        ' and two buttons of 20 give ecart = (60 - 2 - 40) / 4 = 4.5, so the tops are at 4.5 and
        ' 33. With no buttons the loop is skipped.
        Dim i As Integer
        Dim ecart As Single, yMid As Single, WBtn As Single

        'i est le nombre de boutons
        i = Buttons.Count

        'variables preparation du dessin des boutons
        WBtn = CoteBtn

        'ecart pour avoir les bouttons au centre de la cellule
        'i * WBtn : ordonnées de tous les boutons
        ecart = (Height - 2.0F * IePNormal - i * WBtn) / (2 * i)

        'initialisation du y pour le dessin du premier bouton
        yMid = yTopRef + yTop + ecart

        ' Each button's yTop is stored here in grid coordinates including yTopRef, which
        ' IsSourisOnMe relies on.
        For iter As Integer = 0 To i - 1
            'geometrie du bouton
            Buttons(iter).yTop = yMid

            'dessin du bouton
            Buttons(iter).Draw(MyGr, CoteBtn)

            'update ordonee du bouton
            yMid = yMid + WBtn + 2.0F * ecart
        Next
    End Sub

End Class
