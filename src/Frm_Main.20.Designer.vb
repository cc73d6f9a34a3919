Partial Class Frm_Main
    Inherits System.Windows.Forms.Form

    Friend WithEvents Pan_StructureWoodVariables2 As System.Windows.Forms.Panel
    Friend WithEvents txt_StructureWoodBeamsB As System.Windows.Forms.TextBox
    Friend WithEvents txt_StructureWoodColumnsB As System.Windows.Forms.TextBox
    Friend WithEvents Pan_StructureWoodVariables1 As System.Windows.Forms.Panel
    Friend WithEvents txt_StructureWoodBeamsA As System.Windows.Forms.TextBox
    Friend WithEvents txt_StructureWoodColumnsA As System.Windows.Forms.TextBox
    Friend WithEvents etq_TransportWood As System.Windows.Forms.Label
    Friend WithEvents Pan_UnitsTransportWood As System.Windows.Forms.Panel
    Friend WithEvents etq_UnitsTransportWoodTruck As System.Windows.Forms.Label
    Friend WithEvents etq_UnitsTransportWoodDistanceTrain As System.Windows.Forms.Label
    Friend WithEvents etq_UnitsTransportWoodTrain As System.Windows.Forms.Label
    Friend WithEvents etq_UnitsTransportWoodTotal As System.Windows.Forms.Label
    Friend WithEvents Pan_TransportWoodVariables2 As System.Windows.Forms.Panel
    Friend WithEvents txt_TransportWoodTruckB As System.Windows.Forms.TextBox
    Friend WithEvents txt_TransportWoodDistanceTrainB As System.Windows.Forms.TextBox
    Friend WithEvents txt_TransportWoodTrainB As System.Windows.Forms.TextBox
    Friend WithEvents txt_TransportTotalWoodB As System.Windows.Forms.TextBox
    Friend WithEvents Pan_TransportWoodVariables1 As System.Windows.Forms.Panel
    Friend WithEvents txt_TransportWoodTruckA As System.Windows.Forms.TextBox
    Friend WithEvents txt_TransportWoodDistanceTrainA As System.Windows.Forms.TextBox
    Friend WithEvents txt_TransportWoodTrainA As System.Windows.Forms.TextBox
    Friend WithEvents txt_TransportTotalWoodA As System.Windows.Forms.TextBox
    Friend WithEvents Pan_TransportWoodLabels As System.Windows.Forms.Panel
    Friend WithEvents etq_TransportWoodTruck As System.Windows.Forms.Label
    Friend WithEvents etq_TransportWoodDistanceTrain As System.Windows.Forms.Label
    Friend WithEvents etq_TransportWoodTrain As System.Windows.Forms.Label
    Friend WithEvents etq_TransportTotalWood As System.Windows.Forms.Label
    Friend WithEvents etq_UnitsTransportWoodDistanceTruck As System.Windows.Forms.Label
    Friend WithEvents txt_TransportWoodDistanceTruckB As System.Windows.Forms.TextBox
    Friend WithEvents txt_TransportWoodDistanceTruckA As System.Windows.Forms.TextBox
    Friend WithEvents etq_TransportWoodDistanceTruck As System.Windows.Forms.Label
    Friend WithEvents opt_GraphRadial As System.Windows.Forms.RadioButton
End Class
