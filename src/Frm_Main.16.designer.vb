Partial Class Frm_Main
    Inherits System.Windows.Forms.Form

    Friend WithEvents txt_StructureTotalA As System.Windows.Forms.TextBox
    Friend WithEvents txt_StructureTotalB As System.Windows.Forms.TextBox
    Friend WithEvents Btn_NoteCalcul As System.Windows.Forms.ToolStripButton
    Friend WithEvents txt_BuildingFloorSurfaceA As System.Windows.Forms.TextBox
    Friend WithEvents txt_BuildingFloorSurfaceB As System.Windows.Forms.TextBox
    Friend WithEvents etq_FloorDepth As System.Windows.Forms.Label
    Friend WithEvents etq_UnitsFloorDepth As System.Windows.Forms.Label
    Friend WithEvents txt_FloorDepthB As System.Windows.Forms.TextBox
    Friend WithEvents txt_FloorDepthA As System.Windows.Forms.TextBox
    Friend WithEvents etq_UnitsFloorArmatures As System.Windows.Forms.Label
    Friend WithEvents etq_UnitsFloorTotalConcretePoids As System.Windows.Forms.Label
    Friend WithEvents txt_FloorArmaturesB As System.Windows.Forms.TextBox
    Friend WithEvents txt_FloorTotalConcretePoidsB As System.Windows.Forms.TextBox
    Friend WithEvents txt_FloorArmaturesA As System.Windows.Forms.TextBox
    Friend WithEvents txt_FloorTotalConcretePoidsA As System.Windows.Forms.TextBox
    Friend WithEvents etq_FloorTotalConcretePoids As System.Windows.Forms.Label
    Friend WithEvents etq_FloorArmatures As System.Windows.Forms.Label
    Friend WithEvents Pan_FloorTotalMass As System.Windows.Forms.Panel
    Friend WithEvents txt_FloorTotalMassB As System.Windows.Forms.TextBox
    Friend WithEvents txt_FloorTotalMassA As System.Windows.Forms.TextBox
    Friend WithEvents etq_UnitsFloorTotalMass As System.Windows.Forms.Label
    Friend WithEvents etq_FloorTotalMass As System.Windows.Forms.Label
    Friend WithEvents txt_ProjetLabelA As System.Windows.Forms.TextBox
    Friend WithEvents txt_ProjetCommentaireA As System.Windows.Forms.TextBox
    Friend WithEvents etq_ProjetCommentaire As System.Windows.Forms.Label
    Friend WithEvents etq_ProjetLabel As System.Windows.Forms.Label
    Friend WithEvents Pan_ProjetVariables2 As System.Windows.Forms.Panel
    Friend WithEvents txt_ProjetCommentaireB As System.Windows.Forms.TextBox
    Friend WithEvents txt_ProjetLabelB As System.Windows.Forms.TextBox
    Friend WithEvents txt_ProjetUserB As System.Windows.Forms.TextBox
    Friend WithEvents txt_ProjetSocieteB As System.Windows.Forms.TextBox
    Friend WithEvents txt_ProjetProjetB As System.Windows.Forms.TextBox
    Friend WithEvents etq_POM1 As System.Windows.Forms.Label
    Friend WithEvents Pan_UnitsTransportConcrete As System.Windows.Forms.Panel
    Friend WithEvents Pan_TransportConcreteVariables2 As System.Windows.Forms.Panel
    Friend WithEvents Pan_TransportConcreteVariables1 As System.Windows.Forms.Panel
End Class
