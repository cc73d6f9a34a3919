' Orders Class_Location items by Country, then by Location when the countries match.
Imports System.Collections.Generic

Public Class Class_Comparateur
    Implements IComparer(Of Class_Location)

    Public Function Compare(ByVal x As Class_Location, ByVal y As Class_Location) As Integer Implements _
    System.Collections.Generic.IComparer(Of Class_Location).Compare

        Dim I As Integer
        I = x.Country.CompareTo(y.Country)
        ' IIf evaluates both arguments, so Location is always compared, but a nonzero Country
        ' result still decides the order.
        Return IIf(Not I = 0, _
        I, x.Location.CompareTo(y.Location))
    End Function
End Class
