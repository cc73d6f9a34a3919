''' <summary>
''' Holds a floor's type and depth plus an armature mass that reads as zero for dry floors, and
''' defines bit flags for borders.
''' </summary>
Public Class Cls_Floor

    Public Type As Enu_TypeFloor = Enu_TypeFloor.PlainSlab
    Public Depth As Double
    Private mArmatures As Double

    Public Property MasseArmatures As Double
        Get
            ' The stored value is kept while Type is DryFloor and is returned again if Type
            ' changes back.
            Select Case Type
                Case Enu_TypeFloor.DryFloor : Return 0.0
                Case Else
                    Return Me.mArmatures
            End Select
        End Get
        Set(value As Double)
            Me.mArmatures = value
        End Set
    End Property

End Class

Public Class Bordures
    Public Const Aucun As Integer = &H0
    Public Const Gauche As Integer = &H1
    Public Const Haut As Integer = &H2
    Public Const Droite As Integer = &H4
    Public Const Bas As Integer = &H8
    ''' <summary>
    ''' Tous equals Gauche Or Haut Or Droite Or Bas (1+2+4+8 = 15); combine sides with Or and test
    ''' one with And.
    ''' </summary>
    Public Const Tous As Integer = &HF
End Class
