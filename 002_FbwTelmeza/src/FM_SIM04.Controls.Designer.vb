Partial Class FM_SIM04
	Inherits PCBank.FBWCommon.BaseForm
	Public WithEvents Image1_4 As System.Windows.Forms.PictureBox
	Public WithEvents Image1_3 As System.Windows.Forms.PictureBox
	Public WithEvents Image1_2 As System.Windows.Forms.PictureBox
	Public WithEvents Image1_1 As System.Windows.Forms.PictureBox
	Public WithEvents Image1_0 As System.Windows.Forms.PictureBox
	Public WithEvents Label9 As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents olbl_DD As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents Label6 As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents olbl_wk_flg As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents olbl_jyusyo_kanji As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents olbl_jyusyo_kana As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents Label5 As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents Label3 As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents Label4 As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents Label2_3 As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents olbl_Status As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents olbl_MM As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents Label2_5 As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents olbl_Sakuseisya As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents Label2_4 As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents olbl_Filenaiyo As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents Label1 As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents Label2_1 As PCBank.FBWCommon.Controls.ftrLabel
End Class
