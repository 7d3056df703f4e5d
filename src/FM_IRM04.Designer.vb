<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FM_IRM04
#Region "Windows フォーム デザイナによって生成されたコード "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'この呼び出しは Windows フォーム デザイナで必要です。
		InitializeComponent()
	End Sub
	'フォームはコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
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
    Private ADOBind_odat_Kakunin As Microsoft.VisualBasic.Compatibility.VB6.MBindingCollection
	Public WithEvents m_M3_Print As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents m_Kugiri1 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents m_End As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents m_file_1 As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents m_M3_Free As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents m_M3_Meisai As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents m_Edit As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MainMenu1 As System.Windows.Forms.MenuStrip
    Public WithEvents Label3 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents opit_Print As System.Windows.Forms.Panel
    Public WithEvents ocsc_ToolButton_0 As System.Windows.Forms.Button
    Public WithEvents ocmd_GamenStatus_4 As System.Windows.Forms.Button
    Public WithEvents ocmd_GamenStatus_3 As System.Windows.Forms.Button
	Public WithEvents ocmd_GamenStatus_2 As System.Windows.Forms.Button
	Public WithEvents ocmd_GamenStatus_1 As System.Windows.Forms.Button
	Public WithEvents ocmd_GamenStatus_0 As System.Windows.Forms.Button
    Public WithEvents ocmd_GamenStatus_5 As System.Windows.Forms.Button
    Public WithEvents olbl_BranchCD As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_BankCD As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label2_7 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_CompanyCD As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_IraiKJ As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_OutKozaNo As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_Kamoku As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_BranchKJ As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_BankKJ As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label2_16 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label2_14 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label2_13 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label2_9 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label2_8 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label2_6 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Frame1_0 As System.Windows.Forms.GroupBox
    Public WithEvents otxt_WakuKakunin As PCBank.FBWCommon.Controls.ftrTextBox
    Public WithEvents ocsc_ToolButton_2 As System.Windows.Forms.Button
    Public WithEvents ocsc_ToolButton0_0 As System.Windows.Forms.Button
    Public WithEvents ocsc_ToolButton_1 As System.Windows.Forms.Button
    Public WithEvents Picture2 As System.Windows.Forms.PictureBox
    Public WithEvents Picture3 As System.Windows.Forms.PictureBox
    Public WithEvents ossc_OK As System.Windows.Forms.Button
    Public WithEvents Image1_0 As System.Windows.Forms.PictureBox
    Public WithEvents Image1_1 As System.Windows.Forms.PictureBox
    Public WithEvents Image1_2 As System.Windows.Forms.PictureBox
    Public WithEvents Image1_3 As System.Windows.Forms.PictureBox
    Public WithEvents Image1_4 As System.Windows.Forms.PictureBox
    Public WithEvents Label4_0 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label2_3 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_Status As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label1 As PCBank.FBWCommon.Controls.ftrLabel
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FM_IRM04))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ocsc_ToolButton_0 = New System.Windows.Forms.Button
        Me.ocsc_ToolButton_2 = New System.Windows.Forms.Button
        Me.ocsc_ToolButton0_0 = New System.Windows.Forms.Button
        Me.ocsc_ToolButton_1 = New System.Windows.Forms.Button
        Me.MainMenu1 = New System.Windows.Forms.MenuStrip
        Me.m_file_1 = New System.Windows.Forms.ToolStripMenuItem
        Me.m_M3_Print = New System.Windows.Forms.ToolStripMenuItem
        Me.m_Kugiri1 = New System.Windows.Forms.ToolStripSeparator
        Me.m_End = New System.Windows.Forms.ToolStripMenuItem
        Me.m_Edit = New System.Windows.Forms.ToolStripMenuItem
        Me.m_M3_Free = New System.Windows.Forms.ToolStripMenuItem
        Me.m_M3_Meisai = New System.Windows.Forms.ToolStripMenuItem
        Me.opit_Print = New System.Windows.Forms.Panel
        Me.Label3 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.odat_Kakunin = New System.Windows.Forms.BindingSource(Me.components)
        Me.ocmd_GamenStatus_4 = New System.Windows.Forms.Button
        Me.ocmd_GamenStatus_3 = New System.Windows.Forms.Button
        Me.ocmd_GamenStatus_2 = New System.Windows.Forms.Button
        Me.ocmd_GamenStatus_1 = New System.Windows.Forms.Button
        Me.ocmd_GamenStatus_0 = New System.Windows.Forms.Button
        Me.ocmd_GamenStatus_5 = New System.Windows.Forms.Button
        Me.Frame1_0 = New System.Windows.Forms.GroupBox
        Me.olbl_CompanyCD = New PCBank.FBWCommon.Controls.ftrLabel
        Me.olbl_BranchCD = New PCBank.FBWCommon.Controls.ftrLabel
        Me.olbl_BankCD = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label2_7 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.olbl_IraiKJ = New PCBank.FBWCommon.Controls.ftrLabel
        Me.olbl_OutKozaNo = New PCBank.FBWCommon.Controls.ftrLabel
        Me.olbl_Kamoku = New PCBank.FBWCommon.Controls.ftrLabel
        Me.olbl_BranchKJ = New PCBank.FBWCommon.Controls.ftrLabel
        Me.olbl_BankKJ = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label2_16 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label2_14 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label2_13 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label2_9 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label2_8 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label2_6 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.otxt_WakuKakunin = New PCBank.FBWCommon.Controls.ftrTextBox
        Me.Picture2 = New System.Windows.Forms.PictureBox
        Me.Picture3 = New System.Windows.Forms.PictureBox
        Me.ossc_OK = New System.Windows.Forms.Button
        Me.Image1_0 = New System.Windows.Forms.PictureBox
        Me.Image1_1 = New System.Windows.Forms.PictureBox
        Me.Image1_2 = New System.Windows.Forms.PictureBox
        Me.Image1_3 = New System.Windows.Forms.PictureBox
        Me.Image1_4 = New System.Windows.Forms.PictureBox
        Me.Label4_0 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label2_3 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.olbl_Status = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label1 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.odbg_Kakunin = New System.Windows.Forms.DataGridView
        Me.ファイル内容 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.作成 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.状態 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.振込 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.送信件数 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.合計金額 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.送信HEAD_ID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.仕向銀行コード = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.仕向銀行名カナ = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.仕向支店コード = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.仕向支店名カナ = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ソート順 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.科目 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.口座 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.依頼人名カナ = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.依頼人コード = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.送信状態 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.作成日 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Picture1 = New System.Windows.Forms.PictureBox
        Me.MainMenu1.SuspendLayout()
        Me.opit_Print.SuspendLayout()
        CType(Me.odat_Kakunin, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Frame1_0.SuspendLayout()
        CType(Me.Picture2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picture3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image1_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image1_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image1_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image1_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.odbg_Kakunin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ocsc_ToolButton_0
        '
        Me.ocsc_ToolButton_0.BackColor = System.Drawing.SystemColors.Control
        Me.ocsc_ToolButton_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocsc_ToolButton_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocsc_ToolButton_0.Image = CType(resources.GetObject("ocsc_ToolButton_0.Image"), System.Drawing.Image)
        Me.ocsc_ToolButton_0.Location = New System.Drawing.Point(251, 61)
        Me.ocsc_ToolButton_0.Name = "ocsc_ToolButton_0"
        Me.ocsc_ToolButton_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocsc_ToolButton_0.Size = New System.Drawing.Size(35, 35)
        Me.ocsc_ToolButton_0.TabIndex = 2
        Me.ocsc_ToolButton_0.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.ocsc_ToolButton_0, "解放")
        Me.ocsc_ToolButton_0.UseVisualStyleBackColor = False
        '
        'ocsc_ToolButton_2
        '
        Me.ocsc_ToolButton_2.BackColor = System.Drawing.SystemColors.Control
        Me.ocsc_ToolButton_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocsc_ToolButton_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocsc_ToolButton_2.Image = CType(resources.GetObject("ocsc_ToolButton_2.Image"), System.Drawing.Image)
        Me.ocsc_ToolButton_2.Location = New System.Drawing.Point(321, 61)
        Me.ocsc_ToolButton_2.Name = "ocsc_ToolButton_2"
        Me.ocsc_ToolButton_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocsc_ToolButton_2.Size = New System.Drawing.Size(35, 35)
        Me.ocsc_ToolButton_2.TabIndex = 4
        Me.ocsc_ToolButton_2.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.ocsc_ToolButton_2, "プリント")
        Me.ocsc_ToolButton_2.UseVisualStyleBackColor = False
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
        Me.ocsc_ToolButton0_0.TabIndex = 10
        Me.ocsc_ToolButton0_0.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.ocsc_ToolButton0_0, "メニューへ")
        Me.ocsc_ToolButton0_0.UseVisualStyleBackColor = False
        '
        'ocsc_ToolButton_1
        '
        Me.ocsc_ToolButton_1.BackColor = System.Drawing.SystemColors.Control
        Me.ocsc_ToolButton_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocsc_ToolButton_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocsc_ToolButton_1.Image = CType(resources.GetObject("ocsc_ToolButton_1.Image"), System.Drawing.Image)
        Me.ocsc_ToolButton_1.Location = New System.Drawing.Point(286, 61)
        Me.ocsc_ToolButton_1.Name = "ocsc_ToolButton_1"
        Me.ocsc_ToolButton_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocsc_ToolButton_1.Size = New System.Drawing.Size(35, 35)
        Me.ocsc_ToolButton_1.TabIndex = 3
        Me.ocsc_ToolButton_1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.ocsc_ToolButton_1, "明細確認")
        Me.ocsc_ToolButton_1.UseVisualStyleBackColor = False
        '
        'MainMenu1
        '
        Me.MainMenu1.BackColor = System.Drawing.SystemColors.Menu
        Me.MainMenu1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.m_file_1, Me.m_Edit})
        Me.MainMenu1.Location = New System.Drawing.Point(0, 0)
        Me.MainMenu1.Name = "MainMenu1"
        Me.MainMenu1.Size = New System.Drawing.Size(632, 24)
        Me.MainMenu1.TabIndex = 43
        '
        'm_file_1
        '
        Me.m_file_1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.m_M3_Print, Me.m_Kugiri1, Me.m_End})
        Me.m_file_1.Name = "m_file_1"
        Me.m_file_1.Size = New System.Drawing.Size(60, 20)
        Me.m_file_1.Text = "ﾌｧｲﾙ(&F)"
        '
        'm_M3_Print
        '
        Me.m_M3_Print.Name = "m_M3_Print"
        Me.m_M3_Print.Size = New System.Drawing.Size(130, 22)
        Me.m_M3_Print.Text = "印刷(&P)"
        '
        'm_Kugiri1
        '
        Me.m_Kugiri1.Name = "m_Kugiri1"
        Me.m_Kugiri1.Size = New System.Drawing.Size(127, 6)
        '
        'm_End
        '
        Me.m_End.Name = "m_End"
        Me.m_End.Size = New System.Drawing.Size(130, 22)
        Me.m_End.Text = "メニューへ(&X)"
        '
        'm_Edit
        '
        Me.m_Edit.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.m_M3_Free, Me.m_M3_Meisai})
        Me.m_Edit.Name = "m_Edit"
        Me.m_Edit.Size = New System.Drawing.Size(56, 20)
        Me.m_Edit.Text = "編集(&E)"
        '
        'm_M3_Free
        '
        Me.m_M3_Free.Name = "m_M3_Free"
        Me.m_M3_Free.Size = New System.Drawing.Size(135, 22)
        Me.m_M3_Free.Text = "解放(&R)"
        '
        'm_M3_Meisai
        '
        Me.m_M3_Meisai.Name = "m_M3_Meisai"
        Me.m_M3_Meisai.Size = New System.Drawing.Size(135, 22)
        Me.m_M3_Meisai.Text = "明細確認(&M)"
        '
        'opit_Print
        '
        Me.opit_Print.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.opit_Print.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.opit_Print.Controls.Add(Me.Label3)
        Me.opit_Print.Cursor = System.Windows.Forms.Cursors.Default
        Me.opit_Print.Enabled = False
        Me.opit_Print.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opit_Print.Location = New System.Drawing.Point(344, 320)
        Me.opit_Print.Name = "opit_Print"
        Me.opit_Print.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.opit_Print.Size = New System.Drawing.Size(267, 134)
        Me.opit_Print.TabIndex = 34
        Me.opit_Print.TabStop = True
        Me.opit_Print.Visible = False
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("ＭＳ ゴシック", 27.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Red
        Me.Label3.Location = New System.Drawing.Point(17, 44)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(234, 47)
        Me.Label3.TabIndex = 35
        Me.Label3.Text = "印刷中です。"
        '
        'ocmd_GamenStatus_4
        '
        Me.ocmd_GamenStatus_4.BackColor = System.Drawing.SystemColors.Control
        Me.ocmd_GamenStatus_4.Cursor = System.Windows.Forms.Cursors.Default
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
        Me.ocmd_GamenStatus_3.TabIndex = 5
        Me.ocmd_GamenStatus_3.Text = "送信"
        Me.ocmd_GamenStatus_3.UseVisualStyleBackColor = False
        '
        'ocmd_GamenStatus_2
        '
        Me.ocmd_GamenStatus_2.BackColor = System.Drawing.SystemColors.Control
        Me.ocmd_GamenStatus_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocmd_GamenStatus_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ocmd_GamenStatus_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocmd_GamenStatus_2.Location = New System.Drawing.Point(255, 28)
        Me.ocmd_GamenStatus_2.Name = "ocmd_GamenStatus_2"
        Me.ocmd_GamenStatus_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocmd_GamenStatus_2.Size = New System.Drawing.Size(44, 24)
        Me.ocmd_GamenStatus_2.TabIndex = 29
        Me.ocmd_GamenStatus_2.TabStop = False
        Me.ocmd_GamenStatus_2.Text = "確認"
        Me.ocmd_GamenStatus_2.UseVisualStyleBackColor = False
        '
        'ocmd_GamenStatus_1
        '
        Me.ocmd_GamenStatus_1.BackColor = System.Drawing.SystemColors.Control
        Me.ocmd_GamenStatus_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocmd_GamenStatus_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ocmd_GamenStatus_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocmd_GamenStatus_1.Location = New System.Drawing.Point(144, 28)
        Me.ocmd_GamenStatus_1.Name = "ocmd_GamenStatus_1"
        Me.ocmd_GamenStatus_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocmd_GamenStatus_1.Size = New System.Drawing.Size(71, 24)
        Me.ocmd_GamenStatus_1.TabIndex = 9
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
        'Frame1_0
        '
        Me.Frame1_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Frame1_0.Controls.Add(Me.olbl_CompanyCD)
        Me.Frame1_0.Controls.Add(Me.olbl_BranchCD)
        Me.Frame1_0.Controls.Add(Me.olbl_BankCD)
        Me.Frame1_0.Controls.Add(Me.Label2_7)
        Me.Frame1_0.Controls.Add(Me.olbl_IraiKJ)
        Me.Frame1_0.Controls.Add(Me.olbl_OutKozaNo)
        Me.Frame1_0.Controls.Add(Me.olbl_Kamoku)
        Me.Frame1_0.Controls.Add(Me.olbl_BranchKJ)
        Me.Frame1_0.Controls.Add(Me.olbl_BankKJ)
        Me.Frame1_0.Controls.Add(Me.Label2_16)
        Me.Frame1_0.Controls.Add(Me.Label2_14)
        Me.Frame1_0.Controls.Add(Me.Label2_13)
        Me.Frame1_0.Controls.Add(Me.Label2_9)
        Me.Frame1_0.Controls.Add(Me.Label2_8)
        Me.Frame1_0.Controls.Add(Me.Label2_6)
        Me.Frame1_0.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Frame1_0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Frame1_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1_0.Location = New System.Drawing.Point(16, 136)
        Me.Frame1_0.Name = "Frame1_0"
        Me.Frame1_0.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame1_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1_0.Size = New System.Drawing.Size(586, 134)
        Me.Frame1_0.TabIndex = 12
        Me.Frame1_0.TabStop = False
        Me.Frame1_0.Text = "口座情報"
        '
        'olbl_CompanyCD
        '
        Me.olbl_CompanyCD.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_CompanyCD.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_CompanyCD.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_CompanyCD.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_CompanyCD.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_CompanyCD.Location = New System.Drawing.Point(112, 97)
        Me.olbl_CompanyCD.Name = "olbl_CompanyCD"
        Me.olbl_CompanyCD.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_CompanyCD.Size = New System.Drawing.Size(123, 24)
        Me.olbl_CompanyCD.TabIndex = 24
        Me.olbl_CompanyCD.Text = "1234567890"
        '
        'olbl_BranchCD
        '
        Me.olbl_BranchCD.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_BranchCD.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_BranchCD.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_BranchCD.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_BranchCD.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_BranchCD.Location = New System.Drawing.Point(280, 42)
        Me.olbl_BranchCD.Name = "olbl_BranchCD"
        Me.olbl_BranchCD.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_BranchCD.Size = New System.Drawing.Size(42, 24)
        Me.olbl_BranchCD.TabIndex = 31
        Me.olbl_BranchCD.Text = "397"
        '
        'olbl_BankCD
        '
        Me.olbl_BankCD.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_BankCD.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_BankCD.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_BankCD.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_BankCD.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_BankCD.Location = New System.Drawing.Point(280, 15)
        Me.olbl_BankCD.Name = "olbl_BankCD"
        Me.olbl_BankCD.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_BankCD.Size = New System.Drawing.Size(42, 24)
        Me.olbl_BankCD.TabIndex = 32
        Me.olbl_BankCD.Text = "0009"
        '
        'Label2_7
        '
        Me.Label2_7.AutoSize = True
        Me.Label2_7.BackColor = System.Drawing.Color.Transparent
        Me.Label2_7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_7.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_7.Location = New System.Drawing.Point(224, 99)
        Me.Label2_7.Name = "Label2_7"
        Me.Label2_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_7.Size = New System.Drawing.Size(167, 15)
        Me.Label2_7.TabIndex = 30
        Me.Label2_7.Text = "（振込依頼人コード）"
        '
        'olbl_IraiKJ
        '
        Me.olbl_IraiKJ.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_IraiKJ.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_IraiKJ.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_IraiKJ.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_IraiKJ.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_IraiKJ.Location = New System.Drawing.Point(112, 69)
        Me.olbl_IraiKJ.Name = "olbl_IraiKJ"
        Me.olbl_IraiKJ.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_IraiKJ.Size = New System.Drawing.Size(341, 24)
        Me.olbl_IraiKJ.TabIndex = 23
        Me.olbl_IraiKJ.Text = "ｻﾝﾌﾟﾙ ｲﾁﾛｳ"
        '
        'olbl_OutKozaNo
        '
        Me.olbl_OutKozaNo.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_OutKozaNo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_OutKozaNo.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_OutKozaNo.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_OutKozaNo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_OutKozaNo.Location = New System.Drawing.Point(507, 42)
        Me.olbl_OutKozaNo.Name = "olbl_OutKozaNo"
        Me.olbl_OutKozaNo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_OutKozaNo.Size = New System.Drawing.Size(66, 24)
        Me.olbl_OutKozaNo.TabIndex = 22
        Me.olbl_OutKozaNo.Text = "9999999"
        Me.olbl_OutKozaNo.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'olbl_Kamoku
        '
        Me.olbl_Kamoku.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_Kamoku.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_Kamoku.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_Kamoku.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_Kamoku.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_Kamoku.Location = New System.Drawing.Point(507, 15)
        Me.olbl_Kamoku.Name = "olbl_Kamoku"
        Me.olbl_Kamoku.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_Kamoku.Size = New System.Drawing.Size(66, 24)
        Me.olbl_Kamoku.TabIndex = 21
        Me.olbl_Kamoku.Text = "別段"
        Me.olbl_Kamoku.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'olbl_BranchKJ
        '
        Me.olbl_BranchKJ.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_BranchKJ.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_BranchKJ.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_BranchKJ.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_BranchKJ.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_BranchKJ.Location = New System.Drawing.Point(112, 42)
        Me.olbl_BranchKJ.Name = "olbl_BranchKJ"
        Me.olbl_BranchKJ.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_BranchKJ.Size = New System.Drawing.Size(165, 24)
        Me.olbl_BranchKJ.TabIndex = 20
        Me.olbl_BranchKJ.Text = "ｺｳｼﾕｳ"
        '
        'olbl_BankKJ
        '
        Me.olbl_BankKJ.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_BankKJ.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_BankKJ.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_BankKJ.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_BankKJ.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_BankKJ.Location = New System.Drawing.Point(112, 15)
        Me.olbl_BankKJ.Name = "olbl_BankKJ"
        Me.olbl_BankKJ.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_BankKJ.Size = New System.Drawing.Size(165, 24)
        Me.olbl_BankKJ.TabIndex = 19
        Me.olbl_BankKJ.Text = "ｻﾝﾌﾟﾙ"
        '
        'Label2_16
        '
        Me.Label2_16.AutoSize = True
        Me.Label2_16.BackColor = System.Drawing.Color.Transparent
        Me.Label2_16.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_16.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_16.Location = New System.Drawing.Point(62, 17)
        Me.Label2_16.Name = "Label2_16"
        Me.Label2_16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_16.Size = New System.Drawing.Size(55, 15)
        Me.Label2_16.TabIndex = 18
        Me.Label2_16.Text = "銀行名"
        Me.Label2_16.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2_14
        '
        Me.Label2_14.AutoSize = True
        Me.Label2_14.BackColor = System.Drawing.Color.Transparent
        Me.Label2_14.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_14.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_14.Location = New System.Drawing.Point(17, 71)
        Me.Label2_14.Name = "Label2_14"
        Me.Label2_14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_14.Size = New System.Drawing.Size(103, 15)
        Me.Label2_14.TabIndex = 17
        Me.Label2_14.Text = "振込依頼人名"
        Me.Label2_14.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2_13
        '
        Me.Label2_13.AutoSize = True
        Me.Label2_13.BackColor = System.Drawing.Color.Transparent
        Me.Label2_13.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_13.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_13.Location = New System.Drawing.Point(32, 99)
        Me.Label2_13.Name = "Label2_13"
        Me.Label2_13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_13.Size = New System.Drawing.Size(87, 15)
        Me.Label2_13.TabIndex = 16
        Me.Label2_13.Text = "会社コード"
        Me.Label2_13.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2_9
        '
        Me.Label2_9.BackColor = System.Drawing.Color.Transparent
        Me.Label2_9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_9.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_9.Location = New System.Drawing.Point(408, 44)
        Me.Label2_9.Name = "Label2_9"
        Me.Label2_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_9.Size = New System.Drawing.Size(96, 17)
        Me.Label2_9.TabIndex = 15
        Me.Label2_9.Text = "口座番号"
        Me.Label2_9.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2_8
        '
        Me.Label2_8.AutoSize = True
        Me.Label2_8.BackColor = System.Drawing.Color.Transparent
        Me.Label2_8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_8.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_8.Location = New System.Drawing.Point(62, 44)
        Me.Label2_8.Name = "Label2_8"
        Me.Label2_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_8.Size = New System.Drawing.Size(55, 15)
        Me.Label2_8.TabIndex = 14
        Me.Label2_8.Text = "支店名"
        Me.Label2_8.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2_6
        '
        Me.Label2_6.BackColor = System.Drawing.Color.Transparent
        Me.Label2_6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_6.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_6.Location = New System.Drawing.Point(448, 17)
        Me.Label2_6.Name = "Label2_6"
        Me.Label2_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_6.Size = New System.Drawing.Size(53, 17)
        Me.Label2_6.TabIndex = 13
        Me.Label2_6.Text = "科目"
        Me.Label2_6.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'otxt_WakuKakunin
        '
        Me.otxt_WakuKakunin.AcceptsReturn = True
        Me.otxt_WakuKakunin.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.otxt_WakuKakunin.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.otxt_WakuKakunin.DisabledChangeColor = True
        Me.otxt_WakuKakunin.Enabled = False
        Me.otxt_WakuKakunin.ForeColor = System.Drawing.SystemColors.WindowText
        Me.otxt_WakuKakunin.Location = New System.Drawing.Point(251, 24)
        Me.otxt_WakuKakunin.MaxLength = 0
        Me.otxt_WakuKakunin.Multiline = True
        Me.otxt_WakuKakunin.Name = "otxt_WakuKakunin"
        Me.otxt_WakuKakunin.Offset = New System.Drawing.Point(0, 0)
        Me.otxt_WakuKakunin.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.otxt_WakuKakunin.Size = New System.Drawing.Size(52, 33)
        Me.otxt_WakuKakunin.TabIndex = 27
        Me.otxt_WakuKakunin.TabStop = False
        '
        'Picture2
        '
        Me.Picture2.BackColor = System.Drawing.SystemColors.Control
        Me.Picture2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Picture2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture2.Location = New System.Drawing.Point(0, 24)
        Me.Picture2.Name = "Picture2"
        Me.Picture2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture2.Size = New System.Drawing.Size(0, 0)
        Me.Picture2.TabIndex = 36
        Me.Picture2.TabStop = False
        '
        'Picture3
        '
        Me.Picture3.BackColor = System.Drawing.SystemColors.Control
        Me.Picture3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Picture3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture3.Location = New System.Drawing.Point(0, 24)
        Me.Picture3.Name = "Picture3"
        Me.Picture3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture3.Size = New System.Drawing.Size(0, 0)
        Me.Picture3.TabIndex = 37
        Me.Picture3.TabStop = False
        '
        'ossc_OK
        '
        Me.ossc_OK.BackColor = System.Drawing.SystemColors.Control
        Me.ossc_OK.Cursor = System.Windows.Forms.Cursors.Default
        Me.ossc_OK.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ossc_OK.ForeColor = System.Drawing.Color.Red
        Me.ossc_OK.Location = New System.Drawing.Point(508, 104)
        Me.ossc_OK.Name = "ossc_OK"
        Me.ossc_OK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ossc_OK.Size = New System.Drawing.Size(88, 25)
        Me.ossc_OK.TabIndex = 1
        Me.ossc_OK.Text = "確　認(&O)"
        Me.ossc_OK.UseVisualStyleBackColor = False
        '
        'Image1_0
        '
        Me.Image1_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image1_0.Image = CType(resources.GetObject("Image1_0.Image"), System.Drawing.Image)
        Me.Image1_0.Location = New System.Drawing.Point(386, 28)
        Me.Image1_0.Name = "Image1_0"
        Me.Image1_0.Size = New System.Drawing.Size(24, 24)
        Me.Image1_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image1_0.TabIndex = 38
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
        Me.Image1_1.TabIndex = 39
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
        Me.Image1_2.TabIndex = 40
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
        Me.Image1_3.TabIndex = 41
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
        Me.Image1_4.TabIndex = 42
        Me.Image1_4.TabStop = False
        '
        'Label4_0
        '
        Me.Label4_0.BackColor = System.Drawing.SystemColors.Control
        Me.Label4_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4_0.Location = New System.Drawing.Point(0, 57)
        Me.Label4_0.Name = "Label4_0"
        Me.Label4_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4_0.Size = New System.Drawing.Size(640, 4)
        Me.Label4_0.TabIndex = 28
        '
        'Label2_3
        '
        Me.Label2_3.BackColor = System.Drawing.Color.Transparent
        Me.Label2_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_3.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_3.Location = New System.Drawing.Point(334, 108)
        Me.Label2_3.Name = "Label2_3"
        Me.Label2_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_3.Size = New System.Drawing.Size(51, 17)
        Me.Label2_3.TabIndex = 26
        Me.Label2_3.Text = "状態"
        Me.Label2_3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'olbl_Status
        '
        Me.olbl_Status.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_Status.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_Status.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_Status.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_Status.ForeColor = System.Drawing.Color.Red
        Me.olbl_Status.Location = New System.Drawing.Point(390, 105)
        Me.olbl_Status.Name = "olbl_Status"
        Me.olbl_Status.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_Status.Size = New System.Drawing.Size(108, 24)
        Me.olbl_Status.TabIndex = 25
        Me.olbl_Status.Text = "確認未済"
        Me.olbl_Status.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(10, 102)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(190, 25)
        Me.Label1.TabIndex = 11
        Me.Label1.Text = "振込明細内容確認"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'odbg_Kakunin
        '
        Me.odbg_Kakunin.AllowUserToAddRows = False
        Me.odbg_Kakunin.AllowUserToDeleteRows = False
        Me.odbg_Kakunin.AllowUserToResizeRows = False
        Me.odbg_Kakunin.AutoGenerateColumns = False
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.odbg_Kakunin.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.odbg_Kakunin.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.odbg_Kakunin.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ファイル内容, Me.作成, Me.状態, Me.振込, Me.送信件数, Me.合計金額, Me.送信HEAD_ID, Me.仕向銀行コード, Me.仕向銀行名カナ, Me.仕向支店コード, Me.仕向支店名カナ, Me.ソート順, Me.科目, Me.口座, Me.依頼人名カナ, Me.依頼人コード, Me.送信状態, Me.作成日})
        Me.odbg_Kakunin.DataSource = Me.odat_Kakunin
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.odbg_Kakunin.DefaultCellStyle = DataGridViewCellStyle2
        Me.odbg_Kakunin.Location = New System.Drawing.Point(14, 280)
        Me.odbg_Kakunin.Name = "odbg_Kakunin"
        Me.odbg_Kakunin.ReadOnly = True
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.WindowText
        Me.odbg_Kakunin.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.odbg_Kakunin.RowHeadersWidth = 25
        Me.odbg_Kakunin.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle4.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.odbg_Kakunin.RowsDefaultCellStyle = DataGridViewCellStyle4
        Me.odbg_Kakunin.RowTemplate.Height = 21
        Me.odbg_Kakunin.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.odbg_Kakunin.Size = New System.Drawing.Size(585, 161)
        Me.odbg_Kakunin.StandardTab = True
        Me.odbg_Kakunin.TabIndex = 0
        '
        'ファイル内容
        '
        Me.ファイル内容.DataPropertyName = "ファイル内容"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        Me.ファイル内容.DefaultCellStyle = DataGridViewCellStyle5
        Me.ファイル内容.HeaderText = "内容メモ"
        Me.ファイル内容.Name = "ファイル内容"
        Me.ファイル内容.ReadOnly = True
        Me.ファイル内容.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ファイル内容.Width = 125
        '
        '作成
        '
        Me.作成.DataPropertyName = "作成"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        Me.作成.DefaultCellStyle = DataGridViewCellStyle6
        Me.作成.HeaderText = "作成日"
        Me.作成.Name = "作成"
        Me.作成.ReadOnly = True
        Me.作成.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.作成.Width = 78
        '
        '状態
        '
        Me.状態.DataPropertyName = "状態"
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        Me.状態.DefaultCellStyle = DataGridViewCellStyle7
        Me.状態.HeaderText = "状態"
        Me.状態.Name = "状態"
        Me.状態.ReadOnly = True
        Me.状態.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.状態.Width = 80
        '
        '振込
        '
        Me.振込.DataPropertyName = "振込"
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        Me.振込.DefaultCellStyle = DataGridViewCellStyle8
        Me.振込.HeaderText = "振込日"
        Me.振込.Name = "振込"
        Me.振込.ReadOnly = True
        Me.振込.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.振込.Width = 78
        '
        '送信件数
        '
        Me.送信件数.DataPropertyName = "送信件数"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        DataGridViewCellStyle9.Format = "#,##0件"
        Me.送信件数.DefaultCellStyle = DataGridViewCellStyle9
        Me.送信件数.HeaderText = "件数"
        Me.送信件数.Name = "送信件数"
        Me.送信件数.ReadOnly = True
        Me.送信件数.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.送信件数.Width = 67
        '
        '合計金額
        '
        Me.合計金額.DataPropertyName = "合計金額"
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        DataGridViewCellStyle10.Format = "#,##0円"
        Me.合計金額.DefaultCellStyle = DataGridViewCellStyle10
        Me.合計金額.HeaderText = "合計金額"
        Me.合計金額.Name = "合計金額"
        Me.合計金額.ReadOnly = True
        Me.合計金額.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.合計金額.Width = 140
        '
        '送信HEAD_ID
        '
        Me.送信HEAD_ID.DataPropertyName = "送信HEAD_ID"
        Me.送信HEAD_ID.HeaderText = "送信HEAD_ID"
        Me.送信HEAD_ID.Name = "送信HEAD_ID"
        Me.送信HEAD_ID.ReadOnly = True
        Me.送信HEAD_ID.Visible = False
        '
        '仕向銀行コード
        '
        Me.仕向銀行コード.DataPropertyName = "仕向銀行コード"
        Me.仕向銀行コード.HeaderText = "仕向銀行コード"
        Me.仕向銀行コード.Name = "仕向銀行コード"
        Me.仕向銀行コード.ReadOnly = True
        Me.仕向銀行コード.Visible = False
        '
        '仕向銀行名カナ
        '
        Me.仕向銀行名カナ.DataPropertyName = "仕向銀行名カナ"
        Me.仕向銀行名カナ.HeaderText = "仕向銀行名カナ"
        Me.仕向銀行名カナ.Name = "仕向銀行名カナ"
        Me.仕向銀行名カナ.ReadOnly = True
        Me.仕向銀行名カナ.Visible = False
        '
        '仕向支店コード
        '
        Me.仕向支店コード.DataPropertyName = "仕向支店コード"
        Me.仕向支店コード.HeaderText = "仕向支店コード"
        Me.仕向支店コード.Name = "仕向支店コード"
        Me.仕向支店コード.ReadOnly = True
        Me.仕向支店コード.Visible = False
        '
        '仕向支店名カナ
        '
        Me.仕向支店名カナ.DataPropertyName = "仕向支店名カナ"
        Me.仕向支店名カナ.HeaderText = "仕向支店名カナ"
        Me.仕向支店名カナ.Name = "仕向支店名カナ"
        Me.仕向支店名カナ.ReadOnly = True
        Me.仕向支店名カナ.Visible = False
        '
        'ソート順
        '
        Me.ソート順.DataPropertyName = "ソート順"
        Me.ソート順.HeaderText = "ソート順"
        Me.ソート順.Name = "ソート順"
        Me.ソート順.ReadOnly = True
        Me.ソート順.Visible = False
        '
        '科目
        '
        Me.科目.DataPropertyName = "科目"
        Me.科目.HeaderText = "科目"
        Me.科目.Name = "科目"
        Me.科目.ReadOnly = True
        Me.科目.Visible = False
        '
        '口座
        '
        Me.口座.DataPropertyName = "口座"
        Me.口座.HeaderText = "口座"
        Me.口座.Name = "口座"
        Me.口座.ReadOnly = True
        Me.口座.Visible = False
        '
        '依頼人名カナ
        '
        Me.依頼人名カナ.DataPropertyName = "依頼人名カナ"
        Me.依頼人名カナ.HeaderText = "依頼人名カナ"
        Me.依頼人名カナ.Name = "依頼人名カナ"
        Me.依頼人名カナ.ReadOnly = True
        Me.依頼人名カナ.Visible = False
        '
        '依頼人コード
        '
        Me.依頼人コード.DataPropertyName = "依頼人コード"
        Me.依頼人コード.HeaderText = "依頼人コード"
        Me.依頼人コード.Name = "依頼人コード"
        Me.依頼人コード.ReadOnly = True
        Me.依頼人コード.Visible = False
        '
        '送信状態
        '
        Me.送信状態.DataPropertyName = "送信状態"
        Me.送信状態.HeaderText = "送信状態"
        Me.送信状態.Name = "送信状態"
        Me.送信状態.ReadOnly = True
        Me.送信状態.Visible = False
        '
        '作成日
        '
        Me.作成日.DataPropertyName = "作成日"
        Me.作成日.HeaderText = "作成日"
        Me.作成日.Name = "作成日"
        Me.作成日.ReadOnly = True
        Me.作成日.Visible = False
        '
        'Picture1
        '
        Me.Picture1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Picture1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Picture1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture1.Enabled = False
        Me.Picture1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture1.Location = New System.Drawing.Point(8, 276)
        Me.Picture1.Name = "Picture1"
        Me.Picture1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture1.Size = New System.Drawing.Size(598, 170)
        Me.Picture1.TabIndex = 46
        Me.Picture1.TabStop = False
        '
        'FM_IRM04
        '
        Me.AcceptButton = Me.ocmd_GamenStatus_1
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(632, 458)
        Me.Controls.Add(Me.opit_Print)
        Me.Controls.Add(Me.odbg_Kakunin)
        Me.Controls.Add(Me.Picture1)
        Me.Controls.Add(Me.ocsc_ToolButton_0)
        Me.Controls.Add(Me.ocmd_GamenStatus_4)
        Me.Controls.Add(Me.ocmd_GamenStatus_3)
        Me.Controls.Add(Me.ocmd_GamenStatus_2)
        Me.Controls.Add(Me.ocmd_GamenStatus_1)
        Me.Controls.Add(Me.ocmd_GamenStatus_0)
        Me.Controls.Add(Me.ocmd_GamenStatus_5)
        Me.Controls.Add(Me.Frame1_0)
        Me.Controls.Add(Me.otxt_WakuKakunin)
        Me.Controls.Add(Me.ocsc_ToolButton_2)
        Me.Controls.Add(Me.ocsc_ToolButton0_0)
        Me.Controls.Add(Me.ocsc_ToolButton_1)
        Me.Controls.Add(Me.Picture2)
        Me.Controls.Add(Me.Picture3)
        Me.Controls.Add(Me.ossc_OK)
        Me.Controls.Add(Me.Image1_0)
        Me.Controls.Add(Me.Image1_1)
        Me.Controls.Add(Me.Image1_2)
        Me.Controls.Add(Me.Image1_3)
        Me.Controls.Add(Me.Image1_4)
        Me.Controls.Add(Me.Label4_0)
        Me.Controls.Add(Me.Label2_3)
        Me.Controls.Add(Me.olbl_Status)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.MainMenu1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Location = New System.Drawing.Point(170, 121)
        Me.Name = "FM_IRM04"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "振込らくらく訂正（総合振込）：振込明細内容確認"
        Me.MainMenu1.ResumeLayout(False)
        Me.MainMenu1.PerformLayout()
        Me.opit_Print.ResumeLayout(False)
        CType(Me.odat_Kakunin, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Frame1_0.ResumeLayout(False)
        Me.Frame1_0.PerformLayout()
        CType(Me.Picture2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picture3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image1_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image1_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image1_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image1_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.odbg_Kakunin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents odat_Kakunin As System.Windows.Forms.BindingSource
    Friend WithEvents odbg_Kakunin As System.Windows.Forms.DataGridView
    Public WithEvents Picture1 As System.Windows.Forms.PictureBox
    Friend WithEvents ファイル内容 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 作成 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 状態 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 振込 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 送信件数 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 合計金額 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 送信HEAD_ID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 仕向銀行コード As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 仕向銀行名カナ As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 仕向支店コード As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 仕向支店名カナ As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ソート順 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 科目 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 口座 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 依頼人名カナ As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 依頼人コード As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 送信状態 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 作成日 As System.Windows.Forms.DataGridViewTextBoxColumn
#End Region
End Class
