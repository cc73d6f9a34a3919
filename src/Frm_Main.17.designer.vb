Partial Class Frm_Main
    Inherits System.Windows.Forms.Form

    Friend WithEvents Pan_TransportConcreteLabels As System.Windows.Forms.Panel
    Friend WithEvents etq_TransportTotalConcrete As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents etq_UnitsTransportConcreteTotal As System.Windows.Forms.Label
    Friend WithEvents txt_TransportConcreteTotalB As System.Windows.Forms.TextBox
    Friend WithEvents txt_TransportConcreteTotalA As System.Windows.Forms.TextBox
    Friend WithEvents txt_TransportConcreteMMixerA As System.Windows.Forms.TextBox
    Friend WithEvents etq_TransportConcreteMMixer As System.Windows.Forms.Label
    Friend WithEvents etq_UnitsTransportConcreteDMixer As System.Windows.Forms.Label
    Friend WithEvents etq_UnitsTransportConcreteMMixer As System.Windows.Forms.Label
    Friend WithEvents txt_TransportConcreteDMixerB As System.Windows.Forms.TextBox
    Friend WithEvents txt_TransportConcreteMMixerB As System.Windows.Forms.TextBox
    Friend WithEvents txt_TransportConcreteDMixerA As System.Windows.Forms.TextBox
    Friend WithEvents etq_TransportConcreteDMixer As System.Windows.Forms.Label
    Friend WithEvents etq_UnitsTransportConcreteDRegular As System.Windows.Forms.Label
    Friend WithEvents etq_UnitsTransportConcreteMRegular As System.Windows.Forms.Label
    Friend WithEvents txt_TransportConcreteDRegularB As System.Windows.Forms.TextBox
    Friend WithEvents txt_TransportConcreteMRegularB As System.Windows.Forms.TextBox
    Friend WithEvents txt_TransportConcreteDRegularA As System.Windows.Forms.TextBox
    Friend WithEvents txt_TransportConcreteMRegularA As System.Windows.Forms.TextBox
    Friend WithEvents etq_TransportConcreteDRegular As System.Windows.Forms.Label
    Friend WithEvents etq_TransportConcreteMRegular As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Pan_Post As System.Windows.Forms.Panel
    Friend WithEvents img_Post As System.Windows.Forms.PictureBox
    Friend WithEvents lst_Phase As System.Windows.Forms.ListBox
    Friend WithEvents opt_Tableau As System.Windows.Forms.RadioButton
    Friend WithEvents opt_Graphe As System.Windows.Forms.RadioButton
    Friend WithEvents lnk_CopierImage As System.Windows.Forms.LinkLabel
    Friend WithEvents MnuAffichage As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAffichageToolBar As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuAffichageZoneInfo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents chk_Cadre As System.Windows.Forms.CheckBox
    Friend WithEvents chk_Etiquette As System.Windows.Forms.CheckBox
    Friend WithEvents chk_Quadrillage As System.Windows.Forms.CheckBox
End Class
