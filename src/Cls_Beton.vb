Public Class Cls_Beton

    ''' <summary>
    ''' Cement content in kg per m3 of concrete. It defaults to 300.
    ''' </summary>
    Public RhoCement As Double
    Public lDensityDefaut As Boolean   'utilisation density defaut ou calculée
    Public Density As Double           'densité calculée
    Public ConcreteGrade As Enu_ConcreteGrade
    Public ConcreteType As Enu_ConcreteType
    ''' <summary>
    ''' _rho is set before Density is read from RhoBetonDefaut, so Density starts at 2360 rather
    ''' than 0.
    ''' </summary>
    Sub New()
        'densité par défaut
        _rho = 2360
        'utilisation densité par défaut
        lDensityDefaut = True
        'On prends par défaut 300 kg ciment par m3 de béton
        RhoCement = 300
        'densité par défaut
        Density = RhoBetonDefaut

        ConcreteGrade = Enu_ConcreteGrade.C30_37
        ConcreteType = Enu_ConcreteType.InSitu_Poured
    End Sub

    Private _rho As Double
    ''' <summary>
    ''' Update RhoBeton
    ''' </summary>
    ''' <value>RhoBeton</value>
    ''' <returns>RhoBeton</returns>
    Public Property RhoBetonDefaut() As Double
        Get
            Return _rho
        End Get
        Set(ByVal value As Double)
            _rho = value
        End Set
    End Property
    ''' <summary>
    ''' Density used in calculations: the default while lDensityDefaut is True, otherwise the
    ''' entered Density.
    ''' </summary>
    ReadOnly Property RhoBetonCalcul As Double
        Get
            If lDensityDefaut Then
                Return RhoBetonDefaut
            Else
                Return Density
            End If
        End Get
    End Property
    Public Enum Enu_ConcreteGrade
        C20_25 = 0
        C30_37 = 1
    End Enum
    Public Enum Enu_ConcreteType
        InSitu_Poured = 0
        Prefabricated = 1
    End Enum
    ''' <summary>
    ''' RhoBetonDefaut is not copied; the target keeps its own default density.
    ''' </summary>
    Public Sub TransfertFrom(MyBeton As Cls_Beton)
        Density = MyBeton.Density
        lDensityDefaut = MyBeton.lDensityDefaut
        RhoCement = MyBeton.RhoCement
        ConcreteGrade = MyBeton.ConcreteGrade
        ConcreteType = MyBeton.ConcreteType
    End Sub

End Class
