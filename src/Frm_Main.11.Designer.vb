Partial Class Frm_Main
    Inherits System.Windows.Forms.Form

    Friend WithEvents ToolStripMain As System.Windows.Forms.ToolStrip
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents MnuFile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuFileNew As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuFileOpen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuFileSave As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MunFileSaveAs As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuEdit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuEditDataBase As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuOptions As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuOptionsConfiguration As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuFileSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuMemoire01 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuMemoire02 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuMemoire03 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuMemoire04 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuMemoire05 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuMemoire06 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuMemoire07 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuMemoire08 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuMemoire09 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuMemoire10 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuFileSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuFileExit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Btn_Nouveau As System.Windows.Forms.ToolStripButton
    Friend WithEvents BtnPriroNor As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSecond As System.Windows.Forms.ToolStrip
    Friend WithEvents btn_Projet As System.Windows.Forms.ToolStripButton
    Friend WithEvents btn_Building As System.Windows.Forms.ToolStripButton
    Friend WithEvents Btn_Transport As System.Windows.Forms.ToolStripButton
    Friend WithEvents OpenFileDialogMain As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SaveFileDialogMain As System.Windows.Forms.SaveFileDialog
    Friend WithEvents Pan_Projet As System.Windows.Forms.Panel
    Friend WithEvents Pan_ProjetVariables1 As System.Windows.Forms.Panel
    Friend WithEvents Pan_ProjetLabels As System.Windows.Forms.Panel
    Friend WithEvents txt_ProjetProjetA As System.Windows.Forms.TextBox
    Friend WithEvents etq_ProjetProjet As System.Windows.Forms.Label
    Friend WithEvents tlb_NbSolutions As System.Windows.Forms.ToolStrip
    Friend WithEvents txt_ProjetSocieteA As System.Windows.Forms.TextBox
    Friend WithEvents Pan_Building As System.Windows.Forms.Panel
    Friend WithEvents Pan_BuildingLabels As System.Windows.Forms.Panel
    Friend WithEvents etq_Longueur As System.Windows.Forms.Label
    Friend WithEvents Btn_Ouvrir As System.Windows.Forms.ToolStripButton
    Friend WithEvents Btn_Save As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MnuHelp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuHelpAbout As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Pan_BuildingVariables1 As System.Windows.Forms.Panel
    Friend WithEvents MnuHelpHelp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents etq_BuildingGeneral As System.Windows.Forms.Label
    Friend WithEvents Pan_UnitsBuilding As System.Windows.Forms.Panel
    Friend WithEvents etq_UnitsBuildingLongueur As System.Windows.Forms.Label

End Class
