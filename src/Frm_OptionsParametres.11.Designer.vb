Partial Class Frm_OptionsParametres
    Inherits System.Windows.Forms.Form

    Friend WithEvents txt_IFConcreteSortingPEC As System.Windows.Forms.TextBox
    Friend WithEvents etq_IFConcreteSorting As System.Windows.Forms.Label
    Friend WithEvents txt_IFConcreteSortingGWP As System.Windows.Forms.TextBox
    Friend WithEvents txt_IFConcreteValorisationPEC As System.Windows.Forms.TextBox
    Friend WithEvents etq_IFConcreteValorisation As System.Windows.Forms.Label
    Friend WithEvents txt_IFConcreteValorisationGWP As System.Windows.Forms.TextBox
    Friend WithEvents etq_IFConcrete As System.Windows.Forms.Label
    Friend WithEvents Pan_PEC2 As System.Windows.Forms.Panel
    Friend WithEvents etq_PEC2 As System.Windows.Forms.Label
    Friend WithEvents etq_UnitPEC2 As System.Windows.Forms.Label
    Friend WithEvents txt_IFConcreteDirectLandPEC As System.Windows.Forms.TextBox
    Friend WithEvents etq_IFConcreteDirectLand As System.Windows.Forms.Label
    Friend WithEvents txt_IFConcreteDirectLandGWP As System.Windows.Forms.TextBox
    Friend WithEvents etq_IF_EOLScrapWorld As System.Windows.Forms.Label
    Friend WithEvents txt_IF_EOLScrapWorldPEC As System.Windows.Forms.TextBox
    Friend WithEvents txt_IF_EOLScrapWorldGWP As System.Windows.Forms.TextBox
    Friend WithEvents txt_IFSteelDementPEC As System.Windows.Forms.TextBox
    Friend WithEvents txt_IFSteelDementGWP As System.Windows.Forms.TextBox
    Friend WithEvents etq_IF_EOLSteelDementelement As System.Windows.Forms.Label
    Friend WithEvents txt_IFConcreteSanitaryPEC As System.Windows.Forms.TextBox
    Friend WithEvents etq_IFConcreteSanitaryLandFill As System.Windows.Forms.Label
    Friend WithEvents txt_IFConcreteSanitaryGWP As System.Windows.Forms.TextBox
    Friend WithEvents HelpProvider As System.Windows.Forms.HelpProvider
    Friend WithEvents etq_UnitsProfilesLossRate As System.Windows.Forms.Label
    Friend WithEvents etq_ProfilesLossRate As System.Windows.Forms.Label
    Friend WithEvents txt_ProfilesLossRate As System.Windows.Forms.TextBox
    Friend WithEvents MnuSeparator_1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents etq_Scrap As System.Windows.Forms.Label
    Friend WithEvents etq_Other As System.Windows.Forms.Label
    Friend WithEvents etq_European As System.Windows.Forms.Label
End Class
