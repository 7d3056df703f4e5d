Partial Class FM_IRM02
    Inherits PCBank.FBWCommon.BaseForm

    Public WithEvents olbl_OutKozaNo As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_FurikomiGaku As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label5_2 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label2_6 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label2_28 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label2_10 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_UketoriNo1 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_UketoriNo2 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_Kamoku As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_BankKN As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_BranchKN As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_UketoriKN As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Image1_4 As System.Windows.Forms.PictureBox
    Public WithEvents Image1_3 As System.Windows.Forms.PictureBox
    Public WithEvents Image1_2 As System.Windows.Forms.PictureBox
    Public WithEvents Image1_1 As System.Windows.Forms.PictureBox
    Public WithEvents Image1_0 As System.Windows.Forms.PictureBox
    Public WithEvents Label10 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label4_0 As PCBank.FBWCommon.Controls.ftrLabel
End Class
