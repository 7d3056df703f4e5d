<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class FM_IRM03
    Inherits PCBank.FBWCommon.BaseForm

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer
    Public ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents odat_Meisai_M21 As System.Windows.Forms.BindingSource
    Friend WithEvents odat_Joho_M21 As System.Windows.Forms.BindingSource

End Class
