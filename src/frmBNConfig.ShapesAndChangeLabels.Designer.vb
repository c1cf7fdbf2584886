Partial Class frmBNConfig
    Inherits System.Windows.Forms.Form

    Friend WithEvents lblhelpCVC2 As System.Windows.Forms.LinkLabel
    Friend WithEvents pic_unlock As System.Windows.Forms.PictureBox
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents LineShape3 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape2 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape1 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents pic_lock As System.Windows.Forms.PictureBox
    Friend WithEvents lblchange_Volumen_PELVEVO As System.Windows.Forms.Label
    Friend WithEvents lblchange_SIDETONE As System.Windows.Forms.Label
    Friend WithEvents lblchange_Total_Gain As System.Windows.Forms.Label
    Friend WithEvents lblchange_Mic_Gain As System.Windows.Forms.Label
    Friend WithEvents lblchange_Vol_HF As System.Windows.Forms.Label
    Friend WithEvents lblchange_Vol_VOX As System.Windows.Forms.Label
    Friend WithEvents lblchange_Vol_Tono As System.Windows.Forms.Label
    Friend WithEvents lblchange_SONIDOS As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label

End Class
