''' <summary>
''' Borderless, centred splash screen; all text is drawn over img_Main in its Paint handler.
''' </summary>
Public Class Frm_SplashScreen
    'Cette variable sera mise à jour et envoyée à la fonction GereSplash dans le module
    Public Task As String = ""

    Private Sub Frm_SplashScreen_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        InitialisationFenetre()
    End Sub

    Public Sub InitialisationFenetre()
        ' Refresh repaints synchronously, so a new Task value appears even while the caller keeps
        ' the UI thread busy.
        Me.Refresh()
    End Sub

#Region " Dessin du SplashScreen grace au GDI+ "

    'Gestion du Paint
    Private Sub img_Main_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles img_Main.Paint
        ' The drawing uses the picture box client size, which fills the form.
        DrawSplash(e.Graphics, Me.img_Main.ClientRectangle.Width, Me.img_Main.ClientRectangle.Height)
    End Sub

    'Routine de dessin
    Public Sub DrawSplash(ByVal MyGr As Graphics, ByVal sWI As Single, ByVal sHI As Single)
        'Bordure noire
        MyGr.DrawRectangle(Pens.Black, 0, 0, sWI - 1, sHI - 1)

        'Variables Diverses
        Dim MyFontHuge As New Font("Arial", 36, FontStyle.Bold Or FontStyle.Italic)
        Dim MyFontBig As New Font("Arial", 16, FontStyle.Bold Or FontStyle.Italic)
        Dim tailleChar(1) As Single
        Dim MyString As String = "DRATATIA"
        Dim sY As Single
        Dim iLen As Single : Dim sTaillePolice As Single : Dim sTaille As Single
        Dim iPosTitre As Single
        'Création des Brush
        Dim AMBrushAMWhite As SolidBrush, _
            AMBrushAMBlack As SolidBrush, _
            AMBrushAMBlue As SolidBrush
        Dim AMColorAMBlue As Color
        Dim AMBrushECOWhite As SolidBrush
        AMBrushAMWhite = New SolidBrush(ClrLogoAM)
        AMBrushAMBlack = New SolidBrush(AMDarkGrayAM)
        AMBrushAMBlue = New SolidBrush(AMBlueAM)
        AMColorAMBlue = AMBlueAM
        AMBrushECOWhite = New SolidBrush(ClrLogoECO)

        'Dessine Titre DRATATIA
        tailleChar(0) = MyGr.MeasureString(MyString.Substring(0, 1), MyFontHuge).Width   'Tailles de la lettre A
        tailleChar(1) = MyGr.MeasureString(MyString.Substring(1, 1), MyFontHuge).Width   'Tailles de la lettre M
        sTaille = MyGr.MeasureString(MyString, MyFontHuge).Width 'Taille du titre en pixel
        sY = MyGr.MeasureString(MyString, MyFontHuge).Height     'Taille de la hauteur du titre en pixel
        ' Each letter join is pulled left by 45 % of an "x" width. Example: with an "x" 20 px
        ' wide, the shift is 9 px, so the second letter starts at iPosTitre + width of the first
        ' letter - 9.
        sTaillePolice = MyGr.MeasureString("x", MyFontHuge).Width * 0.45 'Correction de l'overlap de la lette
        'Variations des marges sous le titre
        Dim sYTitre As Single
        ' This vertical margin is a quarter of an "x" height in the 16 pt font. Example: 24 px
        ' gives a 6 px margin.
        sYTitre = MyGr.MeasureString("x", MyFontBig).Height * 0.25
        'positionnement horizontal selon la taille DRATATIA
        iPosTitre = (sWI - sTaille) / 2
        ' The light gray shadow, offset by 1 px, is drawn before the coloured letters so that they
        ' sit on top of it.
        MyGr.DrawString(MyString.Substring(0, 1), MyFontHuge, Brushes.LightGray, iPosTitre, 41)
        MyGr.DrawString(MyString.Substring(1, 1), MyFontHuge, Brushes.LightGray, iPosTitre + tailleChar(0) - sTaillePolice + 1, 41)
        MyGr.DrawString(MyString.Substring(2), MyFontHuge, Brushes.LightGray, iPosTitre + tailleChar(0) + tailleChar(1) - 2 * sTaillePolice + 1, 41)
        MyGr.DrawString(MyString.Substring(0, 1), MyFontHuge, AMBrushAMWhite, iPosTitre, 40)
        MyGr.DrawString(MyString.Substring(1, 1), MyFontHuge, AMBrushAMWhite, iPosTitre + tailleChar(0) - sTaillePolice, 40)
        MyGr.DrawString(MyString.Substring(2), MyFontHuge, AMBrushECOWhite, iPosTitre + tailleChar(0) + tailleChar(1) - 2 * sTaillePolice, 40)

        ' The subtitle starts below the title's shadow row, plus one margin.
        Dim sYActuel As Single = 41 + sY + sYTitre
        'positionnement du sous-titre
        sTaille = MyGr.MeasureString(VersionLogiciel.Titre, MyFontBig).Width
        iPosTitre = (sWI - sTaille) / 2
        MyGr.DrawString(VersionLogiciel.Titre, MyFontBig, Brushes.White, iPosTitre + 1, sYActuel + 1)
        MyGr.DrawString(VersionLogiciel.Titre, MyFontBig, AMBrushAMBlue, iPosTitre, sYActuel)
        sYActuel += sYTitre + MyGr.MeasureString(VersionLogiciel.Titre, MyFontBig).Height
        ' The underline is inset 40 px on each side; its white shadow is drawn first, 1 px down
        ' and right.
        MyGr.FillRectangle(Brushes.White, 41, sYActuel + 1, sWI - 80, 3)
        MyGr.FillRectangle(AMBrushAMBlue, 40, sYActuel, sWI - 80, 3)

        sYActuel += sYTitre * 2
        Dim MyFontNormal As New Font("Arial", 9, FontStyle.Bold)
        Dim MyBrushFG As SolidBrush = New SolidBrush(Color.White)
        ' An empty Task draws nothing; the caller sets Task and then repaints.
        If Task <> "" Then 'Dessine la tâche en cours, centrée sous le titre
            sTaille = MyGr.MeasureString(Task, MyFontNormal).Width
            iPosTitre = (sWI - sTaille) / 2
            MyGr.DrawString(Task, MyFontNormal, MyBrushFG, iPosTitre, sYActuel)
        End If

        'Dessine le copyright (fin de fenetre) avec le nom du crédit, la version et la date de création
        iLen = sWI / 2 + 4 + 55

        MyString = VersionLogiciel.Copyright
        sTaille = MyGr.MeasureString(MyString, MyFontNormal).Width
        iPosTitre = (sWI - sTaille) / 2
        sYActuel = (sHI) - 2 * MyGr.MeasureString(MyString, MyFontNormal).Height
        MyGr.DrawString(MyString, MyFontNormal, MyBrushFG, iPosTitre, sYActuel)

        'Libère les ressources
        MyFontHuge.Dispose()
        MyFontBig.Dispose()
        MyFontNormal.Dispose()
        MyBrushFG.Dispose()
        AMBrushAMWhite.Dispose()
        AMBrushAMBlack.Dispose()
        AMBrushAMBlue.Dispose()
        AMBrushECOWhite.Dispose()
    End Sub

#End Region

End Class
