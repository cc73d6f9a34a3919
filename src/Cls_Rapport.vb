''' <summary>
''' Calculation report. Mod_NoteDeCalcul writes it as pages of markup lines, counting the lines and
''' breaking the pages itself; this class keeps the pages, draws one page and gives the text.
''' On a page, positions and sizes are in units of 1/100 of the page width; the page is RAPPORTA4
''' times as high as wide and holds MAXLIGNEPPAG lines between the header and the footer.
''' </summary>
Public Class Cls_Rapport

    ''' <summary>
    ''' Lines used on the current page, counted by Mod_NoteDeCalcul only.
    ''' </summary>
    Public nbLignes As Single
    ''' <summary>
    ''' Page 1 is a cover page: titles in the middle, identification block, no header.
    ''' </summary>
    Public lPageGarde As Boolean
    Public EntetePrincipal As String = ""
    Public EnteteSecond As String = ""
    Public FootNote As String = ""
    ''' <summary>
    ''' Identification block of the cover page: 5 lines of label (0) and value (1).
    ''' </summary>
    Public EtiquetteLigne(4, 1) As String

    ''' <summary>
    ''' Piece of a line in one style. Tab is the tab stop where the piece starts (units from the start
    ''' of the line or of the cell; a stop already passed follows the text), -1 when it follows the
    ''' previous piece. Titre: 0 text, 1 to 3 title level
    ''' (\W0n), 10 + n cover title (\TIn). Script: 1 superscript (\+), -1 subscript (\-).
    ''' </summary>
    Public Structure Segment
        Public Texte As String
        Public Tab As Single
        Public Gras, Italique, Symbole As Boolean
        Public Couleur, Script, Titre As Integer
    End Structure

    Private Pages As New List(Of List(Of String))
    Private NomPolice As String
    Private TaillePolice As Single           ' hauteur des caractères (unités)
    Private MargeX, MargeY As Single         ' marges de la page (unités)

    ' Couleurs \0, \1, \2 (enumCouleur)
    Private Couleurs() As Color = {Color.Black, AMOrangeAM, AMBlueAM}
    ' Lettres grecques de la police symbole pour a..z
    Private Const GRECQUES As String = "αβχδεφγηιϕκλμνοπθρστυϖωξψζ"
    ' Retrait d'un niveau de titre, de \TWn et de \T seul (unités)
    Private Const DECALAGE As Single = 3
    Private Fmt As New StringFormat(StringFormat.GenericTypographic) With {.FormatFlags = StringFormatFlags.MeasureTrailingSpaces}

    Public Sub New(ByVal Police As String, ByVal Taille As Single, ByVal MargeH As Single, ByVal MargeV As Single)
        NomPolice = Police
        TaillePolice = Taille
        MargeX = MargeH
        MargeY = MargeV
    End Sub

#Region "Ecriture"
    Public ReadOnly Property NombrePages As Integer
        Get
            Return Pages.Count
        End Get
    End Property

    Public Sub AddLigneInRapport(ByVal Ligne As String)
        Pages(Pages.Count - 1).Add(Ligne)
    End Sub

    Public Sub SauteLigne()
        AddLigneInRapport("")
    End Sub

    ''' <summary>
    ''' Starts a new page, unless the current one is still empty: the generator often breaks at the
    ''' end of a section and again at the start of the next one.
    ''' </summary>
    Public Sub SautePage()
        If Pages.Count = 0 OrElse Pages(Pages.Count - 1).Count > 0 Then Pages.Add(New List(Of String))
    End Sub

    Public Sub Clear()
        Pages.Clear()
        nbLignes = 0
        lPageGarde = False
    End Sub

    Public Sub Dispose()
        Clear()
        Fmt.Dispose()
    End Sub

    ''' <summary>
    ''' Appends the report's text to Lines: a line per text line or table row (cells separated by
    ''' tabs), charts left out, an empty line after each page.
    ''' </summary>
    Public Sub EcrireNote(ByVal Lines As List(Of String))
        Dim Etat As New Segment
        Dim Rangee As String = Nothing

        For iPage As Integer = 0 To Pages.Count - 1
            For Each Ligne As String In Pages(iPage)
                If Ligne.StartsWith("CELL ") Or Ligne.StartsWith("CELF ") Then
                    Rangee &= vbTab & TexteSeul(Ligne.Substring(Ligne.IndexOf(" :") + 2), Etat)
                    Continue For
                End If
                If Rangee IsNot Nothing Then Lines.Add(Rangee.Substring(1))
                Rangee = Nothing
                If Ligne.StartsWith("LTAB ") Then
                    Rangee = ""
                ElseIf Not (Ligne.StartsWith("\TABLEAU") Or Ligne.StartsWith("\ETA") Or Ligne.StartsWith("\IMG") Or Ligne.StartsWith("\RAD")) Then
                    Lines.Add(TexteSeul(Ligne, Etat))
                End If
            Next
            If iPage = 0 And lPageGarde Then
                For i As Integer = 0 To 4
                    Lines.Add(EtiquetteLigne(i, 0) & " " & EtiquetteLigne(i, 1))
                Next
            End If
            Lines.Add("")
        Next
    End Sub
#End Region

#Region "Lecture du balisage"
    ''' <summary>
    ''' Reads one markup line into pieces. Etat holds the style on entry and keeps it on exit, so
    ''' bold (\G \g), italic (\I \i), colour (\0 \1 \2), symbol font (\S \s) and script (\+ \- \=)
    ''' carry over to the next line; a title does not. Tabs: \Tdd (two digits), \TWn (text of title
    ''' level n), \T alone (one step). \NOS is read by the caller.
    ''' </summary>
    Public Function LitSegments(ByVal Ligne As String, ByRef Etat As Segment) As List(Of Segment)
        Dim Res As New List(Of Segment)
        Dim i As Integer = 0
        Dim Code As Char

        Etat.Texte = ""
        Etat.Tab = -1
        Do While i < Ligne.Length
            If Ligne(i) <> "\"c Or i = Ligne.Length - 1 Then
                Etat.Texte &= Ligne(i)
                i += 1
                Continue Do
            End If
            If Etat.Texte <> "" Or Etat.Tab >= 0 Then Res.Add(Etat)
            Etat.Texte = ""
            Etat.Tab = -1
            Code = Ligne(i + 1)
            i += 2
            Select Case Code
                Case "G"c, "g"c : Etat.Gras = (Code = "G"c)
                Case "I"c, "i"c : Etat.Italique = (Code = "I"c)
                Case "S"c, "s"c : Etat.Symbole = (Code = "S"c)
                Case "+"c : Etat.Script = 1
                Case "-"c : Etat.Script = -1
                Case "="c : Etat.Script = 0
                Case "0"c To "9"c : Etat.Couleur = Val(Code)
                Case "W"c
                    Etat.Titre = Val(Mid(Ligne, i + 2, 1))
                    i += 2
                Case "N"c
                    i += 2
                Case "T"c
                    If Mid(Ligne, i + 1, 2) Like "W#" Then
                        Etat.Tab = DECALAGE * Val(Mid(Ligne, i + 2, 1))
                        i += 2
                    ElseIf Mid(Ligne, i + 1, 2) Like "I#" Then
                        Etat.Titre = 10 + Val(Mid(Ligne, i + 2, 1))
                        i += 2
                    ElseIf Mid(Ligne, i + 1, 2) Like "##" Then
                        Etat.Tab = Val(Mid(Ligne, i + 1, 2))
                        i += 2
                    Else
                        Etat.Tab = DECALAGE
                    End If
                Case Else
                    Etat.Texte = "\" & Code
            End Select
        Loop
        If Etat.Texte <> "" Or Etat.Tab >= 0 Then Res.Add(Etat)
        Etat.Texte = ""
        Etat.Tab = -1
        Etat.Titre = 0
        Return Res
    End Function

    ''' <summary>
    ''' Reads "CELL width borders position :text" (CELF: the same on a grey ground). The width is in
    ''' the current culture, the borders are the bits of Cls_Cellule.BordCell, the position a ClePos
    ''' code. Returns the text.
    ''' </summary>
    Private Function LitCellule(ByVal Ligne As String, ByRef Largeur As Single, ByRef Bordure As Integer, ByRef Position As PositionTexteInCell) As String
        Dim iTexte As Integer = Ligne.IndexOf(" :")
        Dim Mots() As String = Ligne.Substring(0, iTexte).Split(" "c)

        Largeur = CSng(Mots(1))
        Bordure = CInt(Mots(2))
        Position = ClePos.First(Function(P) P.Value = Mots(3)).Key
        Return Ligne.Substring(iTexte + 2)
    End Function

    Private Function TexteSeul(ByVal Ligne As String, ByRef Etat As Segment) As String
        If Ligne.StartsWith("\JUY") Then Ligne = Ligne.Split({"\"c}, 5)(4)
        Return String.Concat(LitSegments(Ligne, Etat).Select(Function(S) If(S.Tab >= 0, vbTab, "") & TexteSegment(S))).Trim
    End Function

    Private Function TexteSegment(ByVal S As Segment) As String
        If Not S.Symbole Then Return S.Texte
        Return String.Concat(S.Texte.Select(Function(c) If(c >= "a"c And c <= "z"c, GRECQUES(AscW(c) - 97), c)))
    End Function
#End Region

#Region "Dessin"
    Private Function Facteur(ByVal Titre As Integer) As Single
        Select Case Titre
            Case 1 : Return 1.4F
            Case 2 : Return 1.25F
            Case 3 : Return 1.1F
            Case 10 : Return 2.4F
            Case 11 : Return 1.7F
        End Select
        Return 1
    End Function

    Private Function PoliceSegment(ByVal S As Segment, ByVal u As Single) As Font
        Dim Style As FontStyle = FontStyle.Regular

        If S.Gras Or S.Titre > 0 Then Style = Style Or FontStyle.Bold
        If S.Italique Then Style = Style Or FontStyle.Italic
        Return New Font(NomPolice, TaillePolice * Facteur(S.Titre) * If(S.Script = 0, 1, 0.7F) * u, Style, GraphicsUnit.Pixel)
    End Function

    ''' <summary>
    ''' Width in pixels of the pieces placed from x0 (pixels); drawn with their top at y when lDessin.
    ''' </summary>
    Private Function DessineSegments(ByVal MyGr As Graphics, ByVal Segs As List(Of Segment), ByVal x0 As Single, ByVal y As Single, ByVal u As Single, ByVal lDessin As Boolean) As Single
        Dim x As Single = x0

        For Each S As Segment In Segs
            ' Une tabulation déjà dépassée laisse un demi-caractère après le texte qui précède
            If S.Tab >= 0 Then x = Math.Max(x + If(x > x0, 0.5F * TaillePolice * u, 0), x0 + S.Tab * u)
            Using F As Font = PoliceSegment(S, u), Pinceau As New SolidBrush(Couleurs(S.Couleur))
                If lDessin Then MyGr.DrawString(TexteSegment(S), F, Pinceau, x, y + If(S.Script = 1, -0.05F, If(S.Script = -1, 0.45F, 0)) * TaillePolice * u, Fmt)
                x += MyGr.MeasureString(TexteSegment(S), F, PointF.Empty, Fmt).Width
            End Using
        Next
        Return x - x0
    End Function

    ''' <summary>
    ''' Draws a justified paragraph between x0 and x1 (pixels) in the style of its first piece and
    ''' returns its number of lines.
    ''' </summary>
    Private Function DessineParagraphe(ByVal MyGr As Graphics, ByVal Segs As List(Of Segment), ByVal x0 As Single, ByVal x1 As Single, ByVal y As Single, ByVal u As Single, ByVal hL As Single) As Integer
        Dim Mots() As String = String.Concat(Segs.Select(Function(S) TexteSegment(S))).Split(" "c)
        Dim Ligne As New List(Of String)
        Dim wMots, Espace, x As Single
        Dim nb As Integer = 0

        If Segs.Count = 0 Then Return 1
        Using F As Font = PoliceSegment(Segs(0), u), Pinceau As New SolidBrush(Couleurs(Segs(0).Couleur))
            Dim Mesure = Function(M As String) MyGr.MeasureString(M, F, PointF.Empty, Fmt).Width
            For i As Integer = 0 To Mots.Length
                If i = Mots.Length OrElse (Ligne.Count > 0 AndAlso wMots + Mesure(Mots(i)) + Mesure(" ") * Ligne.Count > x1 - x0) Then
                    ' La dernière ligne garde des espaces simples, les autres remplissent la largeur
                    Espace = If(i < Mots.Length And Ligne.Count > 1, (x1 - x0 - wMots) / (Ligne.Count - 1), Mesure(" "))
                    x = x0
                    For Each M As String In Ligne
                        MyGr.DrawString(M, F, Pinceau, x, y + nb * hL, Fmt)
                        x += Mesure(M) + Espace
                    Next
                    nb += 1
                    Ligne.Clear()
                    wMots = 0
                End If
                If i < Mots.Length Then
                    Ligne.Add(Mots(i))
                    wMots += Mesure(Mots(i))
                End If
            Next
        End Using
        Return nb
    End Function

    ''' <summary>
    ''' Draws page NumPage (1 to NombrePages), Largeur pixels wide, from (0, 0) of MyGr. Charts are
    ''' drawn from tabStructures as they are now, without mouse areas.
    ''' </summary>
    Public Sub DessinePage(ByVal MyGr As Graphics, ByVal NumPage As Integer, ByVal Largeur As Single)
        Dim u As Single = Largeur / 100                                     ' pixels par unité
        Dim hPage As Single = 100 * RAPPORTA4
        Dim hL As Single = (hPage - 2 * MargeY) / (MAXLIGNEPPAG + 6)        ' hauteur d'une ligne (unités)
        Dim y As Single = MargeY + 3 * hL
        Dim Etat As New Segment
        Dim Segs As List(Of Segment)
        Dim Mots() As String
        Dim xTab, xCell, hRangee, wCell, hLigne, x0 As Single
        Dim Bord As Integer
        Dim Pos As PositionTexteInCell
        Dim R As RectangleF
        Dim Epais As New Pen(Color.Black, 2)
        Dim lGarde As Boolean = lPageGarde And NumPage = 1

        MyGr.Clear(Color.White)
        MyGr.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
        Using F As New Font(NomPolice, TaillePolice * u, FontStyle.Regular, GraphicsUnit.Pixel), FG As New Font(NomPolice, TaillePolice * u, FontStyle.Bold, GraphicsUnit.Pixel)
            If lGarde Then
                y = 0.3F * hPage
                For i As Integer = 0 To 4
                    MyGr.DrawString(EtiquetteLigne(i, 0), FG, Brushes.Black, (MargeX + 12) * u, (0.65F * hPage + 1.5F * i * hL) * u)
                    MyGr.DrawString(EtiquetteLigne(i, 1), F, Brushes.Black, (MargeX + 32) * u, (0.65F * hPage + 1.5F * i * hL) * u)
                Next
            Else
                MyGr.DrawString(EntetePrincipal, FG, Brushes.Black, MargeX * u, MargeY * u)
                MyGr.DrawString(EnteteSecond, F, Brushes.Black, MargeX * u, (MargeY + hL) * u)
                MyGr.DrawLine(Pens.Black, MargeX * u, (MargeY + 2.3F * hL) * u, (100 - MargeX) * u, (MargeY + 2.3F * hL) * u)
                MyGr.DrawLine(Pens.Black, MargeX * u, (hPage - MargeY - 2 * hL) * u, (100 - MargeX) * u, (hPage - MargeY - 2 * hL) * u)
                MyGr.DrawString(FootNote, F, Brushes.Black, MargeX * u, (hPage - MargeY - 1.6F * hL) * u)
                Dim strPage As String = NumPage & " / " & NombrePages
                MyGr.DrawString(strPage, F, Brushes.Black, (100 - MargeX) * u - MyGr.MeasureString(strPage, F).Width, (hPage - MargeY - 1.6F * hL) * u)
            End If
        End Using

        For Each Ligne As String In Pages(NumPage - 1)
            Mots = Ligne.Split(" "c)
            Select Case Mots(0)
                Case "\TABLEAU"
                    xTab = MargeX + CSng(Mots(1))
                    y += hL
                Case "LTAB"
                    ' LTAB n h [L=largeur] [FOND] [BSUP] [BINF] : la rangée précédente est finie
                    y += hRangee
                    hRangee = CSng(Mots(2)) * hL
                    xCell = xTab
                    R = New RectangleF(xTab * u, y * u, If(Ligne.Contains(" L="), CSng(Mots(3).Substring(2)), 0) * u, hRangee * u)
                    If Mots.Contains("FOND") Then MyGr.FillRectangle(Brushes.Gainsboro, R)
                    If Mots.Contains("BSUP") Then MyGr.DrawLine(Epais, R.Left, R.Top, R.Right, R.Top)
                    If Mots.Contains("BINF") Then MyGr.DrawLine(Epais, R.Left, R.Bottom, R.Right, R.Bottom)
                Case "CELL", "CELF"
                    Segs = LitSegments(LitCellule(Ligne, wCell, Bord, Pos), Etat)
                    R = New RectangleF(xCell * u, y * u, wCell * u, hRangee * u)
                    If Mots(0) = "CELF" Then MyGr.FillRectangle(Brushes.Gainsboro, R)
                    ' Bordures : 8 bas, 4 droite, 2 haut, 1 gauche
                    If (Bord And 8) <> 0 Then MyGr.DrawLine(Pens.Black, R.Left, R.Bottom, R.Right, R.Bottom)
                    If (Bord And 4) <> 0 Then MyGr.DrawLine(Pens.Black, R.Right, R.Top, R.Right, R.Bottom)
                    If (Bord And 2) <> 0 Then MyGr.DrawLine(Pens.Black, R.Left, R.Top, R.Right, R.Top)
                    If (Bord And 1) <> 0 Then MyGr.DrawLine(Pens.Black, R.Left, R.Top, R.Left, R.Bottom)
                    Select Case Pos
                        Case PositionTexteInCell.Gauche : x0 = R.Left + 0.5F * u
                        Case PositionTexteInCell.Droite : x0 = R.Right - 0.5F * u - DessineSegments(MyGr, Segs, 0, 0, u, False)
                        Case Else : x0 = R.Left + (R.Width - DessineSegments(MyGr, Segs, 0, 0, u, False)) / 2
                    End Select
                    If Pos = PositionTexteInCell.CentreBas Then
                        DessineSegments(MyGr, Segs, x0, R.Bottom - 1.2F * TaillePolice * u, u, True)
                    Else
                        DessineSegments(MyGr, Segs, x0, R.Top + (R.Height - 1.15F * TaillePolice * u) / 2, u, True)
                    End If
                    xCell += wCell
                Case "\ETA"
                    y += hRangee
                    hRangee = 0
                Case "\IMG"
                    ' \IMG impact x largeur hauteur : graphique en barres de l'impact
                    Dim TypeI As Enu_TypeImpact
                    If [Enum].TryParse(Mots(1), TypeI) Then
                        Dim Options As struc_OptionsDessin
                        Dim lDisplay As New Dictionary(Of Enu_Phase, Boolean)
                        InitialiseOptionsDessins(Options)
                        For Each Phase As Enu_Phase In [Enum].GetValues(GetType(Enu_Phase))
                            lDisplay.Add(Phase, Phase >= Enu_Phase.ModuleA)
                        Next
                        DrawMultiGrapheNewResults(MyGr, CSng(Mots(3)) * u, CSng(Mots(4)) * u, (MargeX + CSng(Mots(2))) * u, y * u, TypeI, -1, NbSolutions, NomPolice, Options, lDisplay, False)
                    End If
                    y += CSng(Mots(4))
                Case "\RAD"
                    ' \RAD BATn x largeur hauteur : graphique radial de la solution n
                    Dim MyGraphique As New Class_GraphiqueRadial(New Size(CInt(CSng(Mots(3)) * u), CInt(CSng(Mots(4)) * u)), New Point(0, 0))
                    Dim MyStream As New IO.MemoryStream
                    GenereGrapheRadial(CInt(Mots(1).Substring(3)), MyGraphique)
                    MyGraphique.Graph.SaveImage(MyStream, System.Drawing.Imaging.ImageFormat.Bmp)
                    Using MyBitMap As New Bitmap(MyStream)
                        MyGr.DrawImage(MyBitMap, (MargeX + CSng(Mots(2))) * u, y * u, CSng(Mots(3)) * u, CSng(Mots(4)) * u)
                    End Using
                    MyGraphique.Graph.Dispose()
                    MyStream.Dispose()
                    y += CSng(Mots(4))
                Case Else
                    If Ligne.StartsWith("\JUY") Then
                        ' \JUY\gauche\droite\texte : paragraphe justifié entre les deux retraits
                        Mots = Ligne.Split({"\"c}, 5)
                        Segs = LitSegments(Mots(4), Etat)
                        y += hL * DessineParagraphe(MyGr, Segs, (MargeX + CSng(Mots(2))) * u, (100 - MargeX - CSng(Mots(3))) * u, y * u, u, hL * u)
                        Continue For
                    End If
                    Segs = LitSegments(Ligne, Etat)
                    Dim Titre As Integer = If(Segs.Count > 0, Segs.Max(Function(S) S.Titre), 0)
                    ' Hauteurs comptées par Mod_NoteDeCalcul : titre n 1 + 1/n lignes, titre de garde
                    ' \TI0 3 lignes, \TI1 1 ligne
                    hLigne = If(Titre >= 10, 3 - 2 * (Titre - 10), If(Titre > 0, 1 + 1 / Titre, 1))
                    If Titre >= 10 Then
                        x0 = (Largeur - DessineSegments(MyGr, Segs, 0, 0, u, False)) / 2
                    Else
                        x0 = (MargeX + If(Titre > 0, (Titre - 1) * DECALAGE, 0)) * u
                    End If
                    DessineSegments(MyGr, Segs, x0, (y + (hLigne * hL - 1.15F * TaillePolice * Facteur(Titre)) / 2) * u, u, True)
                    ' \NOS : la ligne suivante s'écrit sur la même ligne
                    If Not Ligne.Contains("\NOS") Then y += hLigne * hL
            End Select
        Next
        Epais.Dispose()
    End Sub
#End Region

End Class
