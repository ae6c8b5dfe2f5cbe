Partial Class Frm_GensState
    Inherits System.Windows.Forms.Form

    Friend WithEvents Btn_92 As System.Windows.Forms.Button
    Friend WithEvents Btn_101 As System.Windows.Forms.Button
    Friend WithEvents Btn_91 As System.Windows.Forms.Button
    Friend WithEvents Pic_Output8 As System.Windows.Forms.PictureBox
    Friend WithEvents Pic_Output9 As System.Windows.Forms.PictureBox
    Friend WithEvents LblC_810 As System.Windows.Forms.Label
    Friend WithEvents LblC_89 As System.Windows.Forms.Label
    Friend WithEvents GroupBox12 As System.Windows.Forms.GroupBox
    Friend WithEvents LblC_1203 As System.Windows.Forms.Label
    Friend WithEvents LblV_1205 As System.Windows.Forms.Label
    Friend WithEvents LblV_1204 As System.Windows.Forms.Label
    Friend WithEvents LblV_1201 As System.Windows.Forms.Label
    Friend WithEvents LblC_1202 As System.Windows.Forms.Label
    Friend WithEvents LblC_1205 As System.Windows.Forms.Label
    Friend WithEvents LblC_1204 As System.Windows.Forms.Label
    Friend WithEvents LblC_1201 As System.Windows.Forms.Label
    Friend WithEvents LblV_1202 As System.Windows.Forms.Label
    Friend WithEvents LblV_1203 As System.Windows.Forms.Label
End Class
