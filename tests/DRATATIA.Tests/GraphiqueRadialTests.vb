Imports DRATATIA.Mod_Declarations

''' <summary>
''' The radial graph: GenereGrapheRadial fills a chart from a structure's impacts, and the chart's
''' saved picture (the one copied and printed) shows the radars.
''' </summary>
Public Class GraphiqueRadialTests

    <Fact>
    Public Sub LeGrapheRadialEnregistreLesDeuxRadars()
        Programme.Demarre()
        Dim Graphique As New Class_GraphiqueRadial(New Drawing.Size(400, 400), New Drawing.Point(0, 0))
        DRATATIA.Mod_Dessins.GenereGrapheRadial(0, Graphique)
        Dim Flux As New IO.MemoryStream
        Graphique.Graph.SaveImage(Flux, Drawing.Imaging.ImageFormat.Bmp)

        ' Markers of the A to C radar are green, those of the A to D radar blue.
        Dim Image As New Drawing.Bitmap(Flux)
        Dim Couleurs As New HashSet(Of Integer)
        For x As Integer = 0 To Image.Width - 1
            For y As Integer = 0 To Image.Height - 1
                Couleurs.Add(Image.GetPixel(x, y).ToArgb)
            Next
        Next
        Assert.Contains(Drawing.Color.Green.ToArgb, Couleurs)
        Assert.Contains(Drawing.Color.Blue.ToArgb, Couleurs)
    End Sub

    <Fact>
    Public Sub LeGrapheRadialDUnNouveauPontSuitLesTotauxDuTableau()
        Programme.Demarre()
        tabStructures(0).Initialise(Enu_TypeStructure.Bridge)
        tabStructures(1).Initialise(Enu_TypeStructure.Bridge)
        tabStructures(0).mBrSteelProfiles = 5 * tabStructures(0).mBrSteelProfiles
        Dim Graphique As New Class_GraphiqueRadial(New Drawing.Size(400, 400), New Drawing.Point(0, 0))
        DRATATIA.Mod_Dessins.GenereGrapheRadial(0, Graphique)

        ' The table's path computes every module, then the totals.
        Dim Empreinte(1) As Dictionary(Of Enu_TypeImpact, Dictionary(Of Enu_Phase, Dictionary(Of Enu_CategorieAffichage, Double)))
        Dim IndCatAff() As List(Of Enu_CategorieAffichage) = Enumerable.Range(0, 6).Select(Function(i) New List(Of Enu_CategorieAffichage)).ToArray
        DRATATIA.Mod_Dessins.InitialiseImpactAffichage(Empreinte, New List(Of Enu_Phase), IndCatAff)
        Dim Point As Integer = 0
        For Each Type As Enu_TypeImpact In [Enum].GetValues(GetType(Enu_TypeImpact))
            If Type = Enu_TypeImpact.GWP Or Type = Enu_TypeImpact.PEC Then Continue For
            Dim AtoC As Double = Math.Abs(tabStructures(0).ListImpact(Type).ResBrTotalAtoC.Total)
            Dim AtoD As Double = Math.Abs(tabStructures(0).ListImpact(Type).ResBrTotalAtoD.Total)
            ' An axis with a zero total shows no difference, whatever the data.
            If AtoC * AtoD <> 0 Then
                Assert.Equal(AtoC / Math.Max(AtoC, AtoD), Graphique.Graph.Series("Serie A to C").Points(Point).YValues(0), 9)
                Assert.Equal(AtoD / Math.Max(AtoC, AtoD), Graphique.Graph.Series("Serie A to D").Points(Point).YValues(0), 9)
            End If
            Point += 1
        Next
    End Sub

End Class
