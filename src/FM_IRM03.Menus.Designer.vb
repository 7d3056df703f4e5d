Partial Class FM_IRM03

    Inherits PCBank.FBWCommon.BaseForm

    Public ocmd_GamenStatus(6) As System.Windows.Forms.Button
    Public ocsc_ToolButton(10) As System.Windows.Forms.Button
    Public olbl_Furikomi(3) As PCBank.FBWCommon.Controls.ftrLabel
    Private bankSearchForm As PCBank.FBWCommon.FMZ_0007 = New PCBank.FBWCommon.FMZ_0007(1, 0, cdz_Common.vgs_UserID)

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()

        'この呼び出しは Windows フォーム デザイナで必要です。
        InitializeComponent()

    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub

    Public WithEvents m_M2_Save As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents m_Kugiri1 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents m_M2_Ichiran As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents m_Exit As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents m_File_1 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents m_M2_Delete As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents m_Kugiri3 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents m_M2_Search As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents m_M2_First As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents m_M2_Prev As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents m_M2_Next As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents m_M2_Last As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents m_Edit As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MainMenu1 As System.Windows.Forms.MenuStrip
    Public WithEvents Label14 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label2_14 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label2_12 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label8 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label2_0 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label2_3 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label7 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label6 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label5_1 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Frame1 As System.Windows.Forms.GroupBox
    Public WithEvents ocbo_Teisei As PCBank.FBWCommon.Controls.ftrComboBox
    Public WithEvents ocsc_ToolButton_8 As System.Windows.Forms.Button
    Public WithEvents otxt_ShiteiD As PCBank.FBWCommon.Controls.ftrTextBox
    Public WithEvents otxt_ShiteiM As PCBank.FBWCommon.Controls.ftrTextBox
    Public WithEvents ocmd_Koza As System.Windows.Forms.Button
    Public WithEvents ocmd_GamenStatus_5 As System.Windows.Forms.Button
    Public WithEvents ocmd_GamenStatus_0 As System.Windows.Forms.Button
    Public WithEvents ocmd_GamenStatus_1 As System.Windows.Forms.Button
    Public WithEvents ocmd_GamenStatus_2 As System.Windows.Forms.Button
    Public WithEvents ocmd_GamenStatus_3 As System.Windows.Forms.Button
    Public WithEvents ocmd_GamenStatus_4 As System.Windows.Forms.Button
    Public WithEvents otxt_BranchCD As PCBank.FBWCommon.Controls.ftrTextBox
    Public WithEvents otxt_BankCD As PCBank.FBWCommon.Controls.ftrTextBox
    Public WithEvents otxt_BranchKN As PCBank.FBWCommon.Controls.ftrTextBox
    Public WithEvents otxt_BankKN As PCBank.FBWCommon.Controls.ftrTextBox
    Public WithEvents otxt_InKozaNo As PCBank.FBWCommon.Controls.ftrTextBox
    Public WithEvents ocbo_Kamoku As PCBank.FBWCommon.Controls.ftrComboBox
    Public WithEvents otxt_UketoriKN As PCBank.FBWCommon.Controls.ftrTextBox
    Public WithEvents otxt_WakuMeisai As PCBank.FBWCommon.Controls.ftrTextBox
End Class
