Partial Class Frm_OptionsParametres
    Inherits System.Windows.Forms.Form

    Friend WithEvents txt_IFDieselCombustionGWP As TextBox
    Friend WithEvents txt_IF_EOLScrapPEC As TextBox
    Friend WithEvents etq_IF_EOLScrapEurope As Label
    Friend WithEvents txt_IF_EOLScrapGWP As TextBox
    Friend WithEvents etq_Concrete As Label
    Friend WithEvents Pan_Concrete As Panel
    Friend WithEvents etq_UnitsAConcreteGWP As Label
    Friend WithEvents txt_AConcreteGWP As TextBox
    Friend WithEvents etq_ConcreteLinearFforGWP As Label
    Friend WithEvents etq_ConcreteExplain1 As Label
    Friend WithEvents etq_ConcreteFactorA_GWP As Label
    Friend WithEvents etq_ConcreteExplain2 As Label
    Friend WithEvents etq_ConcreteFactorB_GWP As Label
    Friend WithEvents etq_UnitsBConcreteGWP As Label
    Friend WithEvents txt_BConcreteGWP As TextBox
    Friend WithEvents etq_ConcreteFactorB_PEC As Label
    Friend WithEvents etq_UnitsBConcretePEC As Label
    Friend WithEvents txt_BConcretePEC As TextBox
    Friend WithEvents etq_ConcreteFactorA_PEC As Label
    Friend WithEvents etq_ConcreteLinearFforPEC As Label
    Friend WithEvents etq_UnitsAConcretePEC As Label
    Friend WithEvents txt_AConcretePEC As TextBox
    Friend WithEvents etq_ConcreteFactorB_Rho As Label
    Friend WithEvents etq_UnitsBConcreteRho As Label
    Friend WithEvents txt_BConcreteRho As TextBox
    Friend WithEvents etq_ConcreteFactorA_Rho As Label
    Friend WithEvents etq_ConcreteLinearFforRho As Label
    Friend WithEvents etq_UnitsAConcreteRho As Label
    Friend WithEvents txt_AConcreteRho As TextBox
    Friend WithEvents etq_UnitsConcreteValorisation As Label
    Friend WithEvents etq_ConcreteValorisation As Label
    Friend WithEvents txt_ConcreteValorisation As TextBox
    Friend WithEvents Pan_IFConcrete As Panel
    Friend WithEvents Pan_GWP2 As Panel
    Friend WithEvents etq_GWP2 As Label
    Friend WithEvents etq_UnitGWP2 As Label
    Friend WithEvents txt_IFConcreteSortLandPEC As TextBox
    Friend WithEvents etq_IFConcreteSortLand As Label
    Friend WithEvents txt_IFConcreteSortLandGWP As TextBox
End Class
