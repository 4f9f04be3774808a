Partial Class FM_SIM13
    Inherits PCBank.FBWCommon.BaseForm

    Public WithEvents Image1_4 As System.Windows.Forms.PictureBox
    Public WithEvents olbl_title As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label4 As PCBank.FBWCommon.Controls.ftrLabel
End Class
