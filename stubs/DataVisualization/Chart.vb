' Stand-in for the chart control (Chart), written from DRATATIA's calls only: part of a small replacement for
' System.Windows.Forms.DataVisualization, whose Mono version throws NotImplementedException. It paints, in the
' first chart area, a radar of each enabled series over its axis labels, grid rings at the Y axis interval with
' their labels in the axis format, and the legend when enabled; SaveImage gives the same picture; the
' GetToolTipText event gets the axis label under the mouse.

Public Class Chart
    Inherits Control

    Public ReadOnly Property ChartAreas As ChartNamedElementCollection(Of ChartArea)
    Public ReadOnly Property Series As ChartNamedElementCollection(Of Series)
    Public ReadOnly Property Legends As ChartNamedElementCollection(Of Legend)
    Public Property BorderlineColor As Color
    Public Property BorderlineDashStyle As ChartDashStyle

    Public Event GetToolTipText As EventHandler(Of ToolTipEventArgs)

    Private Const TailleMarqueur As Single = 5
    ' Rectangles of the axis labels at the last drawing, for the tooltip.
    Private Etiquettes As New List(Of KeyValuePair(Of RectangleF, String))
    Private Bulle As New ToolTip
    Private TexteBulle As String = ""

    Public Sub New()
        ChartAreas = New ChartNamedElementCollection(Of ChartArea)(Me)
        Series = New ChartNamedElementCollection(Of Series)(Me)
        Legends = New ChartNamedElementCollection(Of Legend)(Me)
        BackColor = Color.White
        DoubleBuffered = True
        ResizeRedraw = True
    End Sub

    Public Sub SaveImage(imageStream As Stream, format As ImageFormat)
        Using bmp As New Bitmap(Width, Height), g As Graphics = Graphics.FromImage(bmp)
            g.Clear(BackColor)
            Dessine(g)
            bmp.Save(imageStream, format)
        End Using
    End Sub

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        MyBase.OnPaint(e)
        Dessine(e.Graphics)
    End Sub

#Region "Dessin"
    Private Sub Dessine(g As Graphics)
        g.SmoothingMode = SmoothingMode.AntiAlias
        Etiquettes.Clear()
        If BorderlineDashStyle <> ChartDashStyle.NotSet Then
            Using p As New Pen(BorderlineColor)
                g.DrawRectangle(p, 0, 0, Width - 1, Height - 1)
            End Using
        End If
        If ChartAreas.Count = 0 Then Return

        ' Only the first chart area is drawn and only its Y axis is read, whereas the real Chart
        ' draws every chart area in the collection.
        Dim Axe As Axis = ChartAreas(0).AxisY
        Dim Pos As ElementPosition = ChartAreas(0).Position
        Dim Zone As RectangleF = If(Pos.Auto, New RectangleF(0, 0, Width, Height),
                                    New RectangleF(Width * Pos.X / 100, Height * Pos.Y / 100, Width * Pos.Width / 100, Height * Pos.Height / 100))
        Dim Actives As List(Of Series) = Series.Where(Function(s) s.Enabled AndAlso s.Points.Count > 0).ToList
        ' Axis labels: the X values of the first series that has points.
        Dim Labels As List(Of String) = Series.Where(Function(s) s.Points.Count > 0).Select(Function(s) s.Points.Select(Function(p) p.AxisLabel).ToList).FirstOrDefault
        If Labels Is Nothing Then Labels = New List(Of String)
        Dim n As Integer = Labels.Count
        Dim Maxi As Double = Axe.Maximum
        ' With Maximum left at NaN the scale ends exactly at the largest Y value (1 with no
        ' points), with no rounding up to a round value as the real automatic axis does.
        If Double.IsNaN(Maxi) Then Maxi = Actives.SelectMany(Function(s) s.Points).Select(Function(p) p.YValues(0)).DefaultIfEmpty(1).Max
        Dim Pas As Double = Axe.MajorGrid.Interval
        If Double.IsNaN(Pas) OrElse Pas <= 0 Then Pas = Maxi / 5
        Dim NbAnneaux As Integer = CInt(Math.Floor(Maxi / Pas + 0.000001))

        Dim Tailles As List(Of SizeF) = Labels.Select(Function(l) g.MeasureString(l, Font)).ToList
        Dim Centre As New PointF(Zone.X + Zone.Width / 2, Zone.Y + Zone.Height / 2)
        Dim Rayon As Single = Math.Max(10, Math.Min(Zone.Width / 2 - Tailles.Select(Function(t) t.Width).DefaultIfEmpty(0).Max,
                                                     Zone.Height / 2 - Tailles.Select(Function(t) t.Height).DefaultIfEmpty(0).Max) - 8)
        ' Axis i starts at the top and turns clockwise.
        Dim Angle = Function(i As Integer) -Math.PI / 2 + 2 * Math.PI * i / Math.Max(n, 1)
        Dim Sommet = Function(i As Integer, v As Double) New PointF(CSng(Centre.X + Rayon * v / Maxi * Math.Cos(Angle(i))),
                                                                    CSng(Centre.Y + Rayon * v / Maxi * Math.Sin(Angle(i))))

        'Grille : anneaux, rayons et leurs etiquettes
        Using PenGrille As New Pen(Color.Gray), Texte As New SolidBrush(ForeColor)
            For k As Integer = 1 To NbAnneaux
                Dim v As Double = k * Pas
                If n >= 3 Then
                    g.DrawPolygon(PenGrille, Enumerable.Range(0, n).Select(Function(i) Sommet(i, v)).ToArray)
                Else
                    g.DrawEllipse(PenGrille, CSng(Centre.X - Rayon * v / Maxi), CSng(Centre.Y - Rayon * v / Maxi), CSng(2 * Rayon * v / Maxi), CSng(2 * Rayon * v / Maxi))
                End If
            Next
            For i As Integer = 0 To n - 1
                g.DrawLine(PenGrille, Centre, Sommet(i, Maxi))
                Dim Bout As PointF = Sommet(i, Maxi * (Rayon + 4) / Rayon)
                Dim c As Double = Math.Cos(Angle(i)), s As Double = Math.Sin(Angle(i))
                Dim Rect As New RectangleF(Bout.X - If(Math.Abs(c) < 0.2, Tailles(i).Width / 2, If(c < 0, Tailles(i).Width, 0)),
                                           Bout.Y - If(Math.Abs(s) < 0.2, Tailles(i).Height / 2, If(s < 0, Tailles(i).Height, 0)),
                                           Tailles(i).Width, Tailles(i).Height)
                g.DrawString(Labels(i), Font, Texte, Rect.Location)
                Etiquettes.Add(New KeyValuePair(Of RectangleF, String)(Rect, Labels(i)))
            Next
            For k As Integer = 0 To NbAnneaux
                Dim Txt As String = (k * Pas).ToString(Axe.LabelStyle.Format)
                Dim t As SizeF = g.MeasureString(Txt, Font)
                g.DrawString(Txt, Font, Texte, CSng(Centre.X - t.Width - 2), CSng(Centre.Y - Rayon * k * Pas / Maxi - t.Height / 2))
            Next

            'Series
            For Each Serie As Series In Actives
                Dim Pts As PointF() = Serie.Points.Select(Function(p, i) Sommet(i, p.YValues(0))).ToArray
                Using Fond As New SolidBrush(Serie.Color), Bord As New Pen(Serie.BorderColor)
                    g.FillPolygon(Fond, Pts)
                    g.DrawPolygon(Bord, Pts)
                End Using
                For Each Pt As PointF In Pts
                    DessineMarqueur(g, Serie, Pt)
                Next
            Next

            'Legende
            If Legends.Count > 0 AndAlso Legends(0).Enabled Then
                ' The legend always sits in a single column at the top right corner, whatever the
                ' docking or alignment that the real Chart follows.
                Dim Visibles As List(Of Series) = Series.Where(Function(s) s.Enabled).ToList
                Dim h As Single = Font.Height + 4
                Dim w As Single = Visibles.Select(Function(s) g.MeasureString(s.Name, Font).Width).DefaultIfEmpty(0).Max + 30
                Dim x As Single = Width - w - 6, y As Single = 6
                g.FillRectangle(Brushes.White, x, y, w, h * Visibles.Count)
                For Each Serie As Series In Visibles
                    Using Fond As New SolidBrush(Serie.Color), Bord As New Pen(Serie.BorderColor)
                        g.FillRectangle(Fond, x + 2, y + h / 2 - 4, 18, 8)
                        g.DrawRectangle(Bord, x + 2, y + h / 2 - 4, 18, 8)
                    End Using
                    DessineMarqueur(g, Serie, New PointF(x + 11, y + h / 2))
                    g.DrawString(Serie.Name, Font, Texte, x + 26, y + 2)
                    y += h
                Next
            End If
        End Using
    End Sub

    Private Sub DessineMarqueur(g As Graphics, Serie As Series, Pt As PointF)
        Dim d As Single = TailleMarqueur / 2
        Dim Forme As PointF()
        Select Case Serie.MarkerStyle
            Case MarkerStyle.Square
                Forme = {New PointF(Pt.X - d, Pt.Y - d), New PointF(Pt.X + d, Pt.Y - d), New PointF(Pt.X + d, Pt.Y + d), New PointF(Pt.X - d, Pt.Y + d)}
            Case MarkerStyle.Diamond
                d += 1
                Forme = {New PointF(Pt.X, Pt.Y - d), New PointF(Pt.X + d, Pt.Y), New PointF(Pt.X, Pt.Y + d), New PointF(Pt.X - d, Pt.Y)}
            ' Marker styles other than Square and Diamond draw nothing in this stub, while the
            ' real Chart also draws circles, triangles, crosses and stars.
            Case Else
                Return
        End Select
        Using Fond As New SolidBrush(Serie.MarkerColor)
            g.FillPolygon(Fond, Forme)
        End Using
        If Not Serie.MarkerBorderColor.IsEmpty Then
            Using Bord As New Pen(Serie.MarkerBorderColor)
                g.DrawPolygon(Bord, Forme)
            End Using
        End If
    End Sub
#End Region

#Region "Info-bulle"
    ''' <summary>
    ''' Asks the GetToolTipText handlers for the text of what lies under the mouse (an axis label or nothing).
    ''' </summary>
    Protected Overrides Sub OnMouseMove(e As MouseEventArgs)
        MyBase.OnMouseMove(e)
        ' Only axis labels are hit-tested here; over data points, the legend or anything else the
        ' handlers get the result as New HitTestResult leaves it, unlike the real Chart, which
        ' reports those elements.
        Dim Resultat As New HitTestResult
        For Each Et As KeyValuePair(Of RectangleF, String) In Etiquettes
            If Et.Key.Contains(e.Location) Then
                Resultat.ChartElementType = ChartElementType.AxisLabels
                Resultat.Object = Et.Value
            End If
        Next
        Dim Args As New ToolTipEventArgs(Resultat)
        RaiseEvent GetToolTipText(Me, Args)
        If Args.Text <> TexteBulle Then
            TexteBulle = Args.Text
            Bulle.SetToolTip(Me, TexteBulle)
        End If
    End Sub
#End Region

End Class
