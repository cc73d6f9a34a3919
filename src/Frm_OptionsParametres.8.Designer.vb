Partial Class Frm_OptionsParametres
    Inherits System.Windows.Forms.Form

    Friend WithEvents txt_TrainRequiredPower As System.Windows.Forms.TextBox
    Friend WithEvents etq_UnitsDieselDensity As System.Windows.Forms.Label
    Friend WithEvents etq_DieselDensity As System.Windows.Forms.Label
    Friend WithEvents txt_DieselDensity As System.Windows.Forms.TextBox
    Friend WithEvents MenuMain As System.Windows.Forms.MenuStrip
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuFile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuFileOpen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MnuFileSave As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveFileDialog As System.Windows.Forms.SaveFileDialog
    Friend WithEvents OpenFileDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Pan_RecyclingAndValorisation As System.Windows.Forms.Panel
    Friend WithEvents etq_UnitsRecycleRateSections As System.Windows.Forms.Label
    Friend WithEvents etq_RecycleRateSections As System.Windows.Forms.Label
    Friend WithEvents txt_RecycleRateSections As System.Windows.Forms.TextBox
    Friend WithEvents etq_RecyclingAndValorisation As System.Windows.Forms.Label
    Friend WithEvents Pan_Secondaire As Panel
    Friend WithEvents etq_UnitsRecycleRateRebar As Label
    Friend WithEvents etq_RecycleRateRebar As Label
    Friend WithEvents txt_RecycleRateRebar As TextBox
    Friend WithEvents etq_UnitsRecycleRateHotDip As Label
    Friend WithEvents etq_RecycleRateHotDip As Label
    Friend WithEvents txt_RecycleRateHotDip As TextBox
    Friend WithEvents etq_UnitsRecycleRateEndPlates As Label
    Friend WithEvents etq_RecycleRateEndPlates As Label
    Friend WithEvents txt_RecycleRateEndPlates As TextBox
    Friend WithEvents etq_UnitsScrapRateEndPlates As Label
    Friend WithEvents etq_ScrapRateEndPlates As Label
    Friend WithEvents txt_ScrapRateEndPlates As TextBox
    Friend WithEvents etq_UnitsScrapRateRebar As Label
    Friend WithEvents etq_ScrapRateRebar As Label
    Friend WithEvents txt_ScrapRateRebar As TextBox
    Friend WithEvents etq_UnitsScrapRateHotDip As Label
    Friend WithEvents etq_ScrapRateHotDip As Label
    Friend WithEvents txt_ScrapRateHotDip As TextBox
    Friend WithEvents etq_UnitsScrapRateSections As Label
    Friend WithEvents etq_ScrapRateSections As Label
    Friend WithEvents txt_ScrapRateSections As TextBox
    Friend WithEvents etq_Test As Label
    Friend WithEvents img_Erreur As PictureBox
    Friend WithEvents Img_Bug As PictureBox
    Friend WithEvents Pan_ImpactFactors As Panel
    Friend WithEvents etq_ImpactFactors As Label
End Class
