Partial Class Frm_Main
    Inherits System.Windows.Forms.Form

    Friend WithEvents Pan_FloorSteelVariables2 As System.Windows.Forms.Panel
    Friend WithEvents cmb_FloorTypeB As System.Windows.Forms.ComboBox
    Friend WithEvents Cmb_SteelDeckA As System.Windows.Forms.ComboBox
    Friend WithEvents etq_SteelDeck As System.Windows.Forms.Label
    Friend WithEvents Pan_StructureSteelVariables1 As System.Windows.Forms.Panel
    Friend WithEvents txt_StructureSteelBeamsA As System.Windows.Forms.TextBox
    Friend WithEvents Pan_StructureSteelLabels As System.Windows.Forms.Panel
    Friend WithEvents etq_StructureSteelBolts As System.Windows.Forms.Label
    Friend WithEvents etq_StructureSteelParts As System.Windows.Forms.Label
    Friend WithEvents etq_StructureSteelStuds As System.Windows.Forms.Label
    Friend WithEvents etq_StructureSteelColumns As System.Windows.Forms.Label
    Friend WithEvents etq_StructureSteelBeams As System.Windows.Forms.Label
    Friend WithEvents Pan_StructureSteelVariables2 As System.Windows.Forms.Panel
    Friend WithEvents txt_StructureSteelBeamsB As System.Windows.Forms.TextBox
    Friend WithEvents Pan_UnitsStructureSteel As System.Windows.Forms.Panel
    Friend WithEvents etq_UnitStructureSteelBolts As System.Windows.Forms.Label
    Friend WithEvents etq_UnitStructureSteelParts As System.Windows.Forms.Label
    Friend WithEvents etq_UnitStructureSteelStuds As System.Windows.Forms.Label
    Friend WithEvents etq_UnitStructureSteelColumns As System.Windows.Forms.Label
    Friend WithEvents etq_UnitStructureSteelBeams As System.Windows.Forms.Label
    Friend WithEvents txt_StructureSteelBoltsB As System.Windows.Forms.TextBox
    Friend WithEvents txt_StructureSteelPartsB As System.Windows.Forms.TextBox
    Friend WithEvents txt_StructureSteelStudsB As System.Windows.Forms.TextBox
    Friend WithEvents txt_StructureSteelColumnsB As System.Windows.Forms.TextBox
    Friend WithEvents txt_StructureSteelBoltsA As System.Windows.Forms.TextBox
    Friend WithEvents txt_StructureSteelPartsA As System.Windows.Forms.TextBox
    Friend WithEvents txt_StructureSteelStudsA As System.Windows.Forms.TextBox
    Friend WithEvents txt_StructureSteelColumnsA As System.Windows.Forms.TextBox
    Friend WithEvents Pan_Info As System.Windows.Forms.Panel
    Friend WithEvents Pan_StructureConcreteVariables2 As System.Windows.Forms.Panel
    Friend WithEvents txt_StructureConcreteColumnsB As System.Windows.Forms.TextBox
    Friend WithEvents txt_StructureConcreteBeamsB As System.Windows.Forms.TextBox
    Friend WithEvents Pan_StructureConcreteVariables1 As System.Windows.Forms.Panel
End Class
