Partial Class Frm_Main
    Inherits System.Windows.Forms.Form

    Friend WithEvents txt_BuildingLongueurA As System.Windows.Forms.TextBox
    Friend WithEvents etq_UnitsBuildingWidth As System.Windows.Forms.Label
    Friend WithEvents txt_BuildingWidthA As System.Windows.Forms.TextBox
    Friend WithEvents etq_Width As System.Windows.Forms.Label
    Friend WithEvents txt_BuildingNbFloorA As System.Windows.Forms.TextBox
    Friend WithEvents etq_NbFloor As System.Windows.Forms.Label
    Friend WithEvents Btn_Post As System.Windows.Forms.ToolStripButton
    Friend WithEvents etq_BuildingSolutionB As System.Windows.Forms.Label
    Friend WithEvents etq_BuildingSolutionA As System.Windows.Forms.Label
    Friend WithEvents Pan_BuildingVariables2 As System.Windows.Forms.Panel
    Friend WithEvents txt_BuildingNbFloorB As System.Windows.Forms.TextBox
    Friend WithEvents txt_BuildingWidthB As System.Windows.Forms.TextBox
    Friend WithEvents txt_BuildingLongueurB As System.Windows.Forms.TextBox
    Friend WithEvents Btn_UneSolution As System.Windows.Forms.ToolStripButton
    Friend WithEvents Btn_DeuxSolutions As System.Windows.Forms.ToolStripButton
    Friend WithEvents etq_ProjetSolutionB As System.Windows.Forms.Label
    Friend WithEvents etq_ProjetSolutionA As System.Windows.Forms.Label
    Friend WithEvents etq_SurfacePlancherDefs As System.Windows.Forms.Label
    Friend WithEvents txt_BuildingAreaDefA As System.Windows.Forms.TextBox
    Friend WithEvents txt_BuildingAreaDefB As System.Windows.Forms.TextBox
    Friend WithEvents etq_SurfacePlanchers As System.Windows.Forms.Label
    Friend WithEvents Btn_Planchers As System.Windows.Forms.ToolStripButton
    Friend WithEvents Pan_Floors As System.Windows.Forms.Panel
    Friend WithEvents etq_PlanchersSolutionB As System.Windows.Forms.Label
    Friend WithEvents etq_PlanchersSolutionA As System.Windows.Forms.Label
    Friend WithEvents etq_FloorSteel As System.Windows.Forms.Label
    Friend WithEvents Btn_Structure As System.Windows.Forms.ToolStripButton
    Friend WithEvents Pan_Structure As System.Windows.Forms.Panel
    Friend WithEvents etq_StructureSolutionB As System.Windows.Forms.Label
    Friend WithEvents etq_StructureSolutionA As System.Windows.Forms.Label
    Friend WithEvents etq_StructureSteel As System.Windows.Forms.Label
    Friend WithEvents etq_FloorConcrete As System.Windows.Forms.Label
    Friend WithEvents etq_StructureConcrete As System.Windows.Forms.Label
    Friend WithEvents Pan_FloorSteelVariables1 As System.Windows.Forms.Panel
    Friend WithEvents cmb_FloorTypeA As System.Windows.Forms.ComboBox
    Friend WithEvents Pan_FloorSteelLabels As System.Windows.Forms.Panel
    Friend WithEvents etq_FloorType As System.Windows.Forms.Label
End Class
