Partial Class FM_SIM11
    Inherits TelveNex.FBWCommon.BaseForm

    Public WithEvents Image1_0 As System.Windows.Forms.PictureBox
    Public WithEvents Image1_3 As System.Windows.Forms.PictureBox
    Public WithEvents Image1_4 As System.Windows.Forms.PictureBox
    Public WithEvents olbl_title As TelveNex.FBWCommon.Controls.ftrLabel
    Public WithEvents Label4 As TelveNex.FBWCommon.Controls.ftrLabel
End Class
