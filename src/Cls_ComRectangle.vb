''' <summary>
''' Stores a rectangle's position, size, fill colour and three text values, and tests whether a
''' mouse point lies inside it.
''' </summary>
Public Class Cls_ComRectangle
    Public xLeft As Single
    Public yTop As Single
    Public Width As Single
    Public Height As Single
    Public BackColor As Color
    Public Phase As String
    Public Valeur As String
    Public TypeV As String
    Sub New(ByVal xLeftI As Single, ByVal yTopI As Single, ByVal WidthI As Single, ByVal HeightI As Single, _
                   ByVal BackClrI As Color, ByVal PhaseI As String, ByVal Value As String, ByVal TypeVI As String)

        xLeft = xLeftI
        yTop = yTopI
        Width = WidthI
        Height = HeightI
        BackColor = BackClrI
        Phase = PhaseI
        Valeur = Value
        TypeV = TypeVI

    End Sub
    Public Function SourisDansRectangle(ByVal xSouris As Single, ByVal ySouris As Single) As Boolean
        SourisDansRectangle = False
        ' The test takes yTop as the lower edge and extends upward by Height. For example, yTop
        ' 100 and Height 20 accept y from 80 to 100 inclusive.
        If xSouris >= xLeft And ySouris <= yTop Then
            If xSouris <= xLeft + Width And ySouris >= yTop - Height Then
                SourisDansRectangle = True
            End If
        End If
    End Function


End Class
