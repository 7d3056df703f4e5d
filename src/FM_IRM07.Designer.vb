<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FM_IRM07
#Region "Windows フォーム デザイナーで生成されたコード "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'この呼び出しは Windows フォーム デザイナーで必要です。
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
	'Windows フォーム デザイナーで必要です。
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents ocsc_ToolButton0_0 As System.Windows.Forms.Button
	Public WithEvents ocsc_ToolButton_2 As System.Windows.Forms.Button
	Public WithEvents ocsc_ToolButton_1 As System.Windows.Forms.Button
	Public WithEvents ocsc_ToolButton_0 As System.Windows.Forms.Button
	Private ADOBind_odat_Ichiran_IRM51 As Microsoft.VisualBasic.Compatibility.VB6.MBindingCollection
	Public WithEvents m_M5_Print As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents m_Kugiri1 As System.Windows.Forms.ToolStripSeparator
	Public WithEvents m_M5_Return As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents m_End As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents m_file As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents m_M5_Meisai As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents m_Edit As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents MainMenu1 As System.Windows.Forms.MenuStrip
	Public WithEvents Label3 As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents opit_Print As System.Windows.Forms.Panel
	Public WithEvents ocmd_GamenStatus_5 As System.Windows.Forms.Button
	Public WithEvents ocmd_GamenStatus_4 As System.Windows.Forms.Button
	Public WithEvents ocmd_GamenStatus_3 As System.Windows.Forms.Button
	Public WithEvents ocmd_GamenStatus_2 As System.Windows.Forms.Button
	Public WithEvents ocmd_GamenStatus_1 As System.Windows.Forms.Button
	Public WithEvents ocmd_GamenStatus_0 As System.Windows.Forms.Button
	Public WithEvents otxt_WakuMeisai As PCBank.FBWCommon.Controls.ftrTextBox
	Public WithEvents Picture1 As System.Windows.Forms.PictureBox
	Public WithEvents Image1_4 As System.Windows.Forms.PictureBox
	Public WithEvents Image1_0 As System.Windows.Forms.PictureBox
	Public WithEvents Image1_1 As System.Windows.Forms.PictureBox
	Public WithEvents Image1_2 As System.Windows.Forms.PictureBox
	Public WithEvents Image1_3 As System.Windows.Forms.PictureBox
	'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です
	'Windows フォーム デザイナーを使用して変更できます。
	'コード エディターを使って変更しないでください。
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FM_IRM07))
		Dim DGVCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
		Dim DGVCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
		Dim DGVCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
		Dim DGVCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
		Dim DGVCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
		Dim DGVCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
		Dim DGVCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
		Dim DGVCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
		Dim DGVCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
		Me.ocsc_ToolButton0_0 = New System.Windows.Forms.Button
		Me.ocsc_ToolButton_2 = New System.Windows.Forms.Button
		Me.ocsc_ToolButton_1 = New System.Windows.Forms.Button
		Me.ocsc_ToolButton_0 = New System.Windows.Forms.Button
		Me.MainMenu1 = New System.Windows.Forms.MenuStrip
		Me.m_file = New System.Windows.Forms.ToolStripMenuItem
		Me.m_M5_Print = New System.Windows.Forms.ToolStripMenuItem
		Me.m_Kugiri1 = New System.Windows.Forms.ToolStripSeparator
		Me.m_M5_Return = New System.Windows.Forms.ToolStripMenuItem
		Me.m_End = New System.Windows.Forms.ToolStripMenuItem
		Me.m_Edit = New System.Windows.Forms.ToolStripMenuItem
		Me.m_M5_Meisai = New System.Windows.Forms.ToolStripMenuItem
		Me.opit_Print = New System.Windows.Forms.Panel
		Me.Label3 = New PCBank.FBWCommon.Controls.ftrLabel
		Me.ocmd_GamenStatus_5 = New System.Windows.Forms.Button
		Me.ocmd_GamenStatus_4 = New System.Windows.Forms.Button
		Me.ocmd_GamenStatus_3 = New System.Windows.Forms.Button
		Me.ocmd_GamenStatus_2 = New System.Windows.Forms.Button
		Me.ocmd_GamenStatus_1 = New System.Windows.Forms.Button
		Me.ocmd_GamenStatus_0 = New System.Windows.Forms.Button
		Me.otxt_WakuMeisai = New PCBank.FBWCommon.Controls.ftrTextBox
		Me.Picture1 = New System.Windows.Forms.PictureBox
		Me.Image1_4 = New System.Windows.Forms.PictureBox
		Me.Image1_0 = New System.Windows.Forms.PictureBox
		Me.Image1_1 = New System.Windows.Forms.PictureBox
		Me.Image1_2 = New System.Windows.Forms.PictureBox
		Me.Image1_3 = New System.Windows.Forms.PictureBox
		Me.Label4 = New PCBank.FBWCommon.Controls.ftrLabel
		Me.Label2 = New PCBank.FBWCommon.Controls.ftrLabel
		Me.Label1 = New PCBank.FBWCommon.Controls.ftrLabel
		Me.odbg_Ichiran_IRM51 = New System.Windows.Forms.DataGridView
		Me.odat_Ichiran_IRM51 = New System.Windows.Forms.BindingSource(Me.components)
		Me.依頼人名カナ = New System.Windows.Forms.DataGridViewTextBoxColumn
		Me.依頼人コード = New System.Windows.Forms.DataGridViewTextBoxColumn
		Me.振込日 = New System.Windows.Forms.DataGridViewTextBoxColumn
		Me.データ合計件数 = New System.Windows.Forms.DataGridViewTextBoxColumn
		Me.合計金額 = New System.Windows.Forms.DataGridViewTextBoxColumn
		Me.科目 = New System.Windows.Forms.DataGridViewTextBoxColumn
		Me.ID = New System.Windows.Forms.DataGridViewTextBoxColumn
		Me.MainMenu1.SuspendLayout()
		Me.opit_Print.SuspendLayout()
		CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Image1_4, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Image1_0, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Image1_1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Image1_2, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Image1_3, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.odbg_Ichiran_IRM51, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.odat_Ichiran_IRM51, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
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
		Me.ocsc_ToolButton0_0.TabIndex = 7
		Me.ocsc_ToolButton0_0.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.ToolTip1.SetToolTip(Me.ocsc_ToolButton0_0, "メニューへ")
		Me.ocsc_ToolButton0_0.UseVisualStyleBackColor = False
		'
		'ocsc_ToolButton_2
		'
		Me.ocsc_ToolButton_2.BackColor = System.Drawing.SystemColors.Control
		Me.ocsc_ToolButton_2.Cursor = System.Windows.Forms.Cursors.Default
		Me.ocsc_ToolButton_2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.ocsc_ToolButton_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ocsc_ToolButton_2.Image = CType(resources.GetObject("ocsc_ToolButton_2.Image"), System.Drawing.Image)
		Me.ocsc_ToolButton_2.Location = New System.Drawing.Point(445, 61)
		Me.ocsc_ToolButton_2.Name = "ocsc_ToolButton_2"
		Me.ocsc_ToolButton_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ocsc_ToolButton_2.Size = New System.Drawing.Size(35, 35)
		Me.ocsc_ToolButton_2.TabIndex = 2
		Me.ocsc_ToolButton_2.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.ToolTip1.SetToolTip(Me.ocsc_ToolButton_2, "プリント")
		Me.ocsc_ToolButton_2.UseVisualStyleBackColor = False
		'
		'ocsc_ToolButton_1
		'
		Me.ocsc_ToolButton_1.BackColor = System.Drawing.SystemColors.Control
		Me.ocsc_ToolButton_1.Cursor = System.Windows.Forms.Cursors.Default
		Me.ocsc_ToolButton_1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.ocsc_ToolButton_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ocsc_ToolButton_1.Image = CType(resources.GetObject("ocsc_ToolButton_1.Image"), System.Drawing.Image)
		Me.ocsc_ToolButton_1.Location = New System.Drawing.Point(480, 61)
		Me.ocsc_ToolButton_1.Name = "ocsc_ToolButton_1"
		Me.ocsc_ToolButton_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ocsc_ToolButton_1.Size = New System.Drawing.Size(35, 35)
		Me.ocsc_ToolButton_1.TabIndex = 3
		Me.ocsc_ToolButton_1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.ToolTip1.SetToolTip(Me.ocsc_ToolButton_1, "前画面へ")
		Me.ocsc_ToolButton_1.UseVisualStyleBackColor = False
		'
		'ocsc_ToolButton_0
		'
		Me.ocsc_ToolButton_0.BackColor = System.Drawing.SystemColors.Control
		Me.ocsc_ToolButton_0.Cursor = System.Windows.Forms.Cursors.Default
		Me.ocsc_ToolButton_0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.ocsc_ToolButton_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ocsc_ToolButton_0.Image = CType(resources.GetObject("ocsc_ToolButton_0.Image"), System.Drawing.Image)
		Me.ocsc_ToolButton_0.Location = New System.Drawing.Point(410, 61)
		Me.ocsc_ToolButton_0.Name = "ocsc_ToolButton_0"
		Me.ocsc_ToolButton_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ocsc_ToolButton_0.Size = New System.Drawing.Size(35, 35)
		Me.ocsc_ToolButton_0.TabIndex = 1
		Me.ocsc_ToolButton_0.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.ToolTip1.SetToolTip(Me.ocsc_ToolButton_0, "明細表示")
		Me.ocsc_ToolButton_0.UseVisualStyleBackColor = False
		'
		'MainMenu1
		'
		Me.MainMenu1.BackColor = System.Drawing.SystemColors.Menu
		Me.MainMenu1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.m_file, Me.m_Edit})
		Me.MainMenu1.Location = New System.Drawing.Point(0, 0)
		Me.MainMenu1.Name = "MainMenu1"
		Me.MainMenu1.Size = New System.Drawing.Size(632, 24)
		Me.MainMenu1.TabIndex = 23
		'
		'm_file
		'
		Me.m_file.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.m_M5_Print, Me.m_Kugiri1, Me.m_M5_Return, Me.m_End})
		Me.m_file.Name = "m_file"
		Me.m_file.Size = New System.Drawing.Size(60, 20)
		Me.m_file.Text = "ﾌｧｲﾙ(&F)"
		'
		'm_M5_Print
		'
		Me.m_M5_Print.Name = "m_M5_Print"
		Me.m_M5_Print.Size = New System.Drawing.Size(130, 22)
		Me.m_M5_Print.Text = "印刷(&P)"
		'
		'm_Kugiri1
		'
		Me.m_Kugiri1.Name = "m_Kugiri1"
		Me.m_Kugiri1.Size = New System.Drawing.Size(127, 6)
		'
		'm_M5_Return
		'
		Me.m_M5_Return.Name = "m_M5_Return"
		Me.m_M5_Return.Size = New System.Drawing.Size(130, 22)
		Me.m_M5_Return.Text = "戻る(&R)"
		'
		'm_End
		'
		Me.m_End.Name = "m_End"
		Me.m_End.Size = New System.Drawing.Size(130, 22)
		Me.m_End.Text = "メニューへ(&X)"
		'
		'm_Edit
		'
		Me.m_Edit.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.m_M5_Meisai})
		Me.m_Edit.Name = "m_Edit"
		Me.m_Edit.Size = New System.Drawing.Size(56, 20)
		Me.m_Edit.Text = "編集(&E)"
		'
		'm_M5_Meisai
		'
		Me.m_M5_Meisai.Name = "m_M5_Meisai"
		Me.m_M5_Meisai.Size = New System.Drawing.Size(145, 22)
		Me.m_M5_Meisai.Text = "明細一覧へ(&M)"
		'
		'opit_Print
		'
		Me.opit_Print.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.opit_Print.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.opit_Print.Controls.Add(Me.Label3)
		Me.opit_Print.Cursor = System.Windows.Forms.Cursors.Default
		Me.opit_Print.Enabled = False
		Me.opit_Print.ForeColor = System.Drawing.SystemColors.ControlText
		Me.opit_Print.Location = New System.Drawing.Point(48, 256)
		Me.opit_Print.Name = "opit_Print"
		Me.opit_Print.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.opit_Print.Size = New System.Drawing.Size(267, 134)
		Me.opit_Print.TabIndex = 16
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
		Me.Label3.TabIndex = 17
		Me.Label3.Text = "印刷中です。"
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
		Me.ocmd_GamenStatus_5.TabIndex = 4
		Me.ocmd_GamenStatus_5.Text = "合計報告"
		Me.ocmd_GamenStatus_5.UseVisualStyleBackColor = False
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
		Me.ocmd_GamenStatus_4.TabIndex = 12
		Me.ocmd_GamenStatus_4.TabStop = False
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
		Me.ocmd_GamenStatus_3.TabIndex = 6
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
		Me.ocmd_GamenStatus_2.TabIndex = 11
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
		Me.ocmd_GamenStatus_1.TabIndex = 10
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
		Me.ocmd_GamenStatus_0.TabIndex = 5
		Me.ocmd_GamenStatus_0.Text = "振込不能情報"
		Me.ocmd_GamenStatus_0.UseVisualStyleBackColor = False
		'
		'otxt_WakuMeisai
		'
		Me.otxt_WakuMeisai.AcceptsReturn = True
		Me.otxt_WakuMeisai.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.otxt_WakuMeisai.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.otxt_WakuMeisai.DisabledChangeColor = True
		Me.otxt_WakuMeisai.Enabled = False
		Me.otxt_WakuMeisai.ForeColor = System.Drawing.SystemColors.WindowText
		Me.otxt_WakuMeisai.Location = New System.Drawing.Point(410, 24)
		Me.otxt_WakuMeisai.MaxLength = 0
		Me.otxt_WakuMeisai.Multiline = True
		Me.otxt_WakuMeisai.Name = "otxt_WakuMeisai"
		Me.otxt_WakuMeisai.Offset = New System.Drawing.Point(0, 0)
		Me.otxt_WakuMeisai.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.otxt_WakuMeisai.Size = New System.Drawing.Size(52, 33)
		Me.otxt_WakuMeisai.TabIndex = 13
		Me.otxt_WakuMeisai.TabStop = False
		'
		'Picture1
		'
		Me.Picture1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
		Me.Picture1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Picture1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Picture1.Enabled = False
		Me.Picture1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Picture1.Location = New System.Drawing.Point(8, 152)
		Me.Picture1.Name = "Picture1"
		Me.Picture1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Picture1.Size = New System.Drawing.Size(617, 273)
		Me.Picture1.TabIndex = 15
		Me.Picture1.TabStop = False
		'
		'Image1_4
		'
		Me.Image1_4.Cursor = System.Windows.Forms.Cursors.Default
		Me.Image1_4.Image = CType(resources.GetObject("Image1_4.Image"), System.Drawing.Image)
		Me.Image1_4.Location = New System.Drawing.Point(461, 28)
		Me.Image1_4.Name = "Image1_4"
		Me.Image1_4.Size = New System.Drawing.Size(24, 24)
		Me.Image1_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
		Me.Image1_4.TabIndex = 18
		Me.Image1_4.TabStop = False
		'
		'Image1_0
		'
		Me.Image1_0.Cursor = System.Windows.Forms.Cursors.Default
		Me.Image1_0.Image = CType(resources.GetObject("Image1_0.Image"), System.Drawing.Image)
		Me.Image1_0.Location = New System.Drawing.Point(386, 28)
		Me.Image1_0.Name = "Image1_0"
		Me.Image1_0.Size = New System.Drawing.Size(24, 24)
		Me.Image1_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
		Me.Image1_0.TabIndex = 19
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
		Me.Image1_1.TabIndex = 20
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
		Me.Image1_2.TabIndex = 21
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
		Me.Image1_3.TabIndex = 22
		Me.Image1_3.TabStop = False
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
		Me.Label4.TabIndex = 14
		'
		'Label2
		'
		Me.Label2.AutoSize = True
		Me.Label2.BackColor = System.Drawing.Color.Transparent
		Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2.Location = New System.Drawing.Point(10, 133)
		Me.Label2.Name = "Label2"
		Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2.Size = New System.Drawing.Size(169, 15)
		Me.Label2.TabIndex = 9
		Me.Label2.Text = "送信済 振込情報一覧"
		'
		'Label1
		'
		Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label1.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label1.ForeColor = System.Drawing.Color.Black
		Me.Label1.Location = New System.Drawing.Point(8, 83)
		Me.Label1.Name = "Label1"
		Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label1.Size = New System.Drawing.Size(194, 25)
		Me.Label1.TabIndex = 8
		Me.Label1.Text = "照会結果合計一覧"
		Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'odbg_Ichiran_IRM51
		'
		Me.odbg_Ichiran_IRM51.AllowUserToAddRows = False
		Me.odbg_Ichiran_IRM51.AllowUserToDeleteRows = False
		Me.odbg_Ichiran_IRM51.AllowUserToResizeRows = False
		Me.odbg_Ichiran_IRM51.AutoGenerateColumns = False
		DGVCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
		DGVCellStyle1.BackColor = System.Drawing.SystemColors.Control
		DGVCellStyle1.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		DGVCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
		DGVCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
		DGVCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
		DGVCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
		Me.odbg_Ichiran_IRM51.ColumnHeadersDefaultCellStyle = DGVCellStyle1
		Me.odbg_Ichiran_IRM51.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
		Me.odbg_Ichiran_IRM51.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.依頼人名カナ, Me.依頼人コード, Me.振込日, Me.データ合計件数, Me.合計金額, Me.科目, Me.ID})
		Me.odbg_Ichiran_IRM51.DataSource = Me.odat_Ichiran_IRM51
		DGVCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
		DGVCellStyle2.BackColor = System.Drawing.SystemColors.Window
		DGVCellStyle2.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		DGVCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
		DGVCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
		DGVCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
		DGVCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
		Me.odbg_Ichiran_IRM51.DefaultCellStyle = DGVCellStyle2
		Me.odbg_Ichiran_IRM51.Location = New System.Drawing.Point(16, 160)
		Me.odbg_Ichiran_IRM51.Name = "odbg_Ichiran_IRM51"
		Me.odbg_Ichiran_IRM51.ReadOnly = True
		DGVCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
		DGVCellStyle3.BackColor = System.Drawing.SystemColors.Control
		DGVCellStyle3.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		DGVCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
		DGVCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Control
		DGVCellStyle3.SelectionForeColor = System.Drawing.SystemColors.WindowText
		Me.odbg_Ichiran_IRM51.RowHeadersDefaultCellStyle = DGVCellStyle3
		Me.odbg_Ichiran_IRM51.RowHeadersWidth = 25
		Me.odbg_Ichiran_IRM51.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
		DGVCellStyle4.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.odbg_Ichiran_IRM51.RowsDefaultCellStyle = DGVCellStyle4
		Me.odbg_Ichiran_IRM51.RowTemplate.Height = 21
		Me.odbg_Ichiran_IRM51.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
		Me.odbg_Ichiran_IRM51.Size = New System.Drawing.Size(600, 258)
		Me.odbg_Ichiran_IRM51.StandardTab = True
		Me.odbg_Ichiran_IRM51.TabIndex = 0
		'
		'odat_Ichiran_IRM51
		'
		'
		'依頼人名カナ
		'
		Me.依頼人名カナ.DataPropertyName = "依頼人名カナ"
		DGVCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
		Me.依頼人名カナ.DefaultCellStyle = DGVCellStyle5
		Me.依頼人名カナ.HeaderText = "振込依頼人名"
		Me.依頼人名カナ.Name = "依頼人名カナ"
		Me.依頼人名カナ.ReadOnly = True
		Me.依頼人名カナ.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
		Me.依頼人名カナ.Width = 404
		'
		'依頼人コード
		'
		Me.依頼人コード.DataPropertyName = "依頼人コード"
		DGVCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
		Me.依頼人コード.DefaultCellStyle = DGVCellStyle6
		Me.依頼人コード.HeaderText = "会社コード"
		Me.依頼人コード.Name = "依頼人コード"
		Me.依頼人コード.ReadOnly = True
		Me.依頼人コード.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
		Me.依頼人コード.Width = 106
		'
		'振込日
		'
		Me.振込日.DataPropertyName = "振込日"
		DGVCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
		Me.振込日.DefaultCellStyle = DGVCellStyle7
		Me.振込日.HeaderText = "振込日"
		Me.振込日.Name = "振込日"
		Me.振込日.ReadOnly = True
		Me.振込日.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
		Me.振込日.Width = 84
		'
		'データ合計件数
		'
		Me.データ合計件数.DataPropertyName = "データ合計件数"
		DGVCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
		DGVCellStyle8.Format = "#,##0件"
		Me.データ合計件数.DefaultCellStyle = DGVCellStyle8
		Me.データ合計件数.HeaderText = "合計件数"
		Me.データ合計件数.Name = "データ合計件数"
		Me.データ合計件数.ReadOnly = True
		Me.データ合計件数.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
		Me.データ合計件数.Width = 124
		'
		'合計金額
		'
		Me.合計金額.DataPropertyName = "合計金額"
		DGVCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
		DGVCellStyle9.Format = "#,##0円"
		Me.合計金額.DefaultCellStyle = DGVCellStyle9
		Me.合計金額.HeaderText = "合計金額"
		Me.合計金額.Name = "合計金額"
		Me.合計金額.ReadOnly = True
		Me.合計金額.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
		Me.合計金額.Width = 146
		'
		'科目
		'
		Me.科目.DataPropertyName = "科目"
		Me.科目.HeaderText = "科目"
		Me.科目.Name = "科目"
		Me.科目.ReadOnly = True
		Me.科目.Visible = False
		'
		'ID
		'
		Me.ID.DataPropertyName = "ID"
		Me.ID.HeaderText = "ID"
		Me.ID.Name = "ID"
		Me.ID.ReadOnly = True
		Me.ID.Visible = False
		'
		'FM_IRM07
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.ClientSize = New System.Drawing.Size(632, 458)
		Me.Controls.Add(Me.opit_Print)
		Me.Controls.Add(Me.ocmd_GamenStatus_5)
		Me.Controls.Add(Me.ocmd_GamenStatus_4)
		Me.Controls.Add(Me.ocmd_GamenStatus_3)
		Me.Controls.Add(Me.ocmd_GamenStatus_2)
		Me.Controls.Add(Me.ocmd_GamenStatus_1)
		Me.Controls.Add(Me.ocmd_GamenStatus_0)
		Me.Controls.Add(Me.otxt_WakuMeisai)
		Me.Controls.Add(Me.ocsc_ToolButton0_0)
		Me.Controls.Add(Me.ocsc_ToolButton_2)
		Me.Controls.Add(Me.ocsc_ToolButton_1)
		Me.Controls.Add(Me.ocsc_ToolButton_0)
		Me.Controls.Add(Me.Image1_4)
		Me.Controls.Add(Me.Image1_0)
		Me.Controls.Add(Me.Image1_1)
		Me.Controls.Add(Me.Image1_2)
		Me.Controls.Add(Me.Image1_3)
		Me.Controls.Add(Me.Label4)
		Me.Controls.Add(Me.Label2)
		Me.Controls.Add(Me.Label1)
		Me.Controls.Add(Me.MainMenu1)
		Me.Controls.Add(Me.odbg_Ichiran_IRM51)
		Me.Controls.Add(Me.Picture1)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Location = New System.Drawing.Point(117, 245)
		Me.Name = "FM_IRM07"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
		Me.Text = "振込らくらく訂正（総合振込）：照会結果合計一覧"
		Me.MainMenu1.ResumeLayout(False)
		Me.MainMenu1.PerformLayout()
		Me.opit_Print.ResumeLayout(False)
		CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Image1_4, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Image1_0, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Image1_1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Image1_2, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Image1_3, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.odbg_Ichiran_IRM51, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.odat_Ichiran_IRM51, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
	Friend WithEvents odbg_Ichiran_IRM51 As System.Windows.Forms.DataGridView
	Friend WithEvents odat_Ichiran_IRM51 As System.Windows.Forms.BindingSource

	Public WithEvents Label4 As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents Label2 As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents Label1 As PCBank.FBWCommon.Controls.ftrLabel

	Friend WithEvents 依頼人名カナ As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents 依頼人コード As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents 振込日 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents データ合計件数 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents 合計金額 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents 科目 As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents ID As System.Windows.Forms.DataGridViewTextBoxColumn
#End Region
End Class
