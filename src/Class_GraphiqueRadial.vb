' Wraps a WinForms Chart as a radar plot that compares two value series, "A to C" and "A to D",
' over the same categories. The constructor builds the area, the series and the legend once.
' RempliValeur replaces the data and the abbreviation map on each call. The chart starts hidden.
Imports System.Windows.Forms
Imports System.Windows.Forms.DataVisualization.Charting

Public Class Class_GraphiqueRadial
    ''' <summary>
    ''' WithEvents lets Graph_GetToolTipText attach through its Handles clause.
    ''' </summary>
    Public WithEvents Graph As New Chart
    Dim SerieAtoC, SerieAtoD As Series
    Dim GraphArea As ChartArea
    Dim Legend As Legend
    Dim Label As New Dictionary(Of String, String)


    Public Sub New(size As Size, location As Point)
        'Creation area
        GraphArea = New ChartArea
        ' The radial axis stops at 1 and prints whole percents, so values are fractions: 0.2 is
        ' the first ring, labelled 20%, and 1 is the outer ring at 100%.
        GraphArea.AxisY.MajorGrid.Interval = 0.2
        GraphArea.AxisY.MajorTickMark.Enabled = False
        GraphArea.AxisY.Maximum = 1
        GraphArea.AxisY.LabelStyle.Format = "P0"

        GraphArea.Position.Auto = False
        GraphArea.Position = New ElementPosition(0, 0, 100, 100)

        Graph.ChartAreas.Add(GraphArea)

        'Creation graph
        Graph.BorderlineColor = System.Drawing.Color.Black
        Graph.BorderlineDashStyle = DataVisualization.Charting.ChartDashStyle.Solid
        Graph.Location = location
        Graph.Size = size
        Graph.Visible = False

        'Creation serie
        '1er serie
        SerieAtoC = New Series
        SerieAtoC.ChartArea = GraphArea.Name
        SerieAtoC.Name = "Serie A to C"
        SerieAtoC.ChartType = DataVisualization.Charting.SeriesChartType.Radar
        SerieAtoC.YValuesPerPoint = 1
        SerieAtoC.BorderColor = Color.Green
        ' The transparent fill leaves only outlines and markers, so the two overlapping polygons
        ' stay readable.
        SerieAtoC.Color = Color.Transparent
        SerieAtoC.MarkerColor = Color.Green
        SerieAtoC.MarkerStyle = DataVisualization.Charting.MarkerStyle.Square
        Graph.Series.Add(SerieAtoC)

        '2eme serie
        SerieAtoD = New Series
        SerieAtoD.ChartArea = GraphArea.Name
        SerieAtoD.Name = "Serie A to D"
        SerieAtoD.ChartType = DataVisualization.Charting.SeriesChartType.Radar
        SerieAtoD.YValuesPerPoint = 1
        SerieAtoD.BorderColor = Color.Blue
        SerieAtoD.Color = Color.Transparent
        SerieAtoD.MarkerColor = Color.Blue
        SerieAtoD.MarkerStyle = DataVisualization.Charting.MarkerStyle.Diamond
        SerieAtoD.MarkerBorderColor = Color.Yellow
        Graph.Series.Add(SerieAtoD)

        'Creation legende
        Legend = New Legend
        Graph.Legends.Add(Legend)
    End Sub

    Public Sub ChangeSizePos(size As Size, location As Point)
        Graph.Location = location
        Graph.Size = size
    End Sub

    ''' <summary>
    ''' Old points and labels are cleared first. Abbreviations must be unique, because
    ''' Dictionary.Add throws on a repeated key. LabelComplet needs at least as many items.
    ''' </summary>
    Public Sub RempliValeur(LabelAbreviation As List(Of String), LabelComplet As List(Of String), ValeursAtoC As List(Of Double), ValeursAtoD As List(Of Double))
        Label.Clear()
        SerieAtoC.Points.Clear()
        SerieAtoD.Points.Clear()
        'Creation label (link between small and full)
        For i As Integer = 0 To LabelAbreviation.Count - 1
            Label.Add(LabelAbreviation(i), LabelComplet(i))
        Next
        ' The abbreviations become the categories around the radar, and the one-element array
        ' gives one Y value per point.
        SerieAtoC.Points.DataBindXY(LabelAbreviation, New IEnumerable() {ValeursAtoC})
        SerieAtoD.Points.DataBindXY(LabelAbreviation, New IEnumerable() {ValeursAtoD})
    End Sub


    Private Sub Graph_GetToolTipText(sender As Object, e As ToolTipEventArgs) Handles Graph.GetToolTipText
        ' Only axis labels get a tooltip, and it shows the full name found under the abbreviation
        ' shown.
        Select Case e.HitTestResult.ChartElementType
            Case ChartElementType.AxisLabels
                If TypeOf e.HitTestResult.Object Is String Then
                    e.Text = Label.Item(e.HitTestResult.Object.ToString)
                End If
        End Select

    End Sub


End Class
