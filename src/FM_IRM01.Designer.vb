<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FM_IRM01
#Region "Windows フォーム デザイナによって生成されたコード "
	<System.Diagnostics.DebuggerNonUserCode()> _
	Public Sub New()
		MyBase.New()
		'この呼び出しは Windows フォーム デザイナで必要です。
		InitializeComponent()
	End Sub
	'Form はコンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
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
    Private ADOBind_odat_Ichiran As Microsoft.VisualBasic.Compatibility.VB6.MBindingCollection
	Public WithEvents m_M1_Access As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents m_Kugiri4 As System.Windows.Forms.ToolStripSeparator
	Public WithEvents m_M1_Print As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents m_Kugiri1 As System.Windows.Forms.ToolStripSeparator
	Public WithEvents m_End As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents m_File As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents m_M1_Edit As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents m_M1_Hozon As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents m_Kugiri2 As System.Windows.Forms.ToolStripSeparator
	Public WithEvents m_M1_Delete As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents m_Edit As System.Windows.Forms.ToolStripMenuItem
	Public WithEvents MainMenu1 As System.Windows.Forms.MenuStrip
	Public WithEvents ocsc_ToolButton_0 As System.Windows.Forms.Button
	Public WithEvents ocsc_ToolButton_4 As System.Windows.Forms.Button
	Public WithEvents ocsc_ToolButton_3 As System.Windows.Forms.Button
	Public WithEvents ocmd_GamenStatus_5 As System.Windows.Forms.Button
	Public WithEvents ocmd_GamenStatus_0 As System.Windows.Forms.Button
	Public WithEvents ocmd_GamenStatus_1 As System.Windows.Forms.Button
	Public WithEvents ocmd_GamenStatus_2 As System.Windows.Forms.Button
	Public WithEvents ocmd_GamenStatus_3 As System.Windows.Forms.Button
	Public WithEvents ocmd_GamenStatus_4 As System.Windows.Forms.Button
    Public WithEvents otxt_WakuJoho As PCBank.FBWCommon.Controls.ftrTextBox
    Public WithEvents ocsc_ToolButton0_0 As System.Windows.Forms.Button
	Public WithEvents ocsc_ToolButton_1 As System.Windows.Forms.Button
	Public WithEvents ocsc_ToolButton_2 As System.Windows.Forms.Button
	Public WithEvents Picture1 As System.Windows.Forms.PictureBox
	Public WithEvents Image1_4 As System.Windows.Forms.PictureBox
	Public WithEvents Image1_3 As System.Windows.Forms.PictureBox
	Public WithEvents Image1_2 As System.Windows.Forms.PictureBox
	Public WithEvents Image1_1 As System.Windows.Forms.PictureBox
	Public WithEvents Image1_0 As System.Windows.Forms.PictureBox
    Public WithEvents Label2_0 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label4 As PCBank.FBWCommon.Controls.ftrLabel

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FM_IRM01))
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
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ocsc_ToolButton_0 = New System.Windows.Forms.Button
        Me.ocsc_ToolButton_4 = New System.Windows.Forms.Button
        Me.ocsc_ToolButton_3 = New System.Windows.Forms.Button
        Me.ocsc_ToolButton0_0 = New System.Windows.Forms.Button
        Me.ocsc_ToolButton_1 = New System.Windows.Forms.Button
        Me.ocsc_ToolButton_2 = New System.Windows.Forms.Button
        Me.MainMenu1 = New System.Windows.Forms.MenuStrip
        Me.m_File = New System.Windows.Forms.ToolStripMenuItem
        Me.m_M1_Access = New System.Windows.Forms.ToolStripMenuItem
        Me.m_Kugiri4 = New System.Windows.Forms.ToolStripSeparator
        Me.m_M1_Print = New System.Windows.Forms.ToolStripMenuItem
        Me.m_Kugiri1 = New System.Windows.Forms.ToolStripSeparator
        Me.m_End = New System.Windows.Forms.ToolStripMenuItem
        Me.m_Edit = New System.Windows.Forms.ToolStripMenuItem
        Me.m_M1_Edit = New System.Windows.Forms.ToolStripMenuItem
        Me.m_M1_Hozon = New System.Windows.Forms.ToolStripMenuItem
        Me.m_Kugiri2 = New System.Windows.Forms.ToolStripSeparator
        Me.m_M1_Delete = New System.Windows.Forms.ToolStripMenuItem
        Me.ocmd_GamenStatus_5 = New System.Windows.Forms.Button
        Me.ocmd_GamenStatus_0 = New System.Windows.Forms.Button
        Me.ocmd_GamenStatus_1 = New System.Windows.Forms.Button
        Me.ocmd_GamenStatus_2 = New System.Windows.Forms.Button
        Me.ocmd_GamenStatus_3 = New System.Windows.Forms.Button
        Me.ocmd_GamenStatus_4 = New System.Windows.Forms.Button
        Me.otxt_WakuJoho = New PCBank.FBWCommon.Controls.ftrTextBox
        Me.Picture1 = New System.Windows.Forms.PictureBox
        Me.Image1_4 = New System.Windows.Forms.PictureBox
        Me.Image1_3 = New System.Windows.Forms.PictureBox
        Me.Image1_2 = New System.Windows.Forms.PictureBox
        Me.Image1_1 = New System.Windows.Forms.PictureBox
        Me.Image1_0 = New System.Windows.Forms.PictureBox
        Me.Label2_0 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label4 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.odbg_Ichiran = New System.Windows.Forms.DataGridView
        Me.受信有 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.仕向支店コード = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.仕向支店名カナ = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.内容 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.口座番号 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.依頼人コード = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.依頼人名カナ = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.再振込件数 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.組戻し件数 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.手作業件数 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.保留件数 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.合計件数 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.当方センター確認コード = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.HEAD_ID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.預金種目 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ソート順D = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.odat_Ichiran = New System.Windows.Forms.BindingSource(Me.components)
        Me.MainMenu1.SuspendLayout()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image1_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image1_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image1_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image1_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.odbg_Ichiran, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.odat_Ichiran, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ocsc_ToolButton_0
        '
        Me.ocsc_ToolButton_0.BackColor = System.Drawing.SystemColors.Control
        Me.ocsc_ToolButton_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocsc_ToolButton_0.Font = New System.Drawing.Font("Arial", 1.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ocsc_ToolButton_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocsc_ToolButton_0.Image = CType(resources.GetObject("ocsc_ToolButton_0.Image"), System.Drawing.Image)
        Me.ocsc_ToolButton_0.Location = New System.Drawing.Point(4, 61)
        Me.ocsc_ToolButton_0.Name = "ocsc_ToolButton_0"
        Me.ocsc_ToolButton_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocsc_ToolButton_0.Size = New System.Drawing.Size(35, 35)
        Me.ocsc_ToolButton_0.TabIndex = 1
        Me.ocsc_ToolButton_0.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.ocsc_ToolButton_0, "修正")
        Me.ocsc_ToolButton_0.UseVisualStyleBackColor = False
        '
        'ocsc_ToolButton_4
        '
        Me.ocsc_ToolButton_4.BackColor = System.Drawing.SystemColors.Control
        Me.ocsc_ToolButton_4.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocsc_ToolButton_4.Font = New System.Drawing.Font("Arial", 1.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ocsc_ToolButton_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocsc_ToolButton_4.Image = CType(resources.GetObject("ocsc_ToolButton_4.Image"), System.Drawing.Image)
        Me.ocsc_ToolButton_4.Location = New System.Drawing.Point(171, 61)
        Me.ocsc_ToolButton_4.Name = "ocsc_ToolButton_4"
        Me.ocsc_ToolButton_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocsc_ToolButton_4.Size = New System.Drawing.Size(35, 35)
        Me.ocsc_ToolButton_4.TabIndex = 5
        Me.ocsc_ToolButton_4.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.ocsc_ToolButton_4, "新規受信")
        Me.ocsc_ToolButton_4.UseVisualStyleBackColor = False
        '
        'ocsc_ToolButton_3
        '
        Me.ocsc_ToolButton_3.BackColor = System.Drawing.SystemColors.Control
        Me.ocsc_ToolButton_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocsc_ToolButton_3.Font = New System.Drawing.Font("Arial", 1.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ocsc_ToolButton_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocsc_ToolButton_3.Image = CType(resources.GetObject("ocsc_ToolButton_3.Image"), System.Drawing.Image)
        Me.ocsc_ToolButton_3.Location = New System.Drawing.Point(127, 61)
        Me.ocsc_ToolButton_3.Name = "ocsc_ToolButton_3"
        Me.ocsc_ToolButton_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocsc_ToolButton_3.Size = New System.Drawing.Size(35, 35)
        Me.ocsc_ToolButton_3.TabIndex = 4
        Me.ocsc_ToolButton_3.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.ocsc_ToolButton_3, "外部保存")
        Me.ocsc_ToolButton_3.UseVisualStyleBackColor = False
        '
        'ocsc_ToolButton0_0
        '
        Me.ocsc_ToolButton0_0.BackColor = System.Drawing.SystemColors.Control
        Me.ocsc_ToolButton0_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocsc_ToolButton0_0.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ocsc_ToolButton0_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocsc_ToolButton0_0.Image = CType(resources.GetObject("ocsc_ToolButton0_0.Image"), System.Drawing.Image)
        Me.ocsc_ToolButton0_0.Location = New System.Drawing.Point(599, 24)
        Me.ocsc_ToolButton0_0.Name = "ocsc_ToolButton0_0"
        Me.ocsc_ToolButton0_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocsc_ToolButton0_0.Size = New System.Drawing.Size(33, 33)
        Me.ocsc_ToolButton0_0.TabIndex = 11
        Me.ocsc_ToolButton0_0.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.ocsc_ToolButton0_0, "メニューへ")
        Me.ocsc_ToolButton0_0.UseVisualStyleBackColor = False
        '
        'ocsc_ToolButton_1
        '
        Me.ocsc_ToolButton_1.BackColor = System.Drawing.SystemColors.Control
        Me.ocsc_ToolButton_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocsc_ToolButton_1.Font = New System.Drawing.Font("Arial", 1.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ocsc_ToolButton_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocsc_ToolButton_1.Image = CType(resources.GetObject("ocsc_ToolButton_1.Image"), System.Drawing.Image)
        Me.ocsc_ToolButton_1.Location = New System.Drawing.Point(48, 61)
        Me.ocsc_ToolButton_1.Name = "ocsc_ToolButton_1"
        Me.ocsc_ToolButton_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocsc_ToolButton_1.Size = New System.Drawing.Size(35, 35)
        Me.ocsc_ToolButton_1.TabIndex = 2
        Me.ocsc_ToolButton_1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.ocsc_ToolButton_1, "削除")
        Me.ocsc_ToolButton_1.UseVisualStyleBackColor = False
        '
        'ocsc_ToolButton_2
        '
        Me.ocsc_ToolButton_2.BackColor = System.Drawing.SystemColors.Control
        Me.ocsc_ToolButton_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocsc_ToolButton_2.Font = New System.Drawing.Font("Arial", 1.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ocsc_ToolButton_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocsc_ToolButton_2.Image = CType(resources.GetObject("ocsc_ToolButton_2.Image"), System.Drawing.Image)
        Me.ocsc_ToolButton_2.Location = New System.Drawing.Point(92, 61)
        Me.ocsc_ToolButton_2.Name = "ocsc_ToolButton_2"
        Me.ocsc_ToolButton_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocsc_ToolButton_2.Size = New System.Drawing.Size(35, 35)
        Me.ocsc_ToolButton_2.TabIndex = 3
        Me.ocsc_ToolButton_2.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.ocsc_ToolButton_2, "印刷")
        Me.ocsc_ToolButton_2.UseVisualStyleBackColor = False
        '
        'MainMenu1
        '
        Me.MainMenu1.BackColor = System.Drawing.SystemColors.Menu
        Me.MainMenu1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.m_File, Me.m_Edit})
        Me.MainMenu1.Location = New System.Drawing.Point(0, 0)
        Me.MainMenu1.Name = "MainMenu1"
        Me.MainMenu1.Size = New System.Drawing.Size(632, 24)
        Me.MainMenu1.TabIndex = 22
        '
        'm_File
        '
        Me.m_File.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.m_M1_Access, Me.m_Kugiri4, Me.m_M1_Print, Me.m_Kugiri1, Me.m_End})
        Me.m_File.Name = "m_File"
        Me.m_File.Size = New System.Drawing.Size(60, 20)
        Me.m_File.Text = "ﾌｧｲﾙ(&F)"
        '
        'm_M1_Access
        '
        Me.m_M1_Access.Name = "m_M1_Access"
        Me.m_M1_Access.Size = New System.Drawing.Size(134, 22)
        Me.m_M1_Access.Text = "新規受信(&N)"
        '
        'm_Kugiri4
        '
        Me.m_Kugiri4.Name = "m_Kugiri4"
        Me.m_Kugiri4.Size = New System.Drawing.Size(131, 6)
        '
        'm_M1_Print
        '
        Me.m_M1_Print.Name = "m_M1_Print"
        Me.m_M1_Print.Size = New System.Drawing.Size(134, 22)
        Me.m_M1_Print.Text = "印刷(&P)"
        '
        'm_Kugiri1
        '
        Me.m_Kugiri1.Name = "m_Kugiri1"
        Me.m_Kugiri1.Size = New System.Drawing.Size(131, 6)
        '
        'm_End
        '
        Me.m_End.Name = "m_End"
        Me.m_End.Size = New System.Drawing.Size(134, 22)
        Me.m_End.Text = "メニューへ(&X)"
        '
        'm_Edit
        '
        Me.m_Edit.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.m_M1_Edit, Me.m_M1_Hozon, Me.m_Kugiri2, Me.m_M1_Delete})
        Me.m_Edit.Name = "m_Edit"
        Me.m_Edit.Size = New System.Drawing.Size(56, 20)
        Me.m_Edit.Text = "編集(&E)"
        '
        'm_M1_Edit
        '
        Me.m_M1_Edit.Name = "m_M1_Edit"
        Me.m_M1_Edit.Size = New System.Drawing.Size(157, 22)
        Me.m_M1_Edit.Text = "出金口座修正(&E)"
        '
        'm_M1_Hozon
        '
        Me.m_M1_Hozon.Name = "m_M1_Hozon"
        Me.m_M1_Hozon.Size = New System.Drawing.Size(157, 22)
        Me.m_M1_Hozon.Text = "外部保存(&C)"
        '
        'm_Kugiri2
        '
        Me.m_Kugiri2.Name = "m_Kugiri2"
        Me.m_Kugiri2.Size = New System.Drawing.Size(154, 6)
        '
        'm_M1_Delete
        '
        Me.m_M1_Delete.Name = "m_M1_Delete"
        Me.m_M1_Delete.Size = New System.Drawing.Size(157, 22)
        Me.m_M1_Delete.Text = "削除(&D)"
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
        Me.ocmd_GamenStatus_5.TabIndex = 10
        Me.ocmd_GamenStatus_5.Text = "合計報告"
        Me.ocmd_GamenStatus_5.UseVisualStyleBackColor = False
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
        Me.ocmd_GamenStatus_0.TabIndex = 12
        Me.ocmd_GamenStatus_0.TabStop = False
        Me.ocmd_GamenStatus_0.Text = "振込不能情報"
        Me.ocmd_GamenStatus_0.UseVisualStyleBackColor = False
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
        Me.ocmd_GamenStatus_1.TabIndex = 6
        Me.ocmd_GamenStatus_1.Text = "内容訂正"
        Me.ocmd_GamenStatus_1.UseVisualStyleBackColor = False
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
        Me.ocmd_GamenStatus_2.TabIndex = 7
        Me.ocmd_GamenStatus_2.Text = "確認"
        Me.ocmd_GamenStatus_2.UseVisualStyleBackColor = False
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
        Me.ocmd_GamenStatus_3.TabIndex = 8
        Me.ocmd_GamenStatus_3.Text = "送信"
        Me.ocmd_GamenStatus_3.UseVisualStyleBackColor = False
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
        Me.ocmd_GamenStatus_4.TabIndex = 9
        Me.ocmd_GamenStatus_4.Text = "照会"
        Me.ocmd_GamenStatus_4.UseVisualStyleBackColor = False
        '
        'otxt_WakuJoho
        '
        Me.otxt_WakuJoho.AcceptsReturn = True
        Me.otxt_WakuJoho.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.otxt_WakuJoho.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.otxt_WakuJoho.DisabledChangeColor = True
        Me.otxt_WakuJoho.Enabled = False
        Me.otxt_WakuJoho.ForeColor = System.Drawing.SystemColors.WindowText
        Me.otxt_WakuJoho.Location = New System.Drawing.Point(4, 24)
        Me.otxt_WakuJoho.MaxLength = 0
        Me.otxt_WakuJoho.Multiline = True
        Me.otxt_WakuJoho.Name = "otxt_WakuJoho"
        Me.otxt_WakuJoho.Offset = New System.Drawing.Point(0, 0)
        Me.otxt_WakuJoho.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.otxt_WakuJoho.Size = New System.Drawing.Size(104, 33)
        Me.otxt_WakuJoho.TabIndex = 14
        Me.otxt_WakuJoho.TabStop = False
        '
        'Picture1
        '
        Me.Picture1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Picture1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Picture1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture1.Enabled = False
        Me.Picture1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture1.Location = New System.Drawing.Point(8, 144)
        Me.Picture1.Name = "Picture1"
        Me.Picture1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture1.Size = New System.Drawing.Size(617, 281)
        Me.Picture1.TabIndex = 16
        Me.Picture1.TabStop = False
        '
        'Image1_4
        '
        Me.Image1_4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image1_4.Enabled = False
        Me.Image1_4.Image = CType(resources.GetObject("Image1_4.Image"), System.Drawing.Image)
        Me.Image1_4.Location = New System.Drawing.Point(461, 28)
        Me.Image1_4.Name = "Image1_4"
        Me.Image1_4.Size = New System.Drawing.Size(24, 24)
        Me.Image1_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image1_4.TabIndex = 17
        Me.Image1_4.TabStop = False
        '
        'Image1_3
        '
        Me.Image1_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image1_3.Image = CType(resources.GetObject("Image1_3.Image"), System.Drawing.Image)
        Me.Image1_3.Location = New System.Drawing.Point(302, 25)
        Me.Image1_3.Name = "Image1_3"
        Me.Image1_3.Size = New System.Drawing.Size(32, 32)
        Me.Image1_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image1_3.TabIndex = 18
        Me.Image1_3.TabStop = False
        '
        'Image1_2
        '
        Me.Image1_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image1_2.Image = CType(resources.GetObject("Image1_2.Image"), System.Drawing.Image)
        Me.Image1_2.Location = New System.Drawing.Point(219, 25)
        Me.Image1_2.Name = "Image1_2"
        Me.Image1_2.Size = New System.Drawing.Size(32, 32)
        Me.Image1_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image1_2.TabIndex = 19
        Me.Image1_2.TabStop = False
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
        'Image1_0
        '
        Me.Image1_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image1_0.Image = CType(resources.GetObject("Image1_0.Image"), System.Drawing.Image)
        Me.Image1_0.Location = New System.Drawing.Point(386, 28)
        Me.Image1_0.Name = "Image1_0"
        Me.Image1_0.Size = New System.Drawing.Size(24, 24)
        Me.Image1_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image1_0.TabIndex = 21
        Me.Image1_0.TabStop = False
        '
        'Label2_0
        '
        Me.Label2_0.AutoSize = True
        Me.Label2_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label2_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_0.ForeColor = System.Drawing.Color.Black
        Me.Label2_0.Location = New System.Drawing.Point(12, 116)
        Me.Label2_0.Name = "Label2_0"
        Me.Label2_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_0.Size = New System.Drawing.Size(366, 19)
        Me.Label2_0.TabIndex = 15
        Me.Label2_0.Text = "振込不能情報（返却資金入金口座別）"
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
        Me.Label4.TabIndex = 13
        '
        'odbg_Ichiran
        '
        Me.odbg_Ichiran.AllowUserToAddRows = False
        Me.odbg_Ichiran.AllowUserToDeleteRows = False
        Me.odbg_Ichiran.AllowUserToResizeRows = False
        Me.odbg_Ichiran.AutoGenerateColumns = False
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.odbg_Ichiran.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.odbg_Ichiran.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.odbg_Ichiran.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.受信有, Me.仕向支店コード, Me.仕向支店名カナ, Me.内容, Me.口座番号, Me.依頼人コード, Me.依頼人名カナ, Me.再振込件数, Me.組戻し件数, Me.手作業件数, Me.保留件数, Me.合計件数, Me.当方センター確認コード, Me.HEAD_ID, Me.預金種目, Me.ソート順D})
        Me.odbg_Ichiran.DataSource = Me.odat_Ichiran
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.odbg_Ichiran.DefaultCellStyle = DataGridViewCellStyle2
        Me.odbg_Ichiran.Location = New System.Drawing.Point(14, 152)
        Me.odbg_Ichiran.Name = "odbg_Ichiran"
        Me.odbg_Ichiran.ReadOnly = True
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.WindowText
        Me.odbg_Ichiran.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.odbg_Ichiran.RowHeadersWidth = 25
        Me.odbg_Ichiran.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle4.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.odbg_Ichiran.RowsDefaultCellStyle = DataGridViewCellStyle4
        Me.odbg_Ichiran.RowTemplate.Height = 21
        Me.odbg_Ichiran.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.odbg_Ichiran.Size = New System.Drawing.Size(604, 264)
        Me.odbg_Ichiran.StandardTab = True
        Me.odbg_Ichiran.TabIndex = 0
        '
        '受信有
        '
        Me.受信有.DataPropertyName = "受信有"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        Me.受信有.DefaultCellStyle = DataGridViewCellStyle5
        Me.受信有.HeaderText = "受信有"
        Me.受信有.Name = "受信有"
        Me.受信有.ReadOnly = True
        Me.受信有.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.受信有.Width = 65
        '
        '仕向支店コード
        '
        Me.仕向支店コード.DataPropertyName = "仕向支店コード"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        Me.仕向支店コード.DefaultCellStyle = DataGridViewCellStyle6
        Me.仕向支店コード.HeaderText = "支店ｺｰﾄﾞ"
        Me.仕向支店コード.Name = "仕向支店コード"
        Me.仕向支店コード.ReadOnly = True
        Me.仕向支店コード.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.仕向支店コード.Width = 78
        '
        '仕向支店名カナ
        '
        Me.仕向支店名カナ.DataPropertyName = "仕向支店名カナ"
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        Me.仕向支店名カナ.DefaultCellStyle = DataGridViewCellStyle7
        Me.仕向支店名カナ.HeaderText = "支店名"
        Me.仕向支店名カナ.Name = "仕向支店名カナ"
        Me.仕向支店名カナ.ReadOnly = True
        Me.仕向支店名カナ.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.仕向支店名カナ.Width = 97
        '
        '内容
        '
        Me.内容.DataPropertyName = "内容"
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        Me.内容.DefaultCellStyle = DataGridViewCellStyle8
        Me.内容.HeaderText = "科目"
        Me.内容.Name = "内容"
        Me.内容.ReadOnly = True
        Me.内容.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.内容.Width = 68
        '
        '口座番号
        '
        Me.口座番号.DataPropertyName = "口座番号"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        Me.口座番号.DefaultCellStyle = DataGridViewCellStyle9
        Me.口座番号.HeaderText = "口座番号"
        Me.口座番号.Name = "口座番号"
        Me.口座番号.ReadOnly = True
        Me.口座番号.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.口座番号.Width = 89
        '
        '依頼人コード
        '
        Me.依頼人コード.DataPropertyName = "依頼人コード"
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        Me.依頼人コード.DefaultCellStyle = DataGridViewCellStyle10
        Me.依頼人コード.HeaderText = "会社コード"
        Me.依頼人コード.Name = "依頼人コード"
        Me.依頼人コード.ReadOnly = True
        Me.依頼人コード.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.依頼人コード.Width = 115
        '
        '依頼人名カナ
        '
        Me.依頼人名カナ.DataPropertyName = "依頼人名カナ"
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        Me.依頼人名カナ.DefaultCellStyle = DataGridViewCellStyle11
        Me.依頼人名カナ.HeaderText = "振込依頼人名"
        Me.依頼人名カナ.Name = "依頼人名カナ"
        Me.依頼人名カナ.ReadOnly = True
        Me.依頼人名カナ.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.依頼人名カナ.Width = 142
        '
        '再振込件数
        '
        Me.再振込件数.DataPropertyName = "再振込件数"
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        DataGridViewCellStyle12.Format = "#,##0件"
        DataGridViewCellStyle12.NullValue = Nothing
        Me.再振込件数.DefaultCellStyle = DataGridViewCellStyle12
        Me.再振込件数.HeaderText = "再振込"
        Me.再振込件数.Name = "再振込件数"
        Me.再振込件数.ReadOnly = True
        Me.再振込件数.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.再振込件数.Width = 69
        '
        '組戻し件数
        '
        Me.組戻し件数.DataPropertyName = "組戻し件数"
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        DataGridViewCellStyle13.Format = "#,##0件"
        Me.組戻し件数.DefaultCellStyle = DataGridViewCellStyle13
        Me.組戻し件数.HeaderText = "組戻し"
        Me.組戻し件数.Name = "組戻し件数"
        Me.組戻し件数.ReadOnly = True
        Me.組戻し件数.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.組戻し件数.Width = 69
        '
        '手作業件数
        '
        Me.手作業件数.DataPropertyName = "手作業件数"
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        DataGridViewCellStyle14.Format = "#,##0件"
        Me.手作業件数.DefaultCellStyle = DataGridViewCellStyle14
        Me.手作業件数.HeaderText = "手作業"
        Me.手作業件数.Name = "手作業件数"
        Me.手作業件数.ReadOnly = True
        Me.手作業件数.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.手作業件数.Width = 69
        '
        '保留件数
        '
        Me.保留件数.DataPropertyName = "保留件数"
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        DataGridViewCellStyle15.Format = "#,##0件"
        Me.保留件数.DefaultCellStyle = DataGridViewCellStyle15
        Me.保留件数.HeaderText = "保留(取消)"
        Me.保留件数.Name = "保留件数"
        Me.保留件数.ReadOnly = True
        Me.保留件数.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.保留件数.Width = 99
        '
        '合計件数
        '
        Me.合計件数.DataPropertyName = "合計件数"
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        DataGridViewCellStyle16.Format = "#,##0件"
        Me.合計件数.DefaultCellStyle = DataGridViewCellStyle16
        Me.合計件数.HeaderText = "合計件数"
        Me.合計件数.Name = "合計件数"
        Me.合計件数.ReadOnly = True
        Me.合計件数.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.合計件数.Width = 82
        '
        '当方センター確認コード
        '
        Me.当方センター確認コード.DataPropertyName = "当方センター確認コード"
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        Me.当方センター確認コード.DefaultCellStyle = DataGridViewCellStyle17
        Me.当方センター確認コード.HeaderText = "当方ｾﾝﾀｰ確認ｺｰﾄﾞ"
        Me.当方センター確認コード.Name = "当方センター確認コード"
        Me.当方センター確認コード.ReadOnly = True
        Me.当方センター確認コード.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.当方センター確認コード.Width = 166
        '
        'HEAD_ID
        '
        Me.HEAD_ID.DataPropertyName = "HEAD_ID"
        Me.HEAD_ID.HeaderText = "HEAD_ID"
        Me.HEAD_ID.Name = "HEAD_ID"
        Me.HEAD_ID.ReadOnly = True
        Me.HEAD_ID.Visible = False
        '
        '預金種目
        '
        Me.預金種目.DataPropertyName = "預金種目"
        Me.預金種目.HeaderText = "預金種目"
        Me.預金種目.Name = "預金種目"
        Me.預金種目.ReadOnly = True
        Me.預金種目.Visible = False
        '
        'ソート順D
        '
        Me.ソート順D.DataPropertyName = "ソート順D"
        Me.ソート順D.HeaderText = "ソート順D"
        Me.ソート順D.Name = "ソート順D"
        Me.ソート順D.ReadOnly = True
        Me.ソート順D.Visible = False
        '
        'FM_IRM01
        '
        Me.AcceptButton = Me.ocmd_GamenStatus_1
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(632, 458)
        Me.Controls.Add(Me.ocsc_ToolButton_0)
        Me.Controls.Add(Me.ocsc_ToolButton_4)
        Me.Controls.Add(Me.ocsc_ToolButton_3)
        Me.Controls.Add(Me.ocmd_GamenStatus_5)
        Me.Controls.Add(Me.ocmd_GamenStatus_0)
        Me.Controls.Add(Me.ocmd_GamenStatus_1)
        Me.Controls.Add(Me.ocmd_GamenStatus_2)
        Me.Controls.Add(Me.ocmd_GamenStatus_3)
        Me.Controls.Add(Me.ocmd_GamenStatus_4)
        Me.Controls.Add(Me.otxt_WakuJoho)
        Me.Controls.Add(Me.ocsc_ToolButton0_0)
        Me.Controls.Add(Me.ocsc_ToolButton_1)
        Me.Controls.Add(Me.ocsc_ToolButton_2)
        Me.Controls.Add(Me.Image1_4)
        Me.Controls.Add(Me.Image1_3)
        Me.Controls.Add(Me.Image1_2)
        Me.Controls.Add(Me.Image1_1)
        Me.Controls.Add(Me.Image1_0)
        Me.Controls.Add(Me.Label2_0)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.MainMenu1)
        Me.Controls.Add(Me.odbg_Ichiran)
        Me.Controls.Add(Me.Picture1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.ForeColor = System.Drawing.Color.Black
        Me.Location = New System.Drawing.Point(86, 129)
        Me.Name = "FM_IRM01"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "振込らくらく訂正（総合振込）：振込不能情報"
        Me.MainMenu1.ResumeLayout(False)
        Me.MainMenu1.PerformLayout()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image1_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image1_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image1_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image1_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.odbg_Ichiran, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.odat_Ichiran, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents odbg_Ichiran As System.Windows.Forms.DataGridView
    Friend WithEvents odat_Ichiran As System.Windows.Forms.BindingSource
    Friend WithEvents 受信有 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 仕向支店コード As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 仕向支店名カナ As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 内容 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 口座番号 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 依頼人コード As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 依頼人名カナ As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 再振込件数 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 組戻し件数 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 手作業件数 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 保留件数 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 合計件数 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 当方センター確認コード As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents HEAD_ID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 預金種目 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ソート順D As System.Windows.Forms.DataGridViewTextBoxColumn
#End Region 
End Class
