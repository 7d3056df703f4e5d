Partial Friend Class FM_IRM02
    Inherits PCBank.FBWCommon.BaseForm

    Private Shared sortForm As New PCBank.FBWCommon.FMZ_0005(6)

#Region "Windows フォーム デザイナで生成されたコード "
    <System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
        MyBase.New()
        ocmd_GamenStatus = New System.Windows.Forms.Button(6) {}
        ocsc_ToolButton = New System.Windows.Forms.Button(7) {}
        olbl_Futotu = New PCBank.FBWCommon.Controls.ftrLabel(4) {}
        hideFlg = False
        'この呼び出しは Windows フォーム デザイナで必要です。
        InitializeComponent()
    End Sub
    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub
    Public WithEvents m_End As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents m_File As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents m_M2_Edit As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents m_M2_Delete As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents m_Kugiri4 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents m_M2_Search As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents m_M2_Sort As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents m_Kugiri5 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents m_M2_PickUp As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents m_M2_WaitView As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents m_M2_Zandaka As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents m_Edit As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MainMenu1 As System.Windows.Forms.MenuStrip
    Public WithEvents ocmd_GamenStatus_0 As System.Windows.Forms.Button
    Public WithEvents ocsc_ToolButton_5 As System.Windows.Forms.Button
    Public WithEvents ocsc_ToolButton_6 As System.Windows.Forms.Button
    Public WithEvents ocsc_ToolButton_4 As System.Windows.Forms.Button
    Public WithEvents ocmd_GamenStatus_5 As System.Windows.Forms.Button
    Public WithEvents ocmd_GamenStatus_4 As System.Windows.Forms.Button
    Public WithEvents ocmd_GamenStatus_3 As System.Windows.Forms.Button
    Public WithEvents ocmd_GamenStatus_2 As System.Windows.Forms.Button
    Public WithEvents ocmd_GamenStatus_1 As System.Windows.Forms.Button
    Public WithEvents otxt_WakuMeisai As PCBank.FBWCommon.Controls.ftrTextBox
    Public WithEvents ocsc_ToolButton0_0 As System.Windows.Forms.Button
    Public WithEvents ocsc_ToolButton_3 As System.Windows.Forms.Button
    Public WithEvents ocsc_ToolButton_2 As System.Windows.Forms.Button
    Public WithEvents ocsc_ToolButton_1 As System.Windows.Forms.Button
    Public WithEvents ocsc_ToolButton_0 As System.Windows.Forms.Button
    Public WithEvents Picture1 As System.Windows.Forms.PictureBox
    Public WithEvents Label14 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label2_14 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label2_12 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_OutKamoku As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label2_9 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label2_5 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label7 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label6 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label5_1 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Frame1 As System.Windows.Forms.GroupBox
    Public WithEvents olbl_Futotu_1 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_Futotu_3 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_Futotu_2 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_Futotu_0 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label12 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label2_7 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label11 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label2_4 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label9 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label3 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label1 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label2_3 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label2_11 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label2_8 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label2_0 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label2_2 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label2_1 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_FurikomiFnou As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label2_16 As PCBank.FBWCommon.Controls.ftrLabel
#End Region
End Class
