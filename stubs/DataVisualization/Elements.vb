' Stand-in for the chart control's elements (areas, axis, series, points, legends, enums, tooltip event),
' written from DRATATIA's calls only: part of a small replacement for System.Windows.Forms.DataVisualization,
' whose Mono version throws NotImplementedException. Chart.vb paints them.

#Region "Enumerations"
Public Enum SeriesChartType
    Radar
End Enum

Public Enum MarkerStyle
    None
    Square
    Diamond
End Enum

Public Enum ChartDashStyle
    NotSet
    Solid
End Enum

Public Enum ChartElementType
    [Nothing]
    AxisLabels
End Enum
#End Region

#Region "Collections"
''' <summary>
''' Element found by name in a chart collection; the chart is known once the element is added.
''' </summary>
Public Class ChartNamedElement
    Public Property Name As String = ""
    Friend Chart As Chart
End Class

Public Class ChartNamedElementCollection(Of T As ChartNamedElement)
    Inherits Collection(Of T)
    Private Owner As Chart

    Friend Sub New(owner As Chart)
        Me.Owner = owner
    End Sub

    Default Public Overloads ReadOnly Property Item(name As String) As T
        Get
            Return Me.First(Function(x) x.Name = name)
        End Get
    End Property

    Protected Overrides Sub InsertItem(index As Integer, item As T)
        item.Chart = Owner
        MyBase.InsertItem(index, item)
        Owner.Invalidate()
    End Sub
End Class
#End Region

#Region "Zone et axe"
Public Class ChartArea
    Inherits ChartNamedElement
    Public ReadOnly Property AxisY As New Axis
    ' Auto: the area fills the chart; otherwise X, Y, Width, Height in percent of the chart.
    Public Property Position As New ElementPosition
End Class

Public Class ElementPosition
    Public Property Auto As Boolean = True
    Public X, Y, Width, Height As Single

    Public Sub New()
    End Sub

    Public Sub New(x As Single, y As Single, width As Single, height As Single)
        Auto = False
        Me.X = x : Me.Y = y : Me.Width = width : Me.Height = height
    End Sub
End Class

Public Class Axis
    ' NaN: taken from the values.
    Public Property Maximum As Double = Double.NaN
    Public ReadOnly Property MajorGrid As New Grid
    Public ReadOnly Property MajorTickMark As New TickMark
    Public ReadOnly Property LabelStyle As New LabelStyle
End Class

Public Class Grid
    ' NaN: a fifth of the maximum.
    Public Property Interval As Double = Double.NaN
End Class

Public Class TickMark
    Public Property Enabled As Boolean = True
End Class

Public Class LabelStyle
    Public Property Format As String = ""
End Class
#End Region

#Region "Series et legende"
Public Class Series
    Inherits ChartNamedElement
    Public Property ChartArea As String = ""
    Public Property ChartType As SeriesChartType
    Public Property YValuesPerPoint As Integer = 1
    Public Property Color As Color
    Public Property BorderColor As Color
    Public Property MarkerColor As Color
    Public Property MarkerBorderColor As Color
    Public Property MarkerStyle As MarkerStyle
    Public ReadOnly Property Points As DataPointCollection
    Private bEnabled As Boolean = True

    Public Sub New()
        Points = New DataPointCollection(Me)
    End Sub

    Public Property Enabled As Boolean
        Get
            Return bEnabled
        End Get
        Set(value As Boolean)
            bEnabled = value
            Chart?.Invalidate()
        End Set
    End Property
End Class

Public Class DataPoint
    Public Property AxisLabel As String
    Public Property YValues As Double()
End Class

Public Class DataPointCollection
    Inherits Collection(Of DataPoint)
    Private Serie As Series

    Friend Sub New(serie As Series)
        Me.Serie = serie
    End Sub

    ''' <summary>
    ''' Replaces the points: one a X value, its label the X value's text, its Y values taken at the same index.
    ''' </summary>
    Public Sub DataBindXY(xValue As IEnumerable, ParamArray yValues() As IEnumerable)
        Dim lstX = xValue.Cast(Of Object).ToList
        Dim lstY = yValues.Select(Function(v) v.Cast(Of Object).ToList).ToList
        Clear()
        For Each Pt As DataPoint In lstX.Select(Function(x, i) New DataPoint With {.AxisLabel = x.ToString, .YValues = lstY.Select(Function(v) CDbl(v(i))).ToArray}).ToList
            Add(Pt)
        Next
    End Sub

    Protected Overrides Sub InsertItem(index As Integer, item As DataPoint)
        MyBase.InsertItem(index, item)
        Serie.Chart?.Invalidate()
    End Sub

    Protected Overrides Sub ClearItems()
        MyBase.ClearItems()
        Serie.Chart?.Invalidate()
    End Sub
End Class

Public Class Legend
    Inherits ChartNamedElement
    Private bEnabled As Boolean = True

    Public Property Enabled As Boolean
        Get
            Return bEnabled
        End Get
        Set(value As Boolean)
            bEnabled = value
            Chart?.Invalidate()
        End Set
    End Property
End Class
#End Region

#Region "Info-bulle"
Public Class HitTestResult
    Public Property ChartElementType As ChartElementType
    Public Property [Object] As Object
End Class

Public Class ToolTipEventArgs
    Inherits EventArgs
    Public Property Text As String = ""
    Public ReadOnly Property HitTestResult As HitTestResult

    Public Sub New(result As HitTestResult)
        HitTestResult = result
    End Sub
End Class
#End Region
