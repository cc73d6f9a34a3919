Partial Class Frm_Main
    Inherits System.Windows.Forms.Form

    Friend WithEvents etq_TransportSteelTruck As System.Windows.Forms.Label
    Friend WithEvents etq_UnitsTransportSteelDistanceTruck As System.Windows.Forms.Label
    Friend WithEvents etq_UnitsTransportSteelTruck As System.Windows.Forms.Label
    Friend WithEvents Pan_UnitsFloorSteel As System.Windows.Forms.Panel
    Friend WithEvents Pan_TransportSteelVariables2 As System.Windows.Forms.Panel
    Friend WithEvents txt_TransportSteelAverageDistB As System.Windows.Forms.TextBox
    Friend WithEvents txt_TransportSteelDistanceTruckB As System.Windows.Forms.TextBox
    Friend WithEvents txt_TransportSteelTruckB As System.Windows.Forms.TextBox
    Friend WithEvents txt_TransportSteelDistanceTrainB As System.Windows.Forms.TextBox
    Friend WithEvents txt_TransportSteelElectricTrainB As System.Windows.Forms.TextBox
    Friend WithEvents cmb_TransportSteelMethodB As System.Windows.Forms.ComboBox
    Friend WithEvents txt_TransportTotalSteelB As System.Windows.Forms.TextBox
    Friend WithEvents etq_UnitsTransportSteelAverageDistance As System.Windows.Forms.Label
    Friend WithEvents txt_TransportSteelAverageDistA As System.Windows.Forms.TextBox
    Friend WithEvents etq_TransportSteelAverageDistance As System.Windows.Forms.Label
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuOptionsParametres As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Cmb_SteelDeckB As System.Windows.Forms.ComboBox
    Friend WithEvents Cmb_FloorSteelEpA As System.Windows.Forms.ComboBox
    Friend WithEvents etq_FloorSteelEpaisseur As System.Windows.Forms.Label
    Friend WithEvents Cmb_FloorSteelEpB As System.Windows.Forms.ComboBox
    Friend WithEvents etq_UnitsFloorDeckEp As System.Windows.Forms.Label
    Friend WithEvents etq_UnitsFloorSteelMassU As System.Windows.Forms.Label
    Friend WithEvents txt_FloorSteelMassUB As System.Windows.Forms.TextBox
    Friend WithEvents txt_FloorSteelMassUA As System.Windows.Forms.TextBox
    Friend WithEvents etq_FloorSteelMassU As System.Windows.Forms.Label
    Friend WithEvents etq_UnitsFloorSteelMassT As System.Windows.Forms.Label
    Friend WithEvents txt_FloorSteelMassTB As System.Windows.Forms.TextBox
    Friend WithEvents txt_FloorSteelMassTA As System.Windows.Forms.TextBox
    Friend WithEvents etq_FloorSteelMassT As System.Windows.Forms.Label
    Friend WithEvents Pan_UnitsFloorConcrete As System.Windows.Forms.Panel
    Friend WithEvents Pan_FloorConcreteVariables2 As System.Windows.Forms.Panel
    Friend WithEvents Pan_FloorConcreteVariables1 As System.Windows.Forms.Panel
    Friend WithEvents Pan_FloorConcreteLabels As System.Windows.Forms.Panel
    Friend WithEvents etq_FloorConcreteGrade As System.Windows.Forms.Label
    Friend WithEvents etq_FloorConcreteType As System.Windows.Forms.Label
    Friend WithEvents etq_StructureConcreteGrade As System.Windows.Forms.Label
    Friend WithEvents etq_StructureConcreteBeams As System.Windows.Forms.Label
    Friend WithEvents etq_StructureConcreteColumns As System.Windows.Forms.Label
    Friend WithEvents etq_UnitsStructureConcreteArmatures As System.Windows.Forms.Label
    Friend WithEvents txt_StructureConcreteArmaturesB As System.Windows.Forms.TextBox
    Friend WithEvents txt_StructureConcreteArmaturesA As System.Windows.Forms.TextBox
    Friend WithEvents etq_StructureConcreteArmatures As System.Windows.Forms.Label
    Friend WithEvents Pan_StructureTotal As System.Windows.Forms.Panel
    Friend WithEvents etq_UnitsStructureTotal As System.Windows.Forms.Label
    Friend WithEvents etq_StructureTotal As System.Windows.Forms.Label

End Class
