' Copies, prints and draws the post-processing results for whichever view AffShow selects: the bar
' chart, the results table or the radial charts. The copy and print paths reuse the screen drawing
' routines. DrawMultiGrapheNewResults draws charts, and DrawTableResults draws the table for one
' or two solutions through DrawTableResults1SolutionNew. The table drawer writes its height into
' yMaxTable through a ByRef argument. GestionVScrollPost sizes the scroll bar from that height,
' and the scroll handler turns the bar position into yTopTable for the next draw. The owner-draw
' handlers paint list and combo items, using ClrButtonActif for the selected one.
Imports System.IO
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing

Partial Public Class Frm_Main
    Inherits System.Windows.Forms.Form

#Region "Declarations"
    ' Objet : Fichier contenant la declaration et le dimensionnement des variables
    '*******************************************************************

#End Region

#Region "Export des résultats"
    '*******************************************************************
    Private Sub lnk_CopierImage_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnk_CopierImage.LinkClicked
        ' Objet : Gestion du lien lnk_CopierImage (Copie image 
        '*******************************************************************
        Dim respour As Image, rectdim As New System.Drawing.Size(img_Post.Width, img_Post.Height), MyGr2 As Graphics

        ' The bitmap takes the picture box size, so the copied chart or table has the same layout
        ' as on screen.
        respour = New Bitmap(rectdim.Width, rectdim.Height)

        ' Only these three AffShow values put something on the clipboard. The confirmation message
        ' below is shown whatever the value.
        Select Case AffShow
            Case Enu_ShowResult.Graphique
                MyGr2 = Graphics.FromImage(respour)
                ' A new Bitmap starts fully transparent, so it is cleared to white to give a
                ' pasted image a solid background.
                MyGr2.Clear(Color.White)
                DrawMultiGrapheNewResults(MyGr2, img_Post.ClientRectangle.Width, img_Post.ClientRectangle.Height, _
                                          0.0F, 0.0F, AffType, -1, NbSolutions, txt_BuildingAreaDefA.Font.Name, _
                                          OptionsBarChart, lDisplay, True)
                ' The image is placed on the clipboard before its Graphics is disposed. The bitmap
                ' stays alive, since the clipboard may keep it rather than a copy.
                My.Computer.Clipboard.SetImage(respour)
                MyGr2.Dispose()
            Case Enu_ShowResult.Tableau
                MyGr2 = Graphics.FromImage(respour)
                MyGr2.Clear(Color.White)
                ' DrawTableResults draws from the current yTopTable, so a scrolled table is copied
                ' as it is scrolled.
                DrawTableResults(MyGr2, rectdim.Width, rectdim.Height, NbSolutions)
                My.Computer.Clipboard.SetImage(respour)
                MyGr2.Dispose()
            Case Enu_ShowResult.GraphiqueRadial
                Dim ResIn As Bitmap
                Dim ResIn2 As Bitmap
                Dim Ms As MemoryStream

                Ms = New MemoryStream
                ' The radial chart comes from the on-screen chart object: it is saved as BMP into
                ' a memory stream and read back as a Bitmap.
                GraphiqueSolA.Graph.SaveImage(Ms, System.Drawing.Imaging.ImageFormat.Bmp)
                ResIn = New Bitmap(Ms)
                ' The single chart goes on the clipboard first. With two solutions it is replaced
                ' below by the combined image.
                My.Computer.Clipboard.SetImage(ResIn)

                If NbSolutions = 2 Then
                    Dim MyBitMap As Bitmap
                    Dim MyGr As Graphics
                    Dim MaxWidth As Integer
                    Dim MaxHeight As Integer

                    Dim Ms2 As MemoryStream

                    Ms2 = New MemoryStream
                    GraphiqueSolB.Graph.SaveImage(Ms2, System.Drawing.Imaging.ImageFormat.Bmp)
                    ResIn2 = New Bitmap(Ms2)


                    ' The two charts are placed side by side, and the height follows solution A's
                    ' chart. For example, two 400x300 charts give an 800x300 image, with B drawn
                    ' from x = 400.
                    MaxWidth = ResIn.Width + ResIn2.Width
                    MaxHeight = ResIn.Height
                    ' The combined bitmap uses solution A's pixel format.
                    MyBitMap = New Bitmap(MaxWidth, MaxHeight, ResIn.PixelFormat)

                    MyGr = Graphics.FromImage(MyBitMap)
                    MyGr.DrawImage(ResIn, New Point(0, 0))
                    MyGr.DrawImage(ResIn2, New Point(ResIn.Width, 0))

                    My.Computer.Clipboard.SetImage(MyBitMap)
                End If
        End Select
        MessageBox.Show(strPictureToClipboard, strMsgBoxTitle, MessageBoxButtons.OK)
    End Sub

    Private Sub lnk_Export_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnk_Export.LinkClicked
        ' Objet : Gestion du lien lnk_Export (Copie des données)
        '*******************************************************************

        CopyResultsToClipBoard()
        ' The message follows the text copy, the same way the image copy ends.
        MessageBox.Show(strDataToClipboard, strMsgBoxTitle, MessageBoxButtons.OK)

    End Sub

    Private Sub lnk_Imprimer_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnk_Imprimer.LinkClicked
        ' Objet : Gestion du lien lnk_imprimer (imprimer le resultat affichee)
        '*******************************************************************

        ImprimerImageAffichee()

    End Sub

    ''' <summary>
    ''' Fills the clipboard with the tab-separated text from GetResultsInBufferNew, so it can be
    ''' pasted into a spreadsheet.
    ''' </summary>
    Private Sub CopyResultsToClipBoard()
        ' Objet : Copie des résultats dans le ClipBoard
        ' Pour ensuite exportation dans un logiciel type Excel  xp
        '*******************************************************************
        Dim strresultat As String

        ' Génération de la chaine de caractère issue des résultats
        strresultat = GetResultsInBufferNew()
        Clipboard.Clear()
        Clipboard.SetText(strresultat)

    End Sub

    ''' <summary>
    ''' Builds a two-column text table. The first column holds "phase - category" labels. The second
    ''' column holds the values of the impact selected in lst_type_ComboBox for solution 0,
    ''' formatted by GetStringInUnit. Rows 0 and 1 carry the impact name and its unit in the second
    ''' column.
    ''' </summary>
    Private Function GetResultsInBufferNew() As String
        '   Objet : Récupération dans une chaine de caractères le résultat d'analyse environnementale
        '                 correspondant des résultats
        '*******************************************************************
        Dim cpImpact As Integer
        Dim cpImpactTot As Integer
        ' Matres holds one impact dictionary per solution, and lColMat holds one category list per
        ' phase slot. InitialiseImpactAffichage fills both, along with the list of phases to show.
        Dim Matres As Dictionary(Of Enu_TypeImpact, Dictionary(Of Enu_Phase, Dictionary(Of Enu_CategorieAffichage, Double)))()
        Dim lColMat As List(Of Enu_CategorieAffichage)()
        Dim I As Integer
        Dim j As Integer
        Dim k As Integer
        Dim l As Integer
        Dim m As Integer
        Dim n As Integer
        Dim lPhase As List(Of Enu_Phase)
        Dim respour As String = ""
        ' Two solution slots and six phase slots are allocated. The six lists are created before
        ' the call, so the initialiser receives existing lists to fill.
        ReDim Matres(1)
        ReDim lColMat(5)
        lPhase = New List(Of Enu_Phase)
        Dim mat1(,) As Object
        Dim cpt As Integer = 1

        respour = vbLf + vbLf

        lColMat(0) = New List(Of Enu_CategorieAffichage)
        lColMat(1) = New List(Of Enu_CategorieAffichage)
        lColMat(2) = New List(Of Enu_CategorieAffichage)
        lColMat(3) = New List(Of Enu_CategorieAffichage)
        lColMat(4) = New List(Of Enu_CategorieAffichage)
        lColMat(5) = New List(Of Enu_CategorieAffichage)

        InitialiseImpactAffichage(Matres, lPhase, lColMat)

        cpImpactTot = 0
        ' Rows 0 and 1 hold the impact name and its unit, as the table header on screen.
        cpImpact = 2
        For j = 0 To lPhase.Count - 1
            cpImpactTot = cpImpactTot + lColMat(j).Count
        Next
        ' The upper bound is two header rows plus phases times categories. For example, 3 phases
        ' of 4 categories give an upper bound of 13: rows 0 and 1 are headers and rows 2 to 13
        ' hold the 12 entries.
        ReDim mat1(lPhase.Count * lColMat(0).Count + 1, 1)

        For j = 0 To lPhase.Count - 1
            For l = 0 To lColMat(j).Count - 1
                ' The label and value loops run in the same phase and category order, so each
                ' value lands in the row of its label.
                mat1(cpImpact, 0) = strResPhase(lPhase(j)) & " - " & strCategorieAff(lColMat(j)(l))
                cpImpact = cpImpact + 1
            Next
        Next
        ' The counter is reset to 2 so the value loop fills the same rows as the label loop.
        cpImpact = 2

        ' Column 0 of the two header rows stays Nothing, which concatenates as empty text.
        mat1(0, 1) = lst_type_ComboBox.SelectedItem.ToString
        mat1(1, 1) = "(" & tabUnit(lst_type_ComboBox.SelectedIndex) & ")"
        For j = 0 To lPhase.Count - 1
            For l = 0 To lColMat(j).Count - 1
                ' Values are read from Matres(0) only, so the export carries the first solution's
                ' figures.
                mat1(cpImpact, 1) = GetStringInUnit(Matres(0)(lst_type_ComboBox.SelectedIndex + 2)(lPhase(j))(lColMat(j)(l)), _
                        lst_type_ComboBox.SelectedIndex + 13, False, False)
                cpImpact = cpImpact + 1
            Next

        Next

        respour = ""
        ' Each cell is followed by a tab, including the last cell of a row, and rows are joined by
        ' line feeds with none after the last. For example, a row "A - X" / "12.3" becomes "A -
        ' X", tab, "12.3", tab, then a line feed.
        For m = 0 To mat1.GetUpperBound(0)
            For n = 0 To 1
                respour = respour & mat1(m, n)
                respour = respour & vbTab
            Next
            If m < mat1.GetUpperBound(0) Then
                respour = respour & vbLf
            End If
        Next

        GetResultsInBufferNew = respour

    End Function

    ''' <summary>
    ''' Shows the print dialog and, on OK, prints PrintDoc. This raises PrintDoc_PrintPage, which
    ''' draws the current view on one page. Any exception from the dialog or the print is caught and
    ''' discarded.
    ''' </summary>
    Private Sub ImprimerImageAffichee()

        ' Objet : Impression de l'image affichée
        '*******************************************************************
        Try

            ' The page range is fixed to 1..1 because PrintDoc_PrintPage always draws a single
            ' page.
            PdiaMain.AllowSomePages = True
            PdiaMain.AllowCurrentPage = True
            PdiaMain.AllowPrintToFile = False
            PdiaMain.PrinterSettings.MinimumPage = 1
            PdiaMain.PrinterSettings.MaximumPage = 1
            PdiaMain.PrinterSettings.FromPage = 1
            PdiaMain.PrinterSettings.ToPage = 1


            Dim rep As DialogResult = PdiaMain.ShowDialog

            If (rep = Windows.Forms.DialogResult.OK) Then
                ' The printer chosen in the dialog is copied onto the document, and the page range
                ' is set back to page 1.
                PrintDoc.PrinterSettings = PdiaMain.PrinterSettings
                PrintDoc.PrinterSettings.FromPage = 1
                PrintDoc.PrinterSettings.ToPage = 1
                PrintDoc.Print()
            End If

        Catch ex As Exception

            ' Nothing.......

        End Try

    End Sub

    ''' <summary>
    ''' Fits the picture box's aspect ratio into the page, then draws the current view onto the
    ''' printer's Graphics.
    ''' </summary>
    Private Sub PrintDoc_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDoc.PrintPage
        '   Objet : Edition du document pour impression
        '*******************************************************************

        Dim Ratio As Single
        Dim RatioImage As Single
        Dim wPh As Single
        Dim hPh As Single
        Dim pWi As Single
        Dim pHi As Single
        Dim MyBitMap As Bitmap
        Dim MyGraphique As Class_GraphiqueRadial
        Dim MyPoint As Point
        Dim SizeOk As Size
        Dim MyStream As MemoryStream

        wPh = e.PageBounds.Width
        hPh = e.PageBounds.Height
        ' For example, a page of 850x1100 gives Ratio 0.77, and a picture of 800x600 gives
        ' RatioImage 1.33. The page is narrower than the image, so the width is limited: pWi = 850
        ' and pHi = 850 / 1.33 = 637.5.
        Ratio = wPh / hPh
        RatioImage = img_Post.ClientRectangle.Width / img_Post.ClientRectangle.Height

        If Ratio > RatioImage Then
            pHi = hPh
            pWi = RatioImage * hPh
        Else
            pWi = wPh
            pHi = wPh / RatioImage
        End If

        Select Case AffShow
            Case Enu_ShowResult.Graphique
                ' The bar chart is drawn into the fitted pWi x pHi area at the page's top-left
                ' corner.
                DrawMultiGrapheNewResults(e.Graphics, pWi, pHi, 0.0F, 0.0F, AffType, -1, NbSolutions, txt_BuildingAreaDefA.Font.Name, _
                                          OptionsBarChart, lDisplay, True)
            Case Enu_ShowResult.Tableau
                ' The table uses the full page bounds rather than the fitted size, and it starts
                ' at the current yTopTable.
                DrawTableResults(e.Graphics, wPh, hPh, NbSolutions)
            Case Enu_ShowResult.GraphiqueRadial
                If NbSolutions = 1 Then
                    ' A single radial chart takes 90% of the page with a 5% margin. On an 850x1100
                    ' page this gives 765x990 at (42, 55), because CInt rounds 42.5 to the even
                    ' value 42.
                    SizeOk = New Size(CInt(0.9 * wPh), CInt(0.9 * hPh))
                    MyPoint = New Point(CInt(0.05 * wPh), CInt(0.05 * hPh))
                    MyStream = New MemoryStream
                    ' A new chart object is built at page size rather than reusing the on-screen
                    ' chart, so the printed chart is generated for the printer area.
                    MyGraphique = New Class_GraphiqueRadial(SizeOk, MyPoint)

                    GenereGrapheRadial(0, MyGraphique)
                    MyGraphique.Graph.SaveImage(MyStream, System.Drawing.Imaging.ImageFormat.Bmp)
                    MyBitMap = New Bitmap(MyStream)
                    e.Graphics.DrawImage(MyBitMap, MyPoint)
                ElseIf NbSolutions = 2 Then
                    ' With two solutions, each chart gets 90% of half the page height. The first
                    ' is drawn at the top margin and the second from mid-page.
                    SizeOk = New Size(CInt(0.9 * wPh), CInt(0.9 * hPh / 2))
                    MyPoint = New Point(CInt(0.05 * wPh), CInt(0.05 * hPh))
                    MyStream = New MemoryStream
                    MyGraphique = New Class_GraphiqueRadial(SizeOk, MyPoint)

                    GenereGrapheRadial(0, MyGraphique)
                    MyGraphique.Graph.SaveImage(MyStream, System.Drawing.Imaging.ImageFormat.Bmp)
                    MyBitMap = New Bitmap(MyStream)
                    e.Graphics.DrawImage(MyBitMap, MyPoint)

                    ' The same chart object is regenerated for solution 1 after solution 0's image
                    ' has been saved. A new stream then receives the second image.
                    GenereGrapheRadial(1, MyGraphique)
                    MyStream = New MemoryStream
                    MyGraphique.Graph.SaveImage(MyStream, System.Drawing.Imaging.ImageFormat.Bmp)
                    MyBitMap = New Bitmap(MyStream)
                    MyPoint = New Point(CInt(0.05 * wPh), CInt(hPh / 2))
                    e.Graphics.DrawImage(MyBitMap, MyPoint)
                End If
        End Select
        ' Printing always ends after this one page.
        e.HasMorePages = False
    End Sub

    ''' <summary>
    ''' Gives ClrMax to whichever colour goes with the larger value and ClrMin to the other. For
    ''' example, values 5 and 3 set Color1 = ClrMax and Color2 = ClrMin. Equal values fall to the
    ''' Else branch, where Color2 gets ClrMax.
    ''' </summary>
    Private Sub AdapteColors(ByRef Color1 As Color, ByRef Color2 As Color, ByVal Valeur1 As Double, ByVal Valeur2 As Double)
        'Objet : Adaptation des couleurs suivant l'ordre de présence
        '************************************************************
        If Valeur1 > Valeur2 Then
            Color1 = ClrMax
            Color2 = ClrMin
        Else
            Color2 = ClrMax
            Color1 = ClrMin
        End If
    End Sub
#End Region

#Region "Page Post Traitement → affichage des résultats"

    ''' <summary>
    ''' Tableau des résultats avec une solution
    ''' </summary>
    ''' <param name="MyGr">Graphique GDI+</param>
    ''' <param name="sWI">Largeur de la surface utilisable </param>
    ''' <param name="sHI">Hauteur de la surface utilisable </param>
    ''' <param name="lDisplayOptions">Options d'affichage</param>
    ''' <param name="yTopTable">Position verticale initiale du tableau</param>
    ''' <param name="yMax">Position verticale max </param>
    ''' <param name="nbSol">Nombre de solutions à dessiner</param>
    Private Sub DrawTableResults1SolutionNew(ByVal MyGr As Graphics, ByVal sWI As Single, ByVal sHI As Single, _
                                             ByVal lDisplayOptions As Dictionary(Of Enu_Phase, Boolean), yTopTable As Single, _
                                             ByRef yMax As Double, ByVal nbSol As Integer)
        '   Objet : Dessine le tableau dans la page courante pas de mode Solutions
        '
        '*******************************************************************
        Dim strTotalAtoC As String()
        Dim strLineTitle As List(Of String)
        Dim strLineTitleSol2 As List(Of String)
        Dim MyFont As Font
        Dim PdtFont As Font
        Dim PdtFontBold As Font
        Dim tabWCells As New List(Of Single)
        Dim tabWCells2 As New List(Of Single)
        Dim tabAlign As List(Of PositionTexteInCell)
        Dim tabAlign2 As List(Of PositionTexteInCell)
        Dim ClrBrBck As Color
        Dim AffType As Integer
        Dim colorBicol As Dictionary(Of Enu_Phase, Color)
        Dim initImpacts As Dictionary(Of Enu_TypeImpact, Dictionary(Of Enu_Phase, Dictionary(Of Enu_CategorieAffichage, Double)))()
        Dim listImpactsDefA As List(Of Enu_CategorieAffichage)()
        Dim listPhasesDisplayed As List(Of Enu_Phase)
        Dim Valeur1 As Double
        Dim Valeur2 As Double
        Dim TotalWCells As Single
        Dim gheight As Single
        Dim sH As Single
        Dim lrefH As Single
        Dim InitOne As Single
        Dim InitTwo As Single
        Dim colorTotal As Color
        Dim yposition As Single
        Dim yhmin As Integer
        Dim PPlusH As Single
        Dim cptCat As Integer
        Dim NbLignes As Integer

        ' Définition de la position horizontales, verticales initiales, des espace cellule et intérieur , du titre
        InitOne = yTopTable

        ' Initialisation des places de pied et titres ( en pourcentage de l'espace disponible )
        PdtFont = New Font(txt_BuildingAreaDefA.Font.Name, 9)
        ' Body text uses 9-point fonts in the font family of txt_BuildingAreaDefA. The 27-point
        ' font is used for the phase names, and lrefH is its text height, used to centre those
        ' names in their blocks.
        PdtFontBold = New Font(txt_BuildingAreaDefA.Font.Name, 9, FontStyle.Bold)
        MyFont = New Font(txt_BuildingAreaDefA.Font.Name, 27)
        lrefH = MyGr.MeasureString("X", MyFont).Height

        strLineTitle = New List(Of String)
        strLineTitleSol2 = New List(Of String)
        tabAlign = New List(Of PositionTexteInCell)
        tabAlign2 = New List(Of PositionTexteInCell)
        ReDim initImpacts(1)
        ReDim listImpactsDefA(5)
        listPhasesDisplayed = New List(Of Enu_Phase)

        ReDim strTotalAtoC(5)

        strTotalAtoC(0) = strResModA
        strTotalAtoC(1) = strResModB
        strTotalAtoC(2) = strResModC
        strTotalAtoC(3) = strResModD
        strTotalAtoC(4) = strResTotalAtoC
        strTotalAtoC(5) = strResTotalAtoD

        listImpactsDefA(0) = New List(Of Enu_CategorieAffichage)
        listImpactsDefA(1) = New List(Of Enu_CategorieAffichage)
        listImpactsDefA(2) = New List(Of Enu_CategorieAffichage)
        listImpactsDefA(3) = New List(Of Enu_CategorieAffichage)
        listImpactsDefA(4) = New List(Of Enu_CategorieAffichage)
        listImpactsDefA(5) = New List(Of Enu_CategorieAffichage)

        InitialiseImpactAffichage(initImpacts, listPhasesDisplayed, listImpactsDefA)

        ' Largeur colonne 3 x colonne 2 
        sH = (1.2) * txt_BuildingAreaDefA.Width
        ' PP pour la phase , in a newspaper tab 
        PPlusH = 1.1 * MyGr.MeasureString("X", PdtFont).Height

        ' Column widths are weights in units of sH: 3 for the label column and 0.8 per solution.
        ' With two solutions this gives [3, 0.8, 0.8], so the value columns start at InitTwo + 3 *
        ' sH.
        tabWCells.Add(3)
        ' tabWCells2 is a single cell as wide as the label column, used to write the structure
        ' label into the header.
        tabWCells2.Add(tabWCells(0))
        For cptCat = 1 To nbSol
            tabWCells.Add(0.8F)
        Next

        TotalWCells = 0
        For yhmin = 0 To tabWCells.Count - 1
            TotalWCells = TotalWCells + tabWCells(yhmin)
        Next

        InitTwo = Math.Max(10.0F, (sWI - TotalWCells * sH) / 2)
        InitTwo = 10
        ' strLineTitle gets one entry per column, nbSol + 1 in all. Index 2 exists only when there
        ' are two solutions.
        For cptCat = 0 To nbSol
            strLineTitle.Add("")
        Next

        ' The label column is right-aligned and the value columns are centred.
        tabAlign.Add(PositionTexteInCell.Droite)
        For cptCat = 1 To nbSol
            tabAlign.Add(PositionTexteInCell.Centre)

        Next
        tabAlign2.Add(PositionTexteInCell.Centre)

        ClrBrBck = Color.LightGray
        ' The grey header block is 2.25 text rows tall, holding two header lines plus small
        ' margins.
        DrawLigneCells(MyGr, sH, 2.25 * PPlusH, tabWCells, InitTwo, InitOne, ClrBrBck, True, True)

        yposition = InitOne + 0.125 * PPlusH

        ' Affichage unité pour chaque colonne
        strLineTitle(0) = ""
        ' With one solution, the first header line shows the impact name and the second its unit.
        ' The bold structure label is written half a row down in the label column, so it sits
        ' between the two lines.
        If nbSol = 1 Then
            strLineTitle(1) = lst_type_ComboBox.SelectedItem.ToString

            DisplayContenuCells(MyGr, sH, PPlusH, tabWCells, InitTwo, yposition, strLineTitle, _
                                 tabAlign, PdtFont)

            strLineTitleSol2.Add(tabStructures(0).IDLabel)

            DisplayContenuCells(MyGr, sH, PPlusH, tabWCells2, InitTwo, yposition + 0.5 * PPlusH, strLineTitleSol2, _
                                 tabAlign2, PdtFontBold)

            yposition = yposition + 1.125 * PPlusH

            strLineTitle(0) = ""
            AffType = lst_type_ComboBox.SelectedIndex
            strLineTitle(1) = "(" & tabUnit(AffType) & ")"

            DisplayContenuCells(MyGr, sH, PPlusH, tabWCells, InitTwo, yposition, strLineTitle, _
                                 tabAlign, PdtFont)
            yposition = yposition + 1 * PPlusH
        Else
            Dim tabWCellstmp As List(Of Single)

            tabWCellstmp = New List(Of Single)
            tabWCellstmp.Clear()
            tabWCellstmp.Add(tabWCells(1))
            tabWCellstmp.Add(tabWCells(2))
            ' With two solutions, a half-height box is drawn over the two value columns only,
            ' starting just right of the label column. The first header line shows "name (unit)"
            ' and the second shows "Solution A" and "Solution B".
            DrawLigneCells(MyGr, sH, 2.25 * PPlusH / 2, tabWCellstmp, InitTwo + sH * tabWCells(0), InitOne, ClrBrBck, True, True)

            strLineTitle(1) = lst_type_ComboBox.SelectedItem.ToString & " (" & tabUnit(lst_type_ComboBox.SelectedIndex) & ")"
            strLineTitle(2) = lst_type_ComboBox.SelectedItem.ToString & " (" & tabUnit(lst_type_ComboBox.SelectedIndex) & ")"
            DisplayContenuCells(MyGr, sH, PPlusH, tabWCells, InitTwo, yposition, strLineTitle, _
                                     tabAlign, PdtFont)

            strLineTitleSol2.Add(tabStructures(0).IDLabel)
            DisplayContenuCells(MyGr, sH, PPlusH, tabWCells2, InitTwo, yposition + 0.5 * PPlusH, strLineTitleSol2, _
                     tabAlign2, PdtFontBold)

            yposition = yposition + 1.125 * PPlusH

            strLineTitle(0) = ""
            AffType = lst_type_ComboBox.SelectedIndex
            strLineTitle(1) = strResSolution & " A"
            strLineTitle(2) = strResSolution & " B"

            DisplayContenuCells(MyGr, sH, PPlusH, tabWCells, InitTwo, yposition, strLineTitle, _
                                     tabAlign, PdtFont)
            yposition = yposition + 1 * PPlusH
        End If

        colorBicol = New Dictionary(Of Enu_Phase, Color)
        ' When the background-colour option is set, each phase block gets its style colour and the
        ' phase name takes the panel's back colour. Otherwise the blocks are white and the name is
        ' light grey.
        If OptionsBarChart.lBackgroundColor Then
            colorBicol.Add(Enu_Phase.ModuleA, Mod_Style.ClrModuleA)
            colorBicol.Add(Enu_Phase.ModuleB, Mod_Style.ClrModuleB)
            colorBicol.Add(Enu_Phase.ModuleC, Mod_Style.ClrModuleC)
            colorBicol.Add(Enu_Phase.ModuleD, Mod_Style.ClrModuleD)
            colorBicol.Add(Enu_Phase.TotalAtoC, Mod_Style.ClrTotalAtoC)
            colorBicol.Add(Enu_Phase.TotalAtoD, Mod_Style.ClrTotalAtoD)
            colorTotal = Pan_Post.BackColor
        Else
            colorBicol.Add(Enu_Phase.ModuleA, Color.White)
            colorBicol.Add(Enu_Phase.ModuleB, Color.White)
            colorBicol.Add(Enu_Phase.ModuleC, Color.White)
            colorBicol.Add(Enu_Phase.ModuleD, Color.White)
            colorBicol.Add(Enu_Phase.TotalAtoC, Color.White)
            colorBicol.Add(Enu_Phase.TotalAtoD, Color.White)
            colorTotal = Color.LightGray
        End If

        ' Each row is 1.05 text heights tall. The extra 0.05 is split into padding above and below
        ' the phase block.
        Dim EpaiBlocLine As Single = 1.05

        For cptCat = 0 To listPhasesDisplayed.Count - 1
            ' An expanded phase has one row per category plus a total row. A collapsed phase shows
            ' only its total, in a double-height cell. For example, 4 categories give NbLignes = 5
            ' and a block 5.25 text rows tall, while a collapsed phase gives 2.1.
            If lDisplayOptions(listPhasesDisplayed(cptCat)) Then
                NbLignes = listImpactsDefA(cptCat).Count + 1
                gheight = PPlusH
            Else
                NbLignes = 2
                gheight = 2 * PPlusH
            End If

            ' The whole phase block is drawn as one cell line in the phase colour before its rows
            ' are written over it.
            DrawLigneCells(MyGr, sH, NbLignes * EpaiBlocLine * PPlusH, tabWCells, InitTwo, yposition, colorBicol(listPhasesDisplayed(cptCat)), True, True)
            ' The phase name is drawn at DIMMAXI times sH from the left edge and centred
            ' vertically in the block, using the large font's height lrefH.
            MyGr.DrawString(strResPhase(listPhasesDisplayed(cptCat)), MyFont, New SolidBrush(colorTotal), InitTwo + DIMMAXI * sH, yposition + (NbLignes * EpaiBlocLine * PPlusH - lrefH) / 2)
            ' This adds the top half of the block padding, 0.025 of a row, before the first row.
            yposition = yposition + (EpaiBlocLine - 1) / 2 * PPlusH
            'ss catégories
            For AffType = 0 To listImpactsDefA(cptCat).Count - 1
                strLineTitle(0) = strCategorieAff(listImpactsDefA(cptCat)(AffType))
                ' Valeur1 and Valeur2 are the first and second solutions' values for the same
                ' phase and category.
                Valeur1 = initImpacts(0)(lst_type_ComboBox.SelectedIndex + 2)(listPhasesDisplayed(cptCat))(listImpactsDefA(cptCat)(AffType))
                Valeur2 = initImpacts(1)(lst_type_ComboBox.SelectedIndex + 2)(listPhasesDisplayed(cptCat))(listImpactsDefA(cptCat)(AffType))
                ' For a collapsed phase the category rows are skipped without moving yposition, so
                ' only the total row takes space.
                If lDisplayOptions(listPhasesDisplayed(cptCat)) Then
                    strLineTitle(1) = GetStringInUnit(Valeur1, lst_type_ComboBox.SelectedIndex + 13, False, False)

                    ' The guard is needed because strLineTitle has no index 2 when only one
                    ' solution is drawn.
                    If nbSol = 2 Then
                        strLineTitle(2) = GetStringInUnit(Valeur2, lst_type_ComboBox.SelectedIndex + 13, False, False)
                    End If


                    DisplayContenuCells(MyGr, sH, gheight, tabWCells, InitTwo, yposition, strLineTitle, _
                                         tabAlign, PdtFont)
                    yposition = yposition + EpaiBlocLine * PPlusH
                End If

            Next

            'total
            strLineTitle(0) = strTotalAtoC(listPhasesDisplayed(cptCat) - Enu_Phase.ModuleA)
            ' The total row's label index subtracts ModuleA from the phase, which relies on the
            ' phases following the strTotalAtoC order. The totals come from tabStructures rather
            ' than from initImpacts.
            Valeur1 = tabStructures(0).GetImpact(lst_type_ComboBox.SelectedIndex + 2, listPhasesDisplayed(cptCat))
            ' For buildings, the second value is read from the Total field of the selected
            ' module's result in ListImpact instead of from GetImpact.
            If tabStructures(0).Type = Enu_TypeStructure.Building Then
                ' Cas particulier pour affichage des études de cas
                Select Case listPhasesDisplayed(cptCat)
                    Case Enu_Phase.ModuleA
                        Valeur2 = tabStructures(1).ListImpact(lst_type_ComboBox.SelectedIndex + 2).ResModuleA.Total
                    Case Enu_Phase.ModuleB
                        Valeur2 = tabStructures(0).ListImpact(lst_type_ComboBox.SelectedIndex + 2).ResModuleB.Total
                    Case Enu_Phase.ModuleC
                        Valeur2 = tabStructures(1).ListImpact(lst_type_ComboBox.SelectedIndex + 2).ResModuleC.Total
                    Case Enu_Phase.ModuleD
                        Valeur2 = tabStructures(1).ListImpact(lst_type_ComboBox.SelectedIndex + 2).ResModuleD.Total
                    Case Enu_Phase.TotalAtoC
                        Valeur2 = tabStructures(1).ListImpact(lst_type_ComboBox.SelectedIndex + 2).ResTotalAtoC.Total
                    Case Enu_Phase.TotalAtoD
                        Valeur2 = tabStructures(1).ListImpact(lst_type_ComboBox.SelectedIndex + 2).ResTotalAtoD.Total
                End Select
            Else
                Valeur2 = tabStructures(1).GetImpact(lst_type_ComboBox.SelectedIndex + 2, listPhasesDisplayed(cptCat))
            End If

            strLineTitle(1) = GetStringInUnit(Valeur1, lst_type_ComboBox.SelectedIndex + 13, False, False)
            If nbSol = 2 Then
                strLineTitle(2) = GetStringInUnit(Valeur2, lst_type_ComboBox.SelectedIndex + 13, False, False)
            End If

            ' The total is centred in gheight and drawn in bold. An expanded phase adds no offset,
            ' while a collapsed phase's 2-row cell shifts the text down half a row.
            DisplayContenuCells(MyGr, sH, gheight, tabWCells, InitTwo, yposition + (gheight - PPlusH) / 2, strLineTitle, _
                                 tabAlign, PdtFontBold)

            ' The move down adds the total row and the bottom padding. For 4 categories this sums
            ' to 0.025 + 4 × 1.05 + 1 + 0.025 = 5.25 rows, matching the drawn block.
            yposition = yposition + gheight + (EpaiBlocLine - 1) / 2 * PPlusH
        Next

        ' Mise à jour position verticale max
        yMax = yposition - yTopTable

    End Sub

    ''' <summary>
    ''' Both solution counts go to the same drawer, which starts at yTopTable and writes the table
    ''' height into yMaxTable. Any other count draws nothing.
    ''' </summary>
    Private Sub DrawTableResults(ByVal MyGr As Graphics, ByVal sWI As Single, ByVal sHI As Single, ByVal nbSol As Integer)
        ' Objet : Affichage du tableau des résultats
        '*******************************************************************

        Select Case nbSol
            Case 1
                DrawTableResults1SolutionNew(MyGr, sWI, sHI, lDisplay, yTopTable, yMaxTable, nbSol)
            Case 2
                DrawTableResults1SolutionNew(MyGr, sWI, sHI, lDisplay, yTopTable, yMaxTable, nbSol)
        End Select
    End Sub

    ''' <summary>
    ''' Shows the scroll bar only for a table taller than the picture box. For example, yMaxTable
    ''' 1000 and height 600 leave 400 of overflow, giving LargeChange 80 and Maximum 560, so the
    ''' user can reach a value of 481. In the radial view the bar's visibility is left as it is.
    ''' </summary>
    Private Sub GestionVScrollPost()
        ' Objet : Gestion de la scroll bar métier en post traitement
        '*******************************************************************

        Select Case AffShow
            Case Enu_ShowResult.Graphique
                Vscroll_Post.Visible = False
            Case Enu_ShowResult.Tableau
                If yMaxTable > img_Post.ClientRectangle.Height Then
                    Vscroll_Post.Visible = True
                    Vscroll_Post.Minimum = 0
                    Vscroll_Post.LargeChange = 1 * (yMaxTable - img_Post.ClientRectangle.Height) / 5
                    Vscroll_Post.Maximum = (yMaxTable - img_Post.ClientRectangle.Height) * 1.4
                Else
                    ' When the table fits, the offset is reset so a previous scroll does not leave
                    ' the table shifted up.
                    yTopTable = 0.0
                    Vscroll_Post.Visible = False
                End If
        End Select


    End Sub

    ''' <summary>
    ''' The scroll value becomes a negative top offset, which moves the table up. Invalidate then
    ''' requests a repaint of img_Post.
    ''' </summary>
    Private Sub Vscroll_Post_Scroll(sender As System.Object, e As System.Windows.Forms.ScrollEventArgs) Handles Vscroll_Post.Scroll
        ' Objet : Gestion de la page metier en post traitement
        '*******************************************************************

        yTopTable = 0 - Vscroll_Post.Value

        img_Post.Invalidate()
    End Sub

    ''' <summary>
    ''' sender is typed Object, so GetItemText and Items are resolved by late binding at run time.
    ''' The selected item is filled with ClrButtonActif before its text is drawn.
    ''' </summary>
    Private Sub ListBox_DrawItem(sender As System.Object, e As System.Windows.Forms.DrawItemEventArgs) Handles lst_Phase.DrawItem
        ' Objet : Métier de redessin pour la liste des phases
        '*******************************************************************      

        e.DrawBackground()
        If ((e.State And DrawItemState.Selected) = DrawItemState.Selected) Then
            e.Graphics.FillRectangle(New SolidBrush(ClrButtonActif), e.Bounds)
        End If
        Using Br As New SolidBrush(e.ForeColor)
            e.Graphics.DrawString(sender.GetItemText(sender.Items(e.Index)), e.Font, Br, e.Bounds)
        End Using
        e.DrawFocusRectangle()
    End Sub

    ''' <summary>
    ''' One handler paints all these combo boxes. While lBuild is true it returns before drawing
    ''' anything, so no item is painted during that time.
    ''' </summary>
    Private Sub DrawItemCombo(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles cmb_FloorTypeA.DrawItem, cmb_FloorTypeB.DrawItem, Cmb_SteelDeckA.DrawItem, Cmb_BuildingFloorSurfaceA.DrawItem, Cmb_BuildingFloorSurfaceB.DrawItem, cmb_TransportSteelMethodA.DrawItem, cmb_TransportSteelMethodB.DrawItem, Cmb_SteelDeckB.DrawItem, Cmb_FloorSteelEpA.DrawItem, Cmb_FloorSteelEpB.DrawItem, Cmb_FTypeB.DrawItem, Cmb_FTypeA.DrawItem, Cmb_FGradeB.DrawItem, Cmb_FGradeA.DrawItem, Cmb_StructureGradeB.DrawItem, Cmb_StructureTypeB.DrawItem, Cmb_StructureGradeA.DrawItem, Cmb_StructureTypeA.DrawItem, Cmb_StructureBridgeTypeA.DrawItem, Cmb_StructureBridgeTypeB.DrawItem, Cmb_StructureBridgeGradeB.DrawItem, Cmb_StructureBridgeGradeA.DrawItem
        ' Objet : Fonction de redessin des différents combobox
        '***************************************************
        If lBuild Then
            Exit Sub
        End If

        ' Dessin de la boite de sélection 
        e.DrawBackground()

        ' Dessin de la partie sélectionnée de l'item actif
        If ((e.State And DrawItemState.Selected) = DrawItemState.Selected) Then
            e.Graphics.FillRectangle(New SolidBrush(ClrButtonActif), e.Bounds)
        End If

        ' classique lorsque l'on ajoute un item pour vider ajout  -1
        If e.Index > -1 Then
            Using Br As New SolidBrush(e.ForeColor)
                Dim format As New StringFormat
                ' Item text is centred horizontally within the item bounds.
                format.Alignment = StringAlignment.Center
                e.Graphics.DrawString(sender.GetItemText(sender.Items(e.Index)), _
                                      e.Font, Br, e.Bounds, format)
            End Using
        End If
        e.DrawFocusRectangle()

    End Sub
#End Region

End Class
