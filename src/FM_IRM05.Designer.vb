Option Strict Off
Option Explicit On

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class FM_IRM05
#Region "Windows フォーム デザイナで必要です。"

    Inherits PCBank.FBWCommon.BaseForm

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    Public ToolTip1 As System.Windows.Forms.ToolTip
    Private ADOBind_odat_Ichiran_M4 As Microsoft.VisualBasic.Compatibility.VB6.MBindingCollection
    Public WithEvents m_M4_Send As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents m_Kugiri1 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents m_End As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents m_file_1 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents m_M4_Syousai As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents m_Edit As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MainMenu1 As System.Windows.Forms.MenuStrip
    Public WithEvents ocmd_GamenStatus_4 As System.Windows.Forms.Button
    Public WithEvents ocmd_GamenStatus_3 As System.Windows.Forms.Button
    Public WithEvents ocmd_GamenStatus_2 As System.Windows.Forms.Button
    Public WithEvents ocmd_GamenStatus_1 As System.Windows.Forms.Button
    Public WithEvents ocmd_GamenStatus_0 As System.Windows.Forms.Button
    Public WithEvents ocmd_GamenStatus_5 As System.Windows.Forms.Button
    Public WithEvents otxt_CycleCD As PCBank.FBWCommon.Controls.ftrTextBox
    Public WithEvents otxt_TsuushinPass As PCBank.FBWCommon.Controls.ftrTextBox
    Public WithEvents otxt_SoushinPass As PCBank.FBWCommon.Controls.ftrTextBox
    Public WithEvents otxt_WakuSoushin As PCBank.FBWCommon.Controls.ftrTextBox
    Public WithEvents ocsc_ToolButton_0 As System.Windows.Forms.Button
    Public WithEvents ocsc_ToolButton_1 As System.Windows.Forms.Button
    Public WithEvents ocsc_ToolButton0_0 As System.Windows.Forms.Button
    Public WithEvents Picture1 As System.Windows.Forms.PictureBox
    Public WithEvents Label2_5 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_TelNo As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label2_0 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_BankCenterCD As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label2_7 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_MeCenterCD As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label2_10 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Image1_0 As System.Windows.Forms.PictureBox
    Public WithEvents Image1_1 As System.Windows.Forms.PictureBox
    Public WithEvents Image1_2 As System.Windows.Forms.PictureBox
    Public WithEvents Image1_3 As System.Windows.Forms.PictureBox
    Public WithEvents Image1_4 As System.Windows.Forms.PictureBox
    Public WithEvents Label2_4 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label4 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label2_3 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label1 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label2_1 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label2_2 As PCBank.FBWCommon.Controls.ftrLabel
    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FM_IRM05))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ocsc_ToolButton_0 = New System.Windows.Forms.Button
        Me.ocsc_ToolButton_1 = New System.Windows.Forms.Button
        Me.ocsc_ToolButton0_0 = New System.Windows.Forms.Button
        Me.MainMenu1 = New System.Windows.Forms.MenuStrip
        Me.m_file_1 = New System.Windows.Forms.ToolStripMenuItem
        Me.m_M4_Send = New System.Windows.Forms.ToolStripMenuItem
        Me.m_Kugiri1 = New System.Windows.Forms.ToolStripSeparator
        Me.m_End = New System.Windows.Forms.ToolStripMenuItem
        Me.m_Edit = New System.Windows.Forms.ToolStripMenuItem
        Me.m_M4_Syousai = New System.Windows.Forms.ToolStripMenuItem
        Me.ocmd_GamenStatus_4 = New System.Windows.Forms.Button
        Me.ocmd_GamenStatus_3 = New System.Windows.Forms.Button
        Me.ocmd_GamenStatus_2 = New System.Windows.Forms.Button
        Me.ocmd_GamenStatus_1 = New System.Windows.Forms.Button
        Me.ocmd_GamenStatus_0 = New System.Windows.Forms.Button
        Me.ocmd_GamenStatus_5 = New System.Windows.Forms.Button
        Me.otxt_CycleCD = New PCBank.FBWCommon.Controls.ftrTextBox
        Me.otxt_TsuushinPass = New PCBank.FBWCommon.Controls.ftrTextBox
        Me.otxt_SoushinPass = New PCBank.FBWCommon.Controls.ftrTextBox
        Me.otxt_WakuSoushin = New PCBank.FBWCommon.Controls.ftrTextBox
        Me.Picture1 = New System.Windows.Forms.PictureBox
        Me.Label2_5 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.olbl_TelNo = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label2_0 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.olbl_BankCenterCD = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label2_7 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.olbl_MeCenterCD = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label2_10 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Image1_0 = New System.Windows.Forms.PictureBox
        Me.Image1_1 = New System.Windows.Forms.PictureBox
        Me.Image1_2 = New System.Windows.Forms.PictureBox
        Me.Image1_3 = New System.Windows.Forms.PictureBox
        Me.Image1_4 = New System.Windows.Forms.PictureBox
        Me.Label2_4 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label4 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label2_3 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label1 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label2_1 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label2_2 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.odbg_Ichiran_M4 = New System.Windows.Forms.DataGridView
        Me.状態 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ファイル内容 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.振込 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.依頼人名カナ = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.依頼人コード = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.仕向銀行コード = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.仕向銀行名カナ = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.仕向支店コード = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.仕向支店名カナ = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.科目 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.口座 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.送信HEAD_ID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.送信件数 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.合計金額 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.送信状態 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.銀行センター確認コード = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.当方センター確認コード = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.odat_Ichiran_M4 = New System.Windows.Forms.BindingSource(Me.components)
        Me.MainMenu1.SuspendLayout()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image1_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image1_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image1_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image1_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.odbg_Ichiran_M4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.odat_Ichiran_M4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ocsc_ToolButton_0
        '
        Me.ocsc_ToolButton_0.BackColor = System.Drawing.SystemColors.Control
        Me.ocsc_ToolButton_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocsc_ToolButton_0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ocsc_ToolButton_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocsc_ToolButton_0.Image = CType(resources.GetObject("ocsc_ToolButton_0.Image"), System.Drawing.Image)
        Me.ocsc_ToolButton_0.Location = New System.Drawing.Point(334, 61)
        Me.ocsc_ToolButton_0.Name = "ocsc_ToolButton_0"
        Me.ocsc_ToolButton_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocsc_ToolButton_0.Size = New System.Drawing.Size(35, 35)
        Me.ocsc_ToolButton_0.TabIndex = 4
        Me.ocsc_ToolButton_0.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.ocsc_ToolButton_0, "通信開始")
        Me.ocsc_ToolButton_0.UseVisualStyleBackColor = False
        '
        'ocsc_ToolButton_1
        '
        Me.ocsc_ToolButton_1.BackColor = System.Drawing.SystemColors.Control
        Me.ocsc_ToolButton_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocsc_ToolButton_1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ocsc_ToolButton_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocsc_ToolButton_1.Image = CType(resources.GetObject("ocsc_ToolButton_1.Image"), System.Drawing.Image)
        Me.ocsc_ToolButton_1.Location = New System.Drawing.Point(369, 61)
        Me.ocsc_ToolButton_1.Name = "ocsc_ToolButton_1"
        Me.ocsc_ToolButton_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocsc_ToolButton_1.Size = New System.Drawing.Size(35, 35)
        Me.ocsc_ToolButton_1.TabIndex = 5
        Me.ocsc_ToolButton_1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.ocsc_ToolButton_1, "詳細")
        Me.ocsc_ToolButton_1.UseVisualStyleBackColor = False
        '
        'ocsc_ToolButton0_0
        '
        Me.ocsc_ToolButton0_0.BackColor = System.Drawing.SystemColors.Control
        Me.ocsc_ToolButton0_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocsc_ToolButton0_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocsc_ToolButton0_0.Image = CType(resources.GetObject("ocsc_ToolButton0_0.Image"), System.Drawing.Image)
        Me.ocsc_ToolButton0_0.Location = New System.Drawing.Point(599, 24)
        Me.ocsc_ToolButton0_0.Name = "ocsc_ToolButton0_0"
        Me.ocsc_ToolButton0_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocsc_ToolButton0_0.Size = New System.Drawing.Size(33, 33)
        Me.ocsc_ToolButton0_0.TabIndex = 9
        Me.ocsc_ToolButton0_0.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.ocsc_ToolButton0_0, "メニューへ")
        Me.ocsc_ToolButton0_0.UseVisualStyleBackColor = False
        '
        'MainMenu1
        '
        Me.MainMenu1.BackColor = System.Drawing.SystemColors.Menu
        Me.MainMenu1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.m_file_1, Me.m_Edit})
        Me.MainMenu1.Location = New System.Drawing.Point(0, 0)
        Me.MainMenu1.Name = "MainMenu1"
        Me.MainMenu1.Size = New System.Drawing.Size(632, 24)
        Me.MainMenu1.TabIndex = 33
        '
        'm_file_1
        '
        Me.m_file_1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.m_M4_Send, Me.m_Kugiri1, Me.m_End})
        Me.m_file_1.Name = "m_file_1"
        Me.m_file_1.Size = New System.Drawing.Size(60, 20)
        Me.m_file_1.Text = "ﾌｧｲﾙ(&F)"
        '
        'm_M4_Send
        '
        Me.m_M4_Send.Name = "m_M4_Send"
        Me.m_M4_Send.Size = New System.Drawing.Size(133, 22)
        Me.m_M4_Send.Text = "通信開始(&S)"
        '
        'm_Kugiri1
        '
        Me.m_Kugiri1.Name = "m_Kugiri1"
        Me.m_Kugiri1.Size = New System.Drawing.Size(130, 6)
        '
        'm_End
        '
        Me.m_End.Name = "m_End"
        Me.m_End.Size = New System.Drawing.Size(133, 22)
        Me.m_End.Text = "メニューへ(&X)"
        '
        'm_Edit
        '
        Me.m_Edit.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.m_M4_Syousai})
        Me.m_Edit.Name = "m_Edit"
        Me.m_Edit.Size = New System.Drawing.Size(56, 20)
        Me.m_Edit.Text = "編集(&E)"
        '
        'm_M4_Syousai
        '
        Me.m_M4_Syousai.Name = "m_M4_Syousai"
        Me.m_M4_Syousai.Size = New System.Drawing.Size(110, 22)
        Me.m_M4_Syousai.Text = "詳細(&V)"
        '
        'ocmd_GamenStatus_4
        '
        Me.ocmd_GamenStatus_4.BackColor = System.Drawing.SystemColors.Control
        Me.ocmd_GamenStatus_4.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocmd_GamenStatus_4.Enabled = False
        Me.ocmd_GamenStatus_4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ocmd_GamenStatus_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocmd_GamenStatus_4.Location = New System.Drawing.Point(414, 28)
        Me.ocmd_GamenStatus_4.Name = "ocmd_GamenStatus_4"
        Me.ocmd_GamenStatus_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocmd_GamenStatus_4.Size = New System.Drawing.Size(44, 24)
        Me.ocmd_GamenStatus_4.TabIndex = 6
        Me.ocmd_GamenStatus_4.Text = "照会"
        Me.ocmd_GamenStatus_4.UseVisualStyleBackColor = False
        '
        'ocmd_GamenStatus_3
        '
        Me.ocmd_GamenStatus_3.BackColor = System.Drawing.SystemColors.Control
        Me.ocmd_GamenStatus_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocmd_GamenStatus_3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ocmd_GamenStatus_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocmd_GamenStatus_3.Location = New System.Drawing.Point(338, 28)
        Me.ocmd_GamenStatus_3.Name = "ocmd_GamenStatus_3"
        Me.ocmd_GamenStatus_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocmd_GamenStatus_3.Size = New System.Drawing.Size(44, 24)
        Me.ocmd_GamenStatus_3.TabIndex = 20
        Me.ocmd_GamenStatus_3.TabStop = False
        Me.ocmd_GamenStatus_3.Text = "送信"
        Me.ocmd_GamenStatus_3.UseVisualStyleBackColor = False
        '
        'ocmd_GamenStatus_2
        '
        Me.ocmd_GamenStatus_2.BackColor = System.Drawing.SystemColors.Control
        Me.ocmd_GamenStatus_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocmd_GamenStatus_2.Enabled = False
        Me.ocmd_GamenStatus_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ocmd_GamenStatus_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocmd_GamenStatus_2.Location = New System.Drawing.Point(255, 28)
        Me.ocmd_GamenStatus_2.Name = "ocmd_GamenStatus_2"
        Me.ocmd_GamenStatus_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocmd_GamenStatus_2.Size = New System.Drawing.Size(44, 24)
        Me.ocmd_GamenStatus_2.TabIndex = 19
        Me.ocmd_GamenStatus_2.Text = "確認"
        Me.ocmd_GamenStatus_2.UseVisualStyleBackColor = False
        '
        'ocmd_GamenStatus_1
        '
        Me.ocmd_GamenStatus_1.BackColor = System.Drawing.SystemColors.Control
        Me.ocmd_GamenStatus_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocmd_GamenStatus_1.Enabled = False
        Me.ocmd_GamenStatus_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ocmd_GamenStatus_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocmd_GamenStatus_1.Location = New System.Drawing.Point(144, 28)
        Me.ocmd_GamenStatus_1.Name = "ocmd_GamenStatus_1"
        Me.ocmd_GamenStatus_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocmd_GamenStatus_1.Size = New System.Drawing.Size(71, 24)
        Me.ocmd_GamenStatus_1.TabIndex = 18
        Me.ocmd_GamenStatus_1.Text = "内容訂正"
        Me.ocmd_GamenStatus_1.UseVisualStyleBackColor = False
        '
        'ocmd_GamenStatus_0
        '
        Me.ocmd_GamenStatus_0.BackColor = System.Drawing.SystemColors.Control
        Me.ocmd_GamenStatus_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocmd_GamenStatus_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ocmd_GamenStatus_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocmd_GamenStatus_0.Location = New System.Drawing.Point(8, 28)
        Me.ocmd_GamenStatus_0.Name = "ocmd_GamenStatus_0"
        Me.ocmd_GamenStatus_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocmd_GamenStatus_0.Size = New System.Drawing.Size(96, 24)
        Me.ocmd_GamenStatus_0.TabIndex = 8
        Me.ocmd_GamenStatus_0.Text = "振込不能情報"
        Me.ocmd_GamenStatus_0.UseVisualStyleBackColor = False
        '
        'ocmd_GamenStatus_5
        '
        Me.ocmd_GamenStatus_5.BackColor = System.Drawing.SystemColors.Control
        Me.ocmd_GamenStatus_5.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocmd_GamenStatus_5.Enabled = False
        Me.ocmd_GamenStatus_5.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ocmd_GamenStatus_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocmd_GamenStatus_5.Location = New System.Drawing.Point(489, 28)
        Me.ocmd_GamenStatus_5.Name = "ocmd_GamenStatus_5"
        Me.ocmd_GamenStatus_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocmd_GamenStatus_5.Size = New System.Drawing.Size(67, 24)
        Me.ocmd_GamenStatus_5.TabIndex = 7
        Me.ocmd_GamenStatus_5.Text = "合計報告"
        Me.ocmd_GamenStatus_5.UseVisualStyleBackColor = False
        '
        'otxt_CycleCD
        '
        Me.otxt_CycleCD.AcceptsReturn = True
        Me.otxt_CycleCD.BackColor = System.Drawing.SystemColors.Window
        Me.otxt_CycleCD.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.otxt_CycleCD.DisabledChangeColor = True
        Me.otxt_CycleCD.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.otxt_CycleCD.ForeColor = System.Drawing.SystemColors.WindowText
        Me.otxt_CycleCD.Location = New System.Drawing.Point(137, 177)
        Me.otxt_CycleCD.MaxLength = 2
        Me.otxt_CycleCD.Name = "otxt_CycleCD"
        Me.otxt_CycleCD.Offset = New System.Drawing.Point(0, 0)
        Me.otxt_CycleCD.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.otxt_CycleCD.Size = New System.Drawing.Size(24, 23)
        Me.otxt_CycleCD.TabIndex = 2
        Me.otxt_CycleCD.Text = "01"
        '
        'otxt_TsuushinPass
        '
        Me.otxt_TsuushinPass.AcceptsReturn = True
        Me.otxt_TsuushinPass.BackColor = System.Drawing.SystemColors.Window
        Me.otxt_TsuushinPass.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.otxt_TsuushinPass.DisabledChangeColor = True
        Me.otxt_TsuushinPass.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.otxt_TsuushinPass.ForeColor = System.Drawing.SystemColors.WindowText
        Me.otxt_TsuushinPass.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.otxt_TsuushinPass.Location = New System.Drawing.Point(137, 125)
        Me.otxt_TsuushinPass.MaxLength = 6
        Me.otxt_TsuushinPass.Name = "otxt_TsuushinPass"
        Me.otxt_TsuushinPass.Offset = New System.Drawing.Point(0, 0)
        Me.otxt_TsuushinPass.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.otxt_TsuushinPass.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.otxt_TsuushinPass.Size = New System.Drawing.Size(57, 23)
        Me.otxt_TsuushinPass.TabIndex = 0
        Me.otxt_TsuushinPass.Text = "******"
        '
        'otxt_SoushinPass
        '
        Me.otxt_SoushinPass.AcceptsReturn = True
        Me.otxt_SoushinPass.BackColor = System.Drawing.SystemColors.Window
        Me.otxt_SoushinPass.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.otxt_SoushinPass.DisabledChangeColor = True
        Me.otxt_SoushinPass.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.otxt_SoushinPass.ForeColor = System.Drawing.SystemColors.WindowText
        Me.otxt_SoushinPass.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.otxt_SoushinPass.Location = New System.Drawing.Point(137, 151)
        Me.otxt_SoushinPass.MaxLength = 6
        Me.otxt_SoushinPass.Name = "otxt_SoushinPass"
        Me.otxt_SoushinPass.Offset = New System.Drawing.Point(0, 0)
        Me.otxt_SoushinPass.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.otxt_SoushinPass.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.otxt_SoushinPass.Size = New System.Drawing.Size(57, 23)
        Me.otxt_SoushinPass.TabIndex = 1
        Me.otxt_SoushinPass.Text = "******"
        '
        'otxt_WakuSoushin
        '
        Me.otxt_WakuSoushin.AcceptsReturn = True
        Me.otxt_WakuSoushin.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.otxt_WakuSoushin.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.otxt_WakuSoushin.DisabledChangeColor = True
        Me.otxt_WakuSoushin.Enabled = False
        Me.otxt_WakuSoushin.ForeColor = System.Drawing.SystemColors.WindowText
        Me.otxt_WakuSoushin.Location = New System.Drawing.Point(334, 24)
        Me.otxt_WakuSoushin.MaxLength = 0
        Me.otxt_WakuSoushin.Multiline = True
        Me.otxt_WakuSoushin.Name = "otxt_WakuSoushin"
        Me.otxt_WakuSoushin.Offset = New System.Drawing.Point(0, 0)
        Me.otxt_WakuSoushin.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.otxt_WakuSoushin.Size = New System.Drawing.Size(52, 33)
        Me.otxt_WakuSoushin.TabIndex = 14
        Me.otxt_WakuSoushin.TabStop = False
        '
        'Picture1
        '
        Me.Picture1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Picture1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Picture1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture1.Enabled = False
        Me.Picture1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture1.Location = New System.Drawing.Point(16, 232)
        Me.Picture1.Name = "Picture1"
        Me.Picture1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture1.Size = New System.Drawing.Size(609, 201)
        Me.Picture1.TabIndex = 27
        Me.Picture1.TabStop = False
        '
        'Label2_5
        '
        Me.Label2_5.AutoSize = True
        Me.Label2_5.BackColor = System.Drawing.Color.Transparent
        Me.Label2_5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_5.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_5.Location = New System.Drawing.Point(524, 156)
        Me.Label2_5.Name = "Label2_5"
        Me.Label2_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_5.Size = New System.Drawing.Size(119, 15)
        Me.Label2_5.TabIndex = 17
        Me.Label2_5.Text = "（企業コード）"
        '
        'olbl_TelNo
        '
        Me.olbl_TelNo.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_TelNo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_TelNo.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_TelNo.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_TelNo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_TelNo.Location = New System.Drawing.Point(400, 179)
        Me.olbl_TelNo.Name = "olbl_TelNo"
        Me.olbl_TelNo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_TelNo.Size = New System.Drawing.Size(176, 24)
        Me.olbl_TelNo.TabIndex = 26
        Me.olbl_TelNo.Text = "03-0000-0000"
        '
        'Label2_0
        '
        Me.Label2_0.AutoSize = True
        Me.Label2_0.BackColor = System.Drawing.Color.Transparent
        Me.Label2_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_0.Location = New System.Drawing.Point(326, 183)
        Me.Label2_0.Name = "Label2_0"
        Me.Label2_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_0.Size = New System.Drawing.Size(71, 15)
        Me.Label2_0.TabIndex = 25
        Me.Label2_0.Text = "コール先"
        Me.Label2_0.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'olbl_BankCenterCD
        '
        Me.olbl_BankCenterCD.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_BankCenterCD.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_BankCenterCD.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_BankCenterCD.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_BankCenterCD.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_BankCenterCD.Location = New System.Drawing.Point(400, 125)
        Me.olbl_BankCenterCD.Name = "olbl_BankCenterCD"
        Me.olbl_BankCenterCD.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_BankCenterCD.Size = New System.Drawing.Size(126, 24)
        Me.olbl_BankCenterCD.TabIndex = 24
        Me.olbl_BankCenterCD.Text = "00328251110001"
        '
        'Label2_7
        '
        Me.Label2_7.AutoSize = True
        Me.Label2_7.BackColor = System.Drawing.Color.Transparent
        Me.Label2_7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_7.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_7.Location = New System.Drawing.Point(221, 128)
        Me.Label2_7.Name = "Label2_7"
        Me.Label2_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_7.Size = New System.Drawing.Size(183, 15)
        Me.Label2_7.TabIndex = 23
        Me.Label2_7.Text = "銀行センター確認コード"
        Me.Label2_7.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'olbl_MeCenterCD
        '
        Me.olbl_MeCenterCD.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_MeCenterCD.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_MeCenterCD.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_MeCenterCD.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_MeCenterCD.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_MeCenterCD.Location = New System.Drawing.Point(400, 152)
        Me.olbl_MeCenterCD.Name = "olbl_MeCenterCD"
        Me.olbl_MeCenterCD.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_MeCenterCD.Size = New System.Drawing.Size(125, 24)
        Me.olbl_MeCenterCD.TabIndex = 22
        Me.olbl_MeCenterCD.Text = "88888888880001"
        '
        'Label2_10
        '
        Me.Label2_10.AutoSize = True
        Me.Label2_10.BackColor = System.Drawing.Color.Transparent
        Me.Label2_10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_10.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_10.Location = New System.Drawing.Point(221, 156)
        Me.Label2_10.Name = "Label2_10"
        Me.Label2_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_10.Size = New System.Drawing.Size(183, 15)
        Me.Label2_10.TabIndex = 21
        Me.Label2_10.Text = "当方センター確認コード"
        Me.Label2_10.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Image1_0
        '
        Me.Image1_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image1_0.Image = CType(resources.GetObject("Image1_0.Image"), System.Drawing.Image)
        Me.Image1_0.Location = New System.Drawing.Point(386, 28)
        Me.Image1_0.Name = "Image1_0"
        Me.Image1_0.Size = New System.Drawing.Size(24, 24)
        Me.Image1_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image1_0.TabIndex = 28
        Me.Image1_0.TabStop = False
        '
        'Image1_1
        '
        Me.Image1_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image1_1.Image = CType(resources.GetObject("Image1_1.Image"), System.Drawing.Image)
        Me.Image1_1.Location = New System.Drawing.Point(108, 25)
        Me.Image1_1.Name = "Image1_1"
        Me.Image1_1.Size = New System.Drawing.Size(32, 32)
        Me.Image1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image1_1.TabIndex = 29
        Me.Image1_1.TabStop = False
        '
        'Image1_2
        '
        Me.Image1_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image1_2.Image = CType(resources.GetObject("Image1_2.Image"), System.Drawing.Image)
        Me.Image1_2.Location = New System.Drawing.Point(219, 25)
        Me.Image1_2.Name = "Image1_2"
        Me.Image1_2.Size = New System.Drawing.Size(32, 32)
        Me.Image1_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image1_2.TabIndex = 30
        Me.Image1_2.TabStop = False
        '
        'Image1_3
        '
        Me.Image1_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image1_3.Image = CType(resources.GetObject("Image1_3.Image"), System.Drawing.Image)
        Me.Image1_3.Location = New System.Drawing.Point(302, 25)
        Me.Image1_3.Name = "Image1_3"
        Me.Image1_3.Size = New System.Drawing.Size(32, 32)
        Me.Image1_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image1_3.TabIndex = 31
        Me.Image1_3.TabStop = False
        '
        'Image1_4
        '
        Me.Image1_4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image1_4.Image = CType(resources.GetObject("Image1_4.Image"), System.Drawing.Image)
        Me.Image1_4.Location = New System.Drawing.Point(461, 28)
        Me.Image1_4.Name = "Image1_4"
        Me.Image1_4.Size = New System.Drawing.Size(24, 24)
        Me.Image1_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image1_4.TabIndex = 32
        Me.Image1_4.TabStop = False
        '
        'Label2_4
        '
        Me.Label2_4.BackColor = System.Drawing.Color.Transparent
        Me.Label2_4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_4.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_4.Location = New System.Drawing.Point(16, 209)
        Me.Label2_4.Name = "Label2_4"
        Me.Label2_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_4.Size = New System.Drawing.Size(116, 17)
        Me.Label2_4.TabIndex = 16
        Me.Label2_4.Text = "振込情報一覧"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(0, 57)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(640, 4)
        Me.Label4.TabIndex = 15
        '
        'Label2_3
        '
        Me.Label2_3.AutoSize = True
        Me.Label2_3.BackColor = System.Drawing.Color.Transparent
        Me.Label2_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_3.Location = New System.Drawing.Point(21, 181)
        Me.Label2_3.Name = "Label2_3"
        Me.Label2_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_3.Size = New System.Drawing.Size(119, 15)
        Me.Label2_3.TabIndex = 13
        Me.Label2_3.Text = "サイクルコード"
        Me.Label2_3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(8, 94)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(178, 25)
        Me.Label1.TabIndex = 12
        Me.Label1.Text = "振込データ 送信"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label2_1
        '
        Me.Label2_1.AutoSize = True
        Me.Label2_1.BackColor = System.Drawing.Color.Transparent
        Me.Label2_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_1.Location = New System.Drawing.Point(66, 130)
        Me.Label2_1.Name = "Label2_1"
        Me.Label2_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_1.Size = New System.Drawing.Size(71, 15)
        Me.Label2_1.TabIndex = 11
        Me.Label2_1.Text = "通信暗証"
        Me.Label2_1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2_2
        '
        Me.Label2_2.AutoSize = True
        Me.Label2_2.BackColor = System.Drawing.Color.Transparent
        Me.Label2_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_2.Location = New System.Drawing.Point(66, 154)
        Me.Label2_2.Name = "Label2_2"
        Me.Label2_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_2.Size = New System.Drawing.Size(71, 15)
        Me.Label2_2.TabIndex = 10
        Me.Label2_2.Text = "送信暗証"
        Me.Label2_2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'odbg_Ichiran_M4
        '
        Me.odbg_Ichiran_M4.AllowUserToAddRows = False
        Me.odbg_Ichiran_M4.AllowUserToDeleteRows = False
        Me.odbg_Ichiran_M4.AllowUserToResizeRows = False
        Me.odbg_Ichiran_M4.AutoGenerateColumns = False
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.odbg_Ichiran_M4.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.odbg_Ichiran_M4.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.odbg_Ichiran_M4.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.状態, Me.ファイル内容, Me.振込, Me.依頼人名カナ, Me.依頼人コード, Me.仕向銀行コード, Me.仕向銀行名カナ, Me.仕向支店コード, Me.仕向支店名カナ, Me.科目, Me.口座, Me.送信HEAD_ID, Me.送信件数, Me.合計金額, Me.送信状態, Me.銀行センター確認コード, Me.当方センター確認コード})
        Me.odbg_Ichiran_M4.DataSource = Me.odat_Ichiran_M4
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.odbg_Ichiran_M4.DefaultCellStyle = DataGridViewCellStyle2
        Me.odbg_Ichiran_M4.Location = New System.Drawing.Point(24, 240)
        Me.odbg_Ichiran_M4.Name = "odbg_Ichiran_M4"
        Me.odbg_Ichiran_M4.ReadOnly = True
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.WindowText
        Me.odbg_Ichiran_M4.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.odbg_Ichiran_M4.RowHeadersWidth = 25
        Me.odbg_Ichiran_M4.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle8.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.odbg_Ichiran_M4.RowsDefaultCellStyle = DataGridViewCellStyle8
        Me.odbg_Ichiran_M4.RowTemplate.Height = 21
        Me.odbg_Ichiran_M4.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.odbg_Ichiran_M4.Size = New System.Drawing.Size(594, 186)
        Me.odbg_Ichiran_M4.StandardTab = True
        Me.odbg_Ichiran_M4.TabIndex = 3
        '
        '状態
        '
        Me.状態.DataPropertyName = "状態"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        Me.状態.DefaultCellStyle = DataGridViewCellStyle4
        Me.状態.HeaderText = "状態"
        Me.状態.Name = "状態"
        Me.状態.ReadOnly = True
        Me.状態.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.状態.Width = 69
        '
        'ファイル内容
        '
        Me.ファイル内容.DataPropertyName = "ファイル内容"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        Me.ファイル内容.DefaultCellStyle = DataGridViewCellStyle5
        Me.ファイル内容.HeaderText = "振込内容メモ"
        Me.ファイル内容.Name = "ファイル内容"
        Me.ファイル内容.ReadOnly = True
        Me.ファイル内容.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ファイル内容.Width = 180
        '
        '振込
        '
        Me.振込.DataPropertyName = "振込"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        Me.振込.DefaultCellStyle = DataGridViewCellStyle6
        Me.振込.HeaderText = "振込日"
        Me.振込.Name = "振込"
        Me.振込.ReadOnly = True
        Me.振込.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.振込.Width = 70
        '
        '依頼人名カナ
        '
        Me.依頼人名カナ.DataPropertyName = "依頼人名カナ"
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        Me.依頼人名カナ.DefaultCellStyle = DataGridViewCellStyle7
        Me.依頼人名カナ.HeaderText = "振込依頼人名"
        Me.依頼人名カナ.Name = "依頼人名カナ"
        Me.依頼人名カナ.ReadOnly = True
        Me.依頼人名カナ.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.依頼人名カナ.Width = 266
        '
        '依頼人コード
        '
        Me.依頼人コード.DataPropertyName = "依頼人コード"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        Me.依頼人コード.DefaultCellStyle = DataGridViewCellStyle9
        Me.依頼人コード.HeaderText = "会社コード"
        Me.依頼人コード.Name = "依頼人コード"
        Me.依頼人コード.ReadOnly = True
        Me.依頼人コード.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.依頼人コード.Width = 106
        '
        '仕向銀行コード
        '
        Me.仕向銀行コード.DataPropertyName = "仕向銀行コード"
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        Me.仕向銀行コード.DefaultCellStyle = DataGridViewCellStyle10
        Me.仕向銀行コード.HeaderText = "銀行ｺｰﾄﾞ"
        Me.仕向銀行コード.Name = "仕向銀行コード"
        Me.仕向銀行コード.ReadOnly = True
        Me.仕向銀行コード.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.仕向銀行コード.Width = 79
        '
        '仕向銀行名カナ
        '
        Me.仕向銀行名カナ.DataPropertyName = "仕向銀行名カナ"
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        Me.仕向銀行名カナ.DefaultCellStyle = DataGridViewCellStyle11
        Me.仕向銀行名カナ.HeaderText = "銀行名"
        Me.仕向銀行名カナ.Name = "仕向銀行名カナ"
        Me.仕向銀行名カナ.ReadOnly = True
        Me.仕向銀行名カナ.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.仕向銀行名カナ.Width = 110
        '
        '仕向支店コード
        '
        Me.仕向支店コード.DataPropertyName = "仕向支店コード"
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        Me.仕向支店コード.DefaultCellStyle = DataGridViewCellStyle12
        Me.仕向支店コード.HeaderText = "支店ｺｰﾄﾞ"
        Me.仕向支店コード.Name = "仕向支店コード"
        Me.仕向支店コード.ReadOnly = True
        Me.仕向支店コード.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.仕向支店コード.Width = 79
        '
        '仕向支店名カナ
        '
        Me.仕向支店名カナ.DataPropertyName = "仕向支店名カナ"
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        Me.仕向支店名カナ.DefaultCellStyle = DataGridViewCellStyle13
        Me.仕向支店名カナ.HeaderText = "支店名"
        Me.仕向支店名カナ.Name = "仕向支店名カナ"
        Me.仕向支店名カナ.ReadOnly = True
        Me.仕向支店名カナ.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.仕向支店名カナ.Width = 145
        '
        '科目
        '
        Me.科目.DataPropertyName = "科目"
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        Me.科目.DefaultCellStyle = DataGridViewCellStyle14
        Me.科目.HeaderText = "科目"
        Me.科目.Name = "科目"
        Me.科目.ReadOnly = True
        Me.科目.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.科目.Width = 60
        '
        '口座
        '
        Me.口座.DataPropertyName = "口座"
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        Me.口座.DefaultCellStyle = DataGridViewCellStyle15
        Me.口座.HeaderText = "口座番号"
        Me.口座.Name = "口座"
        Me.口座.ReadOnly = True
        Me.口座.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.口座.Width = 81
        '
        '送信HEAD_ID
        '
        Me.送信HEAD_ID.DataPropertyName = "送信HEAD_ID"
        Me.送信HEAD_ID.HeaderText = "送信HEAD_ID"
        Me.送信HEAD_ID.Name = "送信HEAD_ID"
        Me.送信HEAD_ID.ReadOnly = True
        Me.送信HEAD_ID.Visible = False
        '
        '送信件数
        '
        Me.送信件数.DataPropertyName = "送信件数"
        Me.送信件数.HeaderText = "送信件数"
        Me.送信件数.Name = "送信件数"
        Me.送信件数.ReadOnly = True
        Me.送信件数.Visible = False
        '
        '合計金額
        '
        Me.合計金額.DataPropertyName = "合計金額"
        Me.合計金額.HeaderText = "合計金額"
        Me.合計金額.Name = "合計金額"
        Me.合計金額.ReadOnly = True
        Me.合計金額.Visible = False
        '
        '送信状態
        '
        Me.送信状態.DataPropertyName = "送信状態"
        Me.送信状態.HeaderText = "送信状態"
        Me.送信状態.Name = "送信状態"
        Me.送信状態.ReadOnly = True
        Me.送信状態.Visible = False
        '
        '銀行センター確認コード
        '
        Me.銀行センター確認コード.DataPropertyName = "銀行センター確認コード"
        Me.銀行センター確認コード.HeaderText = "銀行センター確認コード"
        Me.銀行センター確認コード.Name = "銀行センター確認コード"
        Me.銀行センター確認コード.ReadOnly = True
        Me.銀行センター確認コード.Visible = False
        '
        '当方センター確認コード
        '
        Me.当方センター確認コード.DataPropertyName = "当方センター確認コード"
        Me.当方センター確認コード.HeaderText = "当方センター確認コード"
        Me.当方センター確認コード.Name = "当方センター確認コード"
        Me.当方センター確認コード.ReadOnly = True
        Me.当方センター確認コード.Visible = False
        '
        'FM_IRM05
        '
        Me.AcceptButton = Me.ocsc_ToolButton_0
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(632, 458)
        Me.Controls.Add(Me.olbl_MeCenterCD)
        Me.Controls.Add(Me.ocmd_GamenStatus_4)
        Me.Controls.Add(Me.ocmd_GamenStatus_3)
        Me.Controls.Add(Me.ocmd_GamenStatus_2)
        Me.Controls.Add(Me.ocmd_GamenStatus_1)
        Me.Controls.Add(Me.ocmd_GamenStatus_0)
        Me.Controls.Add(Me.ocmd_GamenStatus_5)
        Me.Controls.Add(Me.otxt_CycleCD)
        Me.Controls.Add(Me.otxt_TsuushinPass)
        Me.Controls.Add(Me.otxt_SoushinPass)
        Me.Controls.Add(Me.otxt_WakuSoushin)
        Me.Controls.Add(Me.ocsc_ToolButton_0)
        Me.Controls.Add(Me.ocsc_ToolButton_1)
        Me.Controls.Add(Me.ocsc_ToolButton0_0)
        Me.Controls.Add(Me.Label2_5)
        Me.Controls.Add(Me.olbl_TelNo)
        Me.Controls.Add(Me.Label2_0)
        Me.Controls.Add(Me.olbl_BankCenterCD)
        Me.Controls.Add(Me.Label2_7)
        Me.Controls.Add(Me.Label2_10)
        Me.Controls.Add(Me.Image1_0)
        Me.Controls.Add(Me.Image1_1)
        Me.Controls.Add(Me.Image1_2)
        Me.Controls.Add(Me.Image1_3)
        Me.Controls.Add(Me.Image1_4)
        Me.Controls.Add(Me.Label2_4)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label2_3)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2_1)
        Me.Controls.Add(Me.Label2_2)
        Me.Controls.Add(Me.MainMenu1)
        Me.Controls.Add(Me.odbg_Ichiran_M4)
        Me.Controls.Add(Me.Picture1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Location = New System.Drawing.Point(36, 127)
        Me.Name = "FM_IRM05"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "振込らくらく訂正（総合振込）：振込データ送信"
        Me.MainMenu1.ResumeLayout(False)
        Me.MainMenu1.PerformLayout()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image1_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image1_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image1_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image1_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.odbg_Ichiran_M4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.odat_Ichiran_M4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents odbg_Ichiran_M4 As System.Windows.Forms.DataGridView
    Friend WithEvents odat_Ichiran_M4 As System.Windows.Forms.BindingSource
    Friend WithEvents 状態 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ファイル内容 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 振込 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 依頼人名カナ As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 依頼人コード As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 仕向銀行コード As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 仕向銀行名カナ As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 仕向支店コード As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 仕向支店名カナ As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 科目 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 口座 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 送信HEAD_ID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 送信件数 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 合計金額 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 送信状態 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 銀行センター確認コード As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 当方センター確認コード As System.Windows.Forms.DataGridViewTextBoxColumn
#End Region
End Class
