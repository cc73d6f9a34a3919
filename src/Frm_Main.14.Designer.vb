Partial Class Frm_Main
    Inherits System.Windows.Forms.Form

    Friend WithEvents txt_StructureConcreteColumnsA As System.Windows.Forms.TextBox
    Friend WithEvents txt_StructureConcreteBeamsA As System.Windows.Forms.TextBox
    Friend WithEvents Pan_StructureConcreteLabels As System.Windows.Forms.Panel
    Friend WithEvents etq_StructureConcreteType As System.Windows.Forms.Label
    Friend WithEvents Pan_UnitsStructureConcrete As System.Windows.Forms.Panel
    Friend WithEvents etq_UnitsStructureConcreteColumns As System.Windows.Forms.Label
    Friend WithEvents etq_UnitsStructureConcreteBeams As System.Windows.Forms.Label
    Friend WithEvents Cmb_BuildingFloorSurfaceA As System.Windows.Forms.ComboBox
    Friend WithEvents txt_Info As System.Windows.Forms.TextBox
    Friend WithEvents img_Info As System.Windows.Forms.PictureBox
    Friend WithEvents lst_Info As System.Windows.Forms.ImageList
    Friend WithEvents etq_MainInfo As System.Windows.Forms.Label
    Friend WithEvents img_Erreur As System.Windows.Forms.PictureBox
    Friend WithEvents img_Expert As System.Windows.Forms.PictureBox
    Friend WithEvents etq_Identification As System.Windows.Forms.Label
    Friend WithEvents etq_ProjetSociete As System.Windows.Forms.Label
    Friend WithEvents txt_ProjetUserA As System.Windows.Forms.TextBox
    Friend WithEvents etq_ProjetUser As System.Windows.Forms.Label
    Friend WithEvents Img_Bug As System.Windows.Forms.PictureBox
    Friend WithEvents Cmb_BuildingFloorSurfaceB As System.Windows.Forms.ComboBox
    Friend WithEvents Img_Warning As System.Windows.Forms.PictureBox
    Friend WithEvents Pan_Transport As System.Windows.Forms.Panel
    Friend WithEvents etq_TransportConcrete As System.Windows.Forms.Label
    Friend WithEvents etq_TransportSolutionB As System.Windows.Forms.Label
    Friend WithEvents etq_TransportSolutionA As System.Windows.Forms.Label
    Friend WithEvents etq_TransportSteel As System.Windows.Forms.Label
    Friend WithEvents Pan_TransportSteelVariables1 As System.Windows.Forms.Panel
    Friend WithEvents txt_TransportTotalSteelA As System.Windows.Forms.TextBox
    Friend WithEvents Pan_TransportSteelLabels As System.Windows.Forms.Panel
    Friend WithEvents etq_TransportTotalSteel As System.Windows.Forms.Label
    Friend WithEvents etq_TransportSteelMethod As System.Windows.Forms.Label
    Friend WithEvents cmb_TransportSteelMethodA As System.Windows.Forms.ComboBox
    Friend WithEvents etq_TransportSteelDistanceTrain As System.Windows.Forms.Label
    Friend WithEvents etq_TransportSteelElectricTrain As System.Windows.Forms.Label
    Friend WithEvents Pan_UnitsTransportSteel As System.Windows.Forms.Panel
    Friend WithEvents etq_UnitsTransportSteelDistanceTrain As System.Windows.Forms.Label
    Friend WithEvents etq_UnitsTranportSteelTrain As System.Windows.Forms.Label
    Friend WithEvents etq_UnitsTransportSteelTotal As System.Windows.Forms.Label
    Friend WithEvents txt_TransportSteelDistanceTrainA As System.Windows.Forms.TextBox
    Friend WithEvents txt_TransportSteelElectricTrainA As System.Windows.Forms.TextBox
    Friend WithEvents txt_TransportSteelDistanceTruckA As System.Windows.Forms.TextBox
    Friend WithEvents txt_TransportSteelTruckA As System.Windows.Forms.TextBox
    Friend WithEvents etq_TransportSteelDistanceTruck As System.Windows.Forms.Label

End Class
