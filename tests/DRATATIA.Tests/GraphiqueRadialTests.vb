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

End Class
