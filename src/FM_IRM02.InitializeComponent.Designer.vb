Partial Class FM_IRM02
    Inherits PCBank.FBWCommon.BaseForm

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FM_IRM02))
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
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ocsc_ToolButton_5 = New System.Windows.Forms.Button
        Me.ocsc_ToolButton_6 = New System.Windows.Forms.Button
        Me.ocsc_ToolButton_4 = New System.Windows.Forms.Button
        Me.ocsc_ToolButton0_0 = New System.Windows.Forms.Button
        Me.ocsc_ToolButton_3 = New System.Windows.Forms.Button
        Me.ocsc_ToolButton_2 = New System.Windows.Forms.Button
        Me.ocsc_ToolButton_1 = New System.Windows.Forms.Button
        Me.ocsc_ToolButton_0 = New System.Windows.Forms.Button
        Me.MainMenu1 = New System.Windows.Forms.MenuStrip
        Me.m_File = New System.Windows.Forms.ToolStripMenuItem
        Me.m_End = New System.Windows.Forms.ToolStripMenuItem
        Me.m_Edit = New System.Windows.Forms.ToolStripMenuItem
        Me.m_M2_Edit = New System.Windows.Forms.ToolStripMenuItem
        Me.m_M2_Delete = New System.Windows.Forms.ToolStripMenuItem
        Me.m_Kugiri4 = New System.Windows.Forms.ToolStripSeparator
        Me.m_M2_Search = New System.Windows.Forms.ToolStripMenuItem
        Me.m_M2_Sort = New System.Windows.Forms.ToolStripMenuItem
        Me.m_Kugiri5 = New System.Windows.Forms.ToolStripSeparator
        Me.m_M2_PickUp = New System.Windows.Forms.ToolStripMenuItem
        Me.m_M2_WaitView = New System.Windows.Forms.ToolStripMenuItem
        Me.m_M2_Zandaka = New System.Windows.Forms.ToolStripMenuItem
        Me.ocmd_GamenStatus_0 = New System.Windows.Forms.Button
        Me.ocmd_GamenStatus_5 = New System.Windows.Forms.Button
        Me.ocmd_GamenStatus_4 = New System.Windows.Forms.Button
        Me.ocmd_GamenStatus_3 = New System.Windows.Forms.Button
        Me.ocmd_GamenStatus_2 = New System.Windows.Forms.Button
        Me.ocmd_GamenStatus_1 = New System.Windows.Forms.Button
        Me.otxt_WakuMeisai = New PCBank.FBWCommon.Controls.ftrTextBox
        Me.Picture1 = New System.Windows.Forms.PictureBox
        Me.Frame1 = New System.Windows.Forms.GroupBox
        Me.Label5_1 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label7 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label14 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label2_14 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label2_12 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.olbl_OutKamoku = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label2_9 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label2_5 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label6 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.olbl_Futotu_1 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.olbl_Futotu_3 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.olbl_Futotu_2 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.olbl_Futotu_0 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label12 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label2_7 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label11 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label2_4 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label9 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label3 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label1 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label2_3 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label2_11 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label2_8 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label2_0 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label2_2 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label2_1 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.olbl_FurikomiFnou = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label2_16 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.olbl_OutKozaNo = New PCBank.FBWCommon.Controls.ftrLabel
        Me.olbl_FurikomiGaku = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label5_2 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label2_6 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label2_28 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label2_10 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.olbl_UketoriNo1 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.olbl_UketoriNo2 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.olbl_Kamoku = New PCBank.FBWCommon.Controls.ftrLabel
        Me.olbl_BankKN = New PCBank.FBWCommon.Controls.ftrLabel
        Me.olbl_BranchKN = New PCBank.FBWCommon.Controls.ftrLabel
        Me.olbl_UketoriKN = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Image1_4 = New System.Windows.Forms.PictureBox
        Me.Image1_3 = New System.Windows.Forms.PictureBox
        Me.Image1_2 = New System.Windows.Forms.PictureBox
        Me.Image1_1 = New System.Windows.Forms.PictureBox
        Me.Image1_0 = New System.Windows.Forms.PictureBox
        Me.Label10 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label4_0 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.odbg_Meisai_M2 = New System.Windows.Forms.DataGridView
        Me.訂正 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.状態 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.振込 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.取消 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.振込不能 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.受取人名カナ = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.振込金 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.受取１ = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.受取人番号２ = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.当初会社コード = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.前振込 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.入金 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.被仕向銀行コード = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.被仕向銀行名カナ = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.被仕向支店コード = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.被仕向支店名カナ = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.科目 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.出金口座番号 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.受信 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DATA_ID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.HEAD_ID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.送信HEAD_ID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.振込不能事由 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.当初受取人名カナ = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.当初被仕向銀行コード = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.当初被仕向銀行名カナ = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.当初被仕向支店コード = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.当初被仕向支店名カナ = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.当初預金種目 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.当初口座番号 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.受取人名ソートカナ = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.受取人番号１ = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.送信状態 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.訂正方法 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.振込日 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.odat_Meisai_M2 = New System.Windows.Forms.BindingSource(Me.components)
        Me.odat_Joho_M2 = New System.Windows.Forms.BindingSource(Me.components)
        Me.MainMenu1.SuspendLayout()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Frame1.SuspendLayout()
        CType(Me.Image1_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image1_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image1_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image1_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.odbg_Meisai_M2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.odat_Meisai_M2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.odat_Joho_M2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ocsc_ToolButton_5
        '
        Me.ocsc_ToolButton_5.BackColor = System.Drawing.SystemColors.Control
        Me.ocsc_ToolButton_5.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocsc_ToolButton_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocsc_ToolButton_5.Image = CType(resources.GetObject("ocsc_ToolButton_5.Image"), System.Drawing.Image)
        Me.ocsc_ToolButton_5.Location = New System.Drawing.Point(342, 61)
        Me.ocsc_ToolButton_5.Name = "ocsc_ToolButton_5"
        Me.ocsc_ToolButton_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocsc_ToolButton_5.Size = New System.Drawing.Size(35, 35)
        Me.ocsc_ToolButton_5.TabIndex = 6
        Me.ocsc_ToolButton_5.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.ocsc_ToolButton_5, "送信データ一覧")
        Me.ocsc_ToolButton_5.UseVisualStyleBackColor = False
        '
        'ocsc_ToolButton_6
        '
        Me.ocsc_ToolButton_6.BackColor = System.Drawing.SystemColors.Control
        Me.ocsc_ToolButton_6.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocsc_ToolButton_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocsc_ToolButton_6.Image = CType(resources.GetObject("ocsc_ToolButton_6.Image"), System.Drawing.Image)
        Me.ocsc_ToolButton_6.Location = New System.Drawing.Point(377, 61)
        Me.ocsc_ToolButton_6.Name = "ocsc_ToolButton_6"
        Me.ocsc_ToolButton_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocsc_ToolButton_6.Size = New System.Drawing.Size(35, 35)
        Me.ocsc_ToolButton_6.TabIndex = 7
        Me.ocsc_ToolButton_6.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.ocsc_ToolButton_6, "照合表")
        Me.ocsc_ToolButton_6.UseVisualStyleBackColor = False
        '
        'ocsc_ToolButton_4
        '
        Me.ocsc_ToolButton_4.BackColor = System.Drawing.SystemColors.Control
        Me.ocsc_ToolButton_4.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocsc_ToolButton_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocsc_ToolButton_4.Image = CType(resources.GetObject("ocsc_ToolButton_4.Image"), System.Drawing.Image)
        Me.ocsc_ToolButton_4.Location = New System.Drawing.Point(307, 61)
        Me.ocsc_ToolButton_4.Name = "ocsc_ToolButton_4"
        Me.ocsc_ToolButton_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocsc_ToolButton_4.Size = New System.Drawing.Size(35, 35)
        Me.ocsc_ToolButton_4.TabIndex = 5
        Me.ocsc_ToolButton_4.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.ocsc_ToolButton_4, "抽出")
        Me.ocsc_ToolButton_4.UseVisualStyleBackColor = False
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
        Me.ocsc_ToolButton0_0.TabIndex = 12
        Me.ocsc_ToolButton0_0.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.ocsc_ToolButton0_0, "メニューへ")
        Me.ocsc_ToolButton0_0.UseVisualStyleBackColor = False
        '
        'ocsc_ToolButton_3
        '
        Me.ocsc_ToolButton_3.BackColor = System.Drawing.SystemColors.Control
        Me.ocsc_ToolButton_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocsc_ToolButton_3.Font = New System.Drawing.Font("Arial", 3.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ocsc_ToolButton_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocsc_ToolButton_3.Image = CType(resources.GetObject("ocsc_ToolButton_3.Image"), System.Drawing.Image)
        Me.ocsc_ToolButton_3.Location = New System.Drawing.Point(263, 61)
        Me.ocsc_ToolButton_3.Name = "ocsc_ToolButton_3"
        Me.ocsc_ToolButton_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocsc_ToolButton_3.Size = New System.Drawing.Size(35, 35)
        Me.ocsc_ToolButton_3.TabIndex = 4
        Me.ocsc_ToolButton_3.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.ocsc_ToolButton_3, "ソート")
        Me.ocsc_ToolButton_3.UseVisualStyleBackColor = False
        '
        'ocsc_ToolButton_2
        '
        Me.ocsc_ToolButton_2.BackColor = System.Drawing.SystemColors.Control
        Me.ocsc_ToolButton_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocsc_ToolButton_2.Font = New System.Drawing.Font("Arial", 3.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ocsc_ToolButton_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocsc_ToolButton_2.Image = CType(resources.GetObject("ocsc_ToolButton_2.Image"), System.Drawing.Image)
        Me.ocsc_ToolButton_2.Location = New System.Drawing.Point(228, 61)
        Me.ocsc_ToolButton_2.Name = "ocsc_ToolButton_2"
        Me.ocsc_ToolButton_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocsc_ToolButton_2.Size = New System.Drawing.Size(35, 35)
        Me.ocsc_ToolButton_2.TabIndex = 3
        Me.ocsc_ToolButton_2.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.ocsc_ToolButton_2, "検索")
        Me.ocsc_ToolButton_2.UseVisualStyleBackColor = False
        '
        'ocsc_ToolButton_1
        '
        Me.ocsc_ToolButton_1.BackColor = System.Drawing.SystemColors.Control
        Me.ocsc_ToolButton_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocsc_ToolButton_1.Font = New System.Drawing.Font("Arial", 3.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ocsc_ToolButton_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocsc_ToolButton_1.Image = CType(resources.GetObject("ocsc_ToolButton_1.Image"), System.Drawing.Image)
        Me.ocsc_ToolButton_1.Location = New System.Drawing.Point(184, 61)
        Me.ocsc_ToolButton_1.Name = "ocsc_ToolButton_1"
        Me.ocsc_ToolButton_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocsc_ToolButton_1.Size = New System.Drawing.Size(35, 35)
        Me.ocsc_ToolButton_1.TabIndex = 2
        Me.ocsc_ToolButton_1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.ocsc_ToolButton_1, "削除")
        Me.ocsc_ToolButton_1.UseVisualStyleBackColor = False
        '
        'ocsc_ToolButton_0
        '
        Me.ocsc_ToolButton_0.BackColor = System.Drawing.SystemColors.Control
        Me.ocsc_ToolButton_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocsc_ToolButton_0.Font = New System.Drawing.Font("Arial", 3.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ocsc_ToolButton_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocsc_ToolButton_0.Image = CType(resources.GetObject("ocsc_ToolButton_0.Image"), System.Drawing.Image)
        Me.ocsc_ToolButton_0.Location = New System.Drawing.Point(140, 61)
        Me.ocsc_ToolButton_0.Name = "ocsc_ToolButton_0"
        Me.ocsc_ToolButton_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocsc_ToolButton_0.Size = New System.Drawing.Size(35, 35)
        Me.ocsc_ToolButton_0.TabIndex = 1
        Me.ocsc_ToolButton_0.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.ocsc_ToolButton_0, "訂正")
        Me.ocsc_ToolButton_0.UseVisualStyleBackColor = False
        '
        'MainMenu1
        '
        Me.MainMenu1.BackColor = System.Drawing.SystemColors.Menu
        Me.MainMenu1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.m_File, Me.m_Edit})
        Me.MainMenu1.Location = New System.Drawing.Point(0, 0)
        Me.MainMenu1.Name = "MainMenu1"
        Me.MainMenu1.Size = New System.Drawing.Size(632, 24)
        Me.MainMenu1.TabIndex = 65
        '
        'm_File
        '
        Me.m_File.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.m_End})
        Me.m_File.Name = "m_File"
        Me.m_File.Size = New System.Drawing.Size(60, 20)
        Me.m_File.Text = "ﾌｧｲﾙ(&F)"
        '
        'm_End
        '
        Me.m_End.Name = "m_End"
        Me.m_End.Size = New System.Drawing.Size(130, 22)
        Me.m_End.Text = "メニューへ(&X)"
        '
        'm_Edit
        '
        Me.m_Edit.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.m_M2_Edit, Me.m_M2_Delete, Me.m_Kugiri4, Me.m_M2_Search, Me.m_M2_Sort, Me.m_Kugiri5, Me.m_M2_PickUp, Me.m_M2_WaitView, Me.m_M2_Zandaka})
        Me.m_Edit.Name = "m_Edit"
        Me.m_Edit.Size = New System.Drawing.Size(56, 20)
        Me.m_Edit.Text = "編集(&E)"
        '
        'm_M2_Edit
        '
        Me.m_M2_Edit.Name = "m_M2_Edit"
        Me.m_M2_Edit.Size = New System.Drawing.Size(162, 22)
        Me.m_M2_Edit.Text = "明細修正(&E)"
        '
        'm_M2_Delete
        '
        Me.m_M2_Delete.Name = "m_M2_Delete"
        Me.m_M2_Delete.Size = New System.Drawing.Size(162, 22)
        Me.m_M2_Delete.Text = "削除(&D)"
        '
        'm_Kugiri4
        '
        Me.m_Kugiri4.Name = "m_Kugiri4"
        Me.m_Kugiri4.Size = New System.Drawing.Size(159, 6)
        '
        'm_M2_Search
        '
        Me.m_M2_Search.Name = "m_M2_Search"
        Me.m_M2_Search.Size = New System.Drawing.Size(162, 22)
        Me.m_M2_Search.Text = "検索(&F)"
        '
        'm_M2_Sort
        '
        Me.m_M2_Sort.Name = "m_M2_Sort"
        Me.m_M2_Sort.Size = New System.Drawing.Size(162, 22)
        Me.m_M2_Sort.Text = "ソート(&S)"
        '
        'm_Kugiri5
        '
        Me.m_Kugiri5.Name = "m_Kugiri5"
        Me.m_Kugiri5.Size = New System.Drawing.Size(159, 6)
        '
        'm_M2_PickUp
        '
        Me.m_M2_PickUp.Name = "m_M2_PickUp"
        Me.m_M2_PickUp.Size = New System.Drawing.Size(162, 22)
        Me.m_M2_PickUp.Text = "抽出(&P)"
        '
        'm_M2_WaitView
        '
        Me.m_M2_WaitView.Name = "m_M2_WaitView"
        Me.m_M2_WaitView.Size = New System.Drawing.Size(162, 22)
        Me.m_M2_WaitView.Text = "送信データ一覧(&Ｌ)"
        '
        'm_M2_Zandaka
        '
        Me.m_M2_Zandaka.Name = "m_M2_Zandaka"
        Me.m_M2_Zandaka.Size = New System.Drawing.Size(162, 22)
        Me.m_M2_Zandaka.Text = "照合表(&Z)"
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
        Me.ocmd_GamenStatus_0.TabIndex = 57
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
        Me.ocmd_GamenStatus_5.TabIndex = 11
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
        Me.ocmd_GamenStatus_4.TabIndex = 10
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
        Me.ocmd_GamenStatus_3.TabIndex = 9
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
        Me.ocmd_GamenStatus_2.TabIndex = 8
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
        Me.ocmd_GamenStatus_1.TabIndex = 13
        Me.ocmd_GamenStatus_1.TabStop = False
        Me.ocmd_GamenStatus_1.Text = "内容訂正"
        Me.ocmd_GamenStatus_1.UseVisualStyleBackColor = False
        '
        'otxt_WakuMeisai
        '
        Me.otxt_WakuMeisai.AcceptsReturn = True
        Me.otxt_WakuMeisai.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.otxt_WakuMeisai.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.otxt_WakuMeisai.DisabledChangeColor = True
        Me.otxt_WakuMeisai.Enabled = False
        Me.otxt_WakuMeisai.ForeColor = System.Drawing.SystemColors.WindowText
        Me.otxt_WakuMeisai.Location = New System.Drawing.Point(140, 24)
        Me.otxt_WakuMeisai.MaxLength = 0
        Me.otxt_WakuMeisai.Multiline = True
        Me.otxt_WakuMeisai.Name = "otxt_WakuMeisai"
        Me.otxt_WakuMeisai.Offset = New System.Drawing.Point(0, 0)
        Me.otxt_WakuMeisai.ReadOnly = True
        Me.otxt_WakuMeisai.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.otxt_WakuMeisai.Size = New System.Drawing.Size(79, 33)
        Me.otxt_WakuMeisai.TabIndex = 15
        Me.otxt_WakuMeisai.TabStop = False
        '
        'Picture1
        '
        Me.Picture1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Picture1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Picture1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture1.Enabled = False
        Me.Picture1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture1.Location = New System.Drawing.Point(6, 164)
        Me.Picture1.Name = "Picture1"
        Me.Picture1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture1.Size = New System.Drawing.Size(598, 154)
        Me.Picture1.TabIndex = 17
        Me.Picture1.TabStop = False
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Frame1.Controls.Add(Me.Label5_1)
        Me.Frame1.Controls.Add(Me.Label7)
        Me.Frame1.Controls.Add(Me.Label14)
        Me.Frame1.Controls.Add(Me.Label2_14)
        Me.Frame1.Controls.Add(Me.Label2_12)
        Me.Frame1.Controls.Add(Me.olbl_OutKamoku)
        Me.Frame1.Controls.Add(Me.Label2_9)
        Me.Frame1.Controls.Add(Me.Label2_5)
        Me.Frame1.Controls.Add(Me.Label6)
        Me.Frame1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Frame1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(6, 120)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(595, 44)
        Me.Frame1.TabIndex = 37
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "返却資金入金口座情報"
        '
        'Label5_1
        '
        Me.Label5_1.BackColor = System.Drawing.SystemColors.Control
        Me.Label5_1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label5_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5_1.Location = New System.Drawing.Point(40, 15)
        Me.Label5_1.Name = "Label5_1"
        Me.Label5_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5_1.Size = New System.Drawing.Size(35, 23)
        Me.Label5_1.TabIndex = 38
        Me.Label5_1.Text = "397"
        Me.Label5_1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.SystemColors.Control
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(370, 15)
        Me.Label7.Margin = New System.Windows.Forms.Padding(0)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(66, 23)
        Me.Label7.TabIndex = 40
        Me.Label7.Text = "9999999"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.SystemColors.Control
        Me.Label14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label14.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label14.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.Location = New System.Drawing.Point(500, 15)
        Me.Label14.Name = "Label14"
        Me.Label14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label14.Size = New System.Drawing.Size(91, 23)
        Me.Label14.TabIndex = 59
        Me.Label14.Text = "1234567890"
        '
        'Label2_14
        '
        Me.Label2_14.AutoSize = True
        Me.Label2_14.BackColor = System.Drawing.Color.Transparent
        Me.Label2_14.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_14.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_14.Location = New System.Drawing.Point(434, 17)
        Me.Label2_14.Name = "Label2_14"
        Me.Label2_14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_14.Size = New System.Drawing.Size(71, 15)
        Me.Label2_14.TabIndex = 58
        Me.Label2_14.Text = "会社ｺｰﾄﾞ"
        Me.Label2_14.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2_12
        '
        Me.Label2_12.AutoSize = True
        Me.Label2_12.BackColor = System.Drawing.Color.Transparent
        Me.Label2_12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_12.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_12.Location = New System.Drawing.Point(302, 17)
        Me.Label2_12.Name = "Label2_12"
        Me.Label2_12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_12.Size = New System.Drawing.Size(71, 15)
        Me.Label2_12.TabIndex = 44
        Me.Label2_12.Text = "口座番号"
        Me.Label2_12.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'olbl_OutKamoku
        '
        Me.olbl_OutKamoku.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_OutKamoku.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_OutKamoku.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_OutKamoku.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_OutKamoku.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_OutKamoku.Location = New System.Drawing.Point(256, 15)
        Me.olbl_OutKamoku.Name = "olbl_OutKamoku"
        Me.olbl_OutKamoku.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_OutKamoku.Size = New System.Drawing.Size(42, 23)
        Me.olbl_OutKamoku.TabIndex = 43
        Me.olbl_OutKamoku.Text = "別段"
        Me.olbl_OutKamoku.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label2_9
        '
        Me.Label2_9.AutoSize = True
        Me.Label2_9.BackColor = System.Drawing.Color.Transparent
        Me.Label2_9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_9.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_9.Location = New System.Drawing.Point(218, 18)
        Me.Label2_9.Name = "Label2_9"
        Me.Label2_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_9.Size = New System.Drawing.Size(39, 15)
        Me.Label2_9.TabIndex = 42
        Me.Label2_9.Text = "科目"
        Me.Label2_9.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2_5
        '
        Me.Label2_5.AutoSize = True
        Me.Label2_5.BackColor = System.Drawing.Color.Transparent
        Me.Label2_5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_5.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_5.Location = New System.Drawing.Point(2, 18)
        Me.Label2_5.Name = "Label2_5"
        Me.Label2_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_5.Size = New System.Drawing.Size(39, 15)
        Me.Label2_5.TabIndex = 41
        Me.Label2_5.Text = "支店"
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.SystemColors.Control
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(77, 15)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(139, 23)
        Me.Label6.TabIndex = 39
        Me.Label6.Text = "ｺｳｼﾕｳ"
        '
        'olbl_Futotu_1
        '
        Me.olbl_Futotu_1.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_Futotu_1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_Futotu_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_Futotu_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_Futotu_1.ForeColor = System.Drawing.Color.Red
        Me.olbl_Futotu_1.Location = New System.Drawing.Point(254, 97)
        Me.olbl_Futotu_1.Name = "olbl_Futotu_1"
        Me.olbl_Futotu_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_Futotu_1.Size = New System.Drawing.Size(106, 24)
        Me.olbl_Futotu_1.TabIndex = 56
        Me.olbl_Futotu_1.Text = "不突合あり"
        Me.olbl_Futotu_1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'olbl_Futotu_3
        '
        Me.olbl_Futotu_3.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_Futotu_3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_Futotu_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_Futotu_3.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_Futotu_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_Futotu_3.Location = New System.Drawing.Point(446, 97)
        Me.olbl_Futotu_3.Name = "olbl_Futotu_3"
        Me.olbl_Futotu_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_Futotu_3.Size = New System.Drawing.Size(140, 23)
        Me.olbl_Futotu_3.TabIndex = 55
        Me.olbl_Futotu_3.Text = "-200,000,000,000"
        Me.olbl_Futotu_3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'olbl_Futotu_2
        '
        Me.olbl_Futotu_2.AutoSize = True
        Me.olbl_Futotu_2.BackColor = System.Drawing.Color.Transparent
        Me.olbl_Futotu_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_Futotu_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_Futotu_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_Futotu_2.Location = New System.Drawing.Point(361, 99)
        Me.olbl_Futotu_2.Name = "olbl_Futotu_2"
        Me.olbl_Futotu_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_Futotu_2.Size = New System.Drawing.Size(87, 15)
        Me.olbl_Futotu_2.TabIndex = 54
        Me.olbl_Futotu_2.Text = "不突合金額"
        Me.olbl_Futotu_2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'olbl_Futotu_0
        '
        Me.olbl_Futotu_0.BackColor = System.Drawing.Color.Transparent
        Me.olbl_Futotu_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_Futotu_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_Futotu_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_Futotu_0.Location = New System.Drawing.Point(590, 99)
        Me.olbl_Futotu_0.Name = "olbl_Futotu_0"
        Me.olbl_Futotu_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_Futotu_0.Size = New System.Drawing.Size(17, 17)
        Me.olbl_Futotu_0.TabIndex = 53
        Me.olbl_Futotu_0.Text = "円"
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.SystemColors.Control
        Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label12.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Location = New System.Drawing.Point(528, 324)
        Me.Label12.Name = "Label12"
        Me.Label12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label12.Size = New System.Drawing.Size(50, 19)
        Me.Label12.TabIndex = 52
        Me.Label12.Text = "10/13"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2_7
        '
        Me.Label2_7.AutoSize = True
        Me.Label2_7.BackColor = System.Drawing.Color.Transparent
        Me.Label2_7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_7.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_7.Location = New System.Drawing.Point(460, 326)
        Me.Label2_7.Name = "Label2_7"
        Me.Label2_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_7.Size = New System.Drawing.Size(63, 13)
        Me.Label2_7.TabIndex = 51
        Me.Label2_7.Text = "再振込日"
        Me.Label2_7.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.SystemColors.Control
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label11.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(312, 346)
        Me.Label11.Name = "Label11"
        Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label11.Size = New System.Drawing.Size(50, 19)
        Me.Label11.TabIndex = 50
        Me.Label11.Text = "10/12"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2_4
        '
        Me.Label2_4.BackColor = System.Drawing.Color.Transparent
        Me.Label2_4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_4.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_4.Location = New System.Drawing.Point(224, 348)
        Me.Label2_4.Name = "Label2_4"
        Me.Label2_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_4.Size = New System.Drawing.Size(84, 17)
        Me.Label2_4.TabIndex = 49
        Me.Label2_4.Text = "当初振込日"
        Me.Label2_4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.SystemColors.Control
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(104, 346)
        Me.Label9.Name = "Label9"
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label9.Size = New System.Drawing.Size(93, 19)
        Me.Label9.TabIndex = 48
        Me.Label9.Text = "1122334455"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(391, 324)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(60, 19)
        Me.Label3.TabIndex = 47
        Me.Label3.Text = "再振込"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(319, 326)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(69, 17)
        Me.Label1.TabIndex = 46
        Me.Label1.Text = "訂正方法"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2_3
        '
        Me.Label2_3.AutoSize = True
        Me.Label2_3.BackColor = System.Drawing.Color.Transparent
        Me.Label2_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_3.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_3.Location = New System.Drawing.Point(3, 348)
        Me.Label2_3.Name = "Label2_3"
        Me.Label2_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_3.Size = New System.Drawing.Size(105, 13)
        Me.Label2_3.TabIndex = 45
        Me.Label2_3.Text = "当初会社コード"
        Me.Label2_3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2_11
        '
        Me.Label2_11.AutoSize = True
        Me.Label2_11.BackColor = System.Drawing.Color.Transparent
        Me.Label2_11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_11.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_11.Location = New System.Drawing.Point(67, 412)
        Me.Label2_11.Name = "Label2_11"
        Me.Label2_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_11.Size = New System.Drawing.Size(35, 13)
        Me.Label2_11.TabIndex = 36
        Me.Label2_11.Text = "銀行"
        Me.Label2_11.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2_8
        '
        Me.Label2_8.AutoSize = True
        Me.Label2_8.BackColor = System.Drawing.Color.Transparent
        Me.Label2_8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_8.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_8.Location = New System.Drawing.Point(230, 412)
        Me.Label2_8.Name = "Label2_8"
        Me.Label2_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_8.Size = New System.Drawing.Size(35, 13)
        Me.Label2_8.TabIndex = 35
        Me.Label2_8.Text = "支店"
        Me.Label2_8.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2_0
        '
        Me.Label2_0.AutoSize = True
        Me.Label2_0.BackColor = System.Drawing.Color.Transparent
        Me.Label2_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_0.Location = New System.Drawing.Point(471, 412)
        Me.Label2_0.Name = "Label2_0"
        Me.Label2_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_0.Size = New System.Drawing.Size(63, 13)
        Me.Label2_0.TabIndex = 34
        Me.Label2_0.Text = "口座番号"
        Me.Label2_0.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2_2
        '
        Me.Label2_2.AutoSize = True
        Me.Label2_2.BackColor = System.Drawing.Color.Transparent
        Me.Label2_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_2.Location = New System.Drawing.Point(17, 390)
        Me.Label2_2.Name = "Label2_2"
        Me.Label2_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_2.Size = New System.Drawing.Size(91, 13)
        Me.Label2_2.TabIndex = 33
        Me.Label2_2.Text = "受取人番号１"
        Me.Label2_2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2_1
        '
        Me.Label2_1.AutoSize = True
        Me.Label2_1.BackColor = System.Drawing.Color.Transparent
        Me.Label2_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_1.Location = New System.Drawing.Point(42, 369)
        Me.Label2_1.Name = "Label2_1"
        Me.Label2_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_1.Size = New System.Drawing.Size(63, 13)
        Me.Label2_1.TabIndex = 32
        Me.Label2_1.Text = "受取人名"
        Me.Label2_1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'olbl_FurikomiFnou
        '
        Me.olbl_FurikomiFnou.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_FurikomiFnou.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_FurikomiFnou.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_FurikomiFnou.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_FurikomiFnou.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_FurikomiFnou.Location = New System.Drawing.Point(104, 324)
        Me.olbl_FurikomiFnou.Name = "olbl_FurikomiFnou"
        Me.olbl_FurikomiFnou.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_FurikomiFnou.Size = New System.Drawing.Size(225, 19)
        Me.olbl_FurikomiFnou.TabIndex = 31
        Me.olbl_FurikomiFnou.Text = "口座番号相違"
        '
        'Label2_16
        '
        Me.Label2_16.AutoSize = True
        Me.Label2_16.BackColor = System.Drawing.Color.Transparent
        Me.Label2_16.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_16.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_16.Location = New System.Drawing.Point(16, 326)
        Me.Label2_16.Name = "Label2_16"
        Me.Label2_16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_16.Size = New System.Drawing.Size(91, 13)
        Me.Label2_16.TabIndex = 30
        Me.Label2_16.Text = "振込不能事由"
        Me.Label2_16.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'olbl_OutKozaNo
        '
        Me.olbl_OutKozaNo.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_OutKozaNo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_OutKozaNo.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_OutKozaNo.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_OutKozaNo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_OutKozaNo.Location = New System.Drawing.Point(530, 410)
        Me.olbl_OutKozaNo.Name = "olbl_OutKozaNo"
        Me.olbl_OutKozaNo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_OutKozaNo.Size = New System.Drawing.Size(68, 19)
        Me.olbl_OutKozaNo.TabIndex = 29
        Me.olbl_OutKozaNo.Text = "111222"
        Me.olbl_OutKozaNo.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'olbl_FurikomiGaku
        '
        Me.olbl_FurikomiGaku.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_FurikomiGaku.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_FurikomiGaku.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_FurikomiGaku.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_FurikomiGaku.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_FurikomiGaku.Location = New System.Drawing.Point(456, 367)
        Me.olbl_FurikomiGaku.Name = "olbl_FurikomiGaku"
        Me.olbl_FurikomiGaku.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_FurikomiGaku.Size = New System.Drawing.Size(121, 19)
        Me.olbl_FurikomiGaku.TabIndex = 28
        Me.olbl_FurikomiGaku.Text = "1,000,000"
        Me.olbl_FurikomiGaku.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label5_2
        '
        Me.Label5_2.AutoSize = True
        Me.Label5_2.BackColor = System.Drawing.Color.Transparent
        Me.Label5_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5_2.Location = New System.Drawing.Point(384, 369)
        Me.Label5_2.Name = "Label5_2"
        Me.Label5_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5_2.Size = New System.Drawing.Size(63, 13)
        Me.Label5_2.TabIndex = 27
        Me.Label5_2.Text = "振込金額"
        Me.Label5_2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2_6
        '
        Me.Label2_6.BackColor = System.Drawing.Color.Transparent
        Me.Label2_6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_6.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_6.Location = New System.Drawing.Point(580, 369)
        Me.Label2_6.Name = "Label2_6"
        Me.Label2_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_6.Size = New System.Drawing.Size(17, 17)
        Me.Label2_6.TabIndex = 26
        Me.Label2_6.Text = "円"
        '
        'Label2_28
        '
        Me.Label2_28.BackColor = System.Drawing.Color.Transparent
        Me.Label2_28.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_28.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_28.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_28.Location = New System.Drawing.Point(196, 390)
        Me.Label2_28.Name = "Label2_28"
        Me.Label2_28.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_28.Size = New System.Drawing.Size(113, 17)
        Me.Label2_28.TabIndex = 25
        Me.Label2_28.Text = "受取人番号２"
        Me.Label2_28.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2_10
        '
        Me.Label2_10.AutoSize = True
        Me.Label2_10.BackColor = System.Drawing.Color.Transparent
        Me.Label2_10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_10.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_10.Location = New System.Drawing.Point(389, 412)
        Me.Label2_10.Name = "Label2_10"
        Me.Label2_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_10.Size = New System.Drawing.Size(35, 13)
        Me.Label2_10.TabIndex = 24
        Me.Label2_10.Text = "科目"
        Me.Label2_10.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'olbl_UketoriNo1
        '
        Me.olbl_UketoriNo1.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_UketoriNo1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_UketoriNo1.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_UketoriNo1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_UketoriNo1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_UketoriNo1.Location = New System.Drawing.Point(104, 388)
        Me.olbl_UketoriNo1.Name = "olbl_UketoriNo1"
        Me.olbl_UketoriNo1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_UketoriNo1.Size = New System.Drawing.Size(97, 19)
        Me.olbl_UketoriNo1.TabIndex = 23
        Me.olbl_UketoriNo1.Text = "1111111111"
        Me.olbl_UketoriNo1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'olbl_UketoriNo2
        '
        Me.olbl_UketoriNo2.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_UketoriNo2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_UketoriNo2.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_UketoriNo2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_UketoriNo2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_UketoriNo2.Location = New System.Drawing.Point(312, 388)
        Me.olbl_UketoriNo2.Name = "olbl_UketoriNo2"
        Me.olbl_UketoriNo2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_UketoriNo2.Size = New System.Drawing.Size(97, 19)
        Me.olbl_UketoriNo2.TabIndex = 22
        Me.olbl_UketoriNo2.Text = "2222222222"
        '
        'olbl_Kamoku
        '
        Me.olbl_Kamoku.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_Kamoku.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_Kamoku.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_Kamoku.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_Kamoku.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_Kamoku.Location = New System.Drawing.Point(422, 410)
        Me.olbl_Kamoku.Name = "olbl_Kamoku"
        Me.olbl_Kamoku.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_Kamoku.Size = New System.Drawing.Size(49, 19)
        Me.olbl_Kamoku.TabIndex = 21
        Me.olbl_Kamoku.Text = "普通"
        '
        'olbl_BankKN
        '
        Me.olbl_BankKN.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_BankKN.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_BankKN.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_BankKN.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_BankKN.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_BankKN.Location = New System.Drawing.Point(104, 410)
        Me.olbl_BankKN.Name = "olbl_BankKN"
        Me.olbl_BankKN.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_BankKN.Size = New System.Drawing.Size(125, 19)
        Me.olbl_BankKN.TabIndex = 20
        Me.olbl_BankKN.Text = "ｽﾐﾄﾓ"
        '
        'olbl_BranchKN
        '
        Me.olbl_BranchKN.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_BranchKN.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_BranchKN.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_BranchKN.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_BranchKN.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_BranchKN.Location = New System.Drawing.Point(264, 410)
        Me.olbl_BranchKN.Name = "olbl_BranchKN"
        Me.olbl_BranchKN.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_BranchKN.Size = New System.Drawing.Size(127, 19)
        Me.olbl_BranchKN.TabIndex = 19
        Me.olbl_BranchKN.Text = "ｱｵﾔﾏ"
        '
        'olbl_UketoriKN
        '
        Me.olbl_UketoriKN.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_UketoriKN.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_UketoriKN.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_UketoriKN.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_UketoriKN.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_UketoriKN.Location = New System.Drawing.Point(104, 367)
        Me.olbl_UketoriKN.Name = "olbl_UketoriKN"
        Me.olbl_UketoriKN.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_UketoriKN.Size = New System.Drawing.Size(260, 19)
        Me.olbl_UketoriKN.TabIndex = 18
        Me.olbl_UketoriKN.Text = "ﾔﾏﾀﾞ ﾊﾅｺ"
        '
        'Image1_4
        '
        Me.Image1_4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image1_4.Image = CType(resources.GetObject("Image1_4.Image"), System.Drawing.Image)
        Me.Image1_4.Location = New System.Drawing.Point(461, 28)
        Me.Image1_4.Name = "Image1_4"
        Me.Image1_4.Size = New System.Drawing.Size(24, 24)
        Me.Image1_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image1_4.TabIndex = 60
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
        Me.Image1_3.TabIndex = 61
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
        Me.Image1_2.TabIndex = 62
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
        Me.Image1_1.TabIndex = 63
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
        Me.Image1_0.TabIndex = 64
        Me.Image1_0.TabStop = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(4, 97)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.Size = New System.Drawing.Size(219, 19)
        Me.Label10.TabIndex = 16
        Me.Label10.Text = "振込不能明細（一覧）"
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
        Me.Label4_0.TabIndex = 14
        '
        'odbg_Meisai_M2
        '
        Me.odbg_Meisai_M2.AllowUserToAddRows = False
        Me.odbg_Meisai_M2.AllowUserToDeleteRows = False
        Me.odbg_Meisai_M2.AllowUserToResizeRows = False
        Me.odbg_Meisai_M2.AutoGenerateColumns = False
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.odbg_Meisai_M2.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.odbg_Meisai_M2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.odbg_Meisai_M2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.訂正, Me.状態, Me.振込, Me.取消, Me.振込不能, Me.受取人名カナ, Me.振込金, Me.受取１, Me.受取人番号２, Me.当初会社コード, Me.前振込, Me.入金, Me.被仕向銀行コード, Me.被仕向銀行名カナ, Me.被仕向支店コード, Me.被仕向支店名カナ, Me.科目, Me.出金口座番号, Me.受信, Me.DATA_ID, Me.HEAD_ID, Me.送信HEAD_ID, Me.振込不能事由, Me.当初受取人名カナ, Me.当初被仕向銀行コード, Me.当初被仕向銀行名カナ, Me.当初被仕向支店コード, Me.当初被仕向支店名カナ, Me.当初預金種目, Me.当初口座番号, Me.受取人名ソートカナ, Me.受取人番号１, Me.送信状態, Me.訂正方法, Me.振込日})
        Me.odbg_Meisai_M2.DataSource = Me.odat_Meisai_M2
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.odbg_Meisai_M2.DefaultCellStyle = DataGridViewCellStyle2
        Me.odbg_Meisai_M2.Location = New System.Drawing.Point(12, 171)
        Me.odbg_Meisai_M2.Name = "odbg_Meisai_M2"
        Me.odbg_Meisai_M2.ReadOnly = True
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.WindowText
        Me.odbg_Meisai_M2.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.odbg_Meisai_M2.RowHeadersWidth = 25
        Me.odbg_Meisai_M2.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle4.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.odbg_Meisai_M2.RowsDefaultCellStyle = DataGridViewCellStyle4
        Me.odbg_Meisai_M2.RowTemplate.Height = 21
        Me.odbg_Meisai_M2.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.odbg_Meisai_M2.Size = New System.Drawing.Size(585, 139)
        Me.odbg_Meisai_M2.StandardTab = True
        Me.odbg_Meisai_M2.TabIndex = 0
        '
        '訂正
        '
        Me.訂正.DataPropertyName = "訂正"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        Me.訂正.DefaultCellStyle = DataGridViewCellStyle5
        Me.訂正.HeaderText = "訂正方法"
        Me.訂正.Name = "訂正"
        Me.訂正.ReadOnly = True
        Me.訂正.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.訂正.Width = 78
        '
        '状態
        '
        Me.状態.DataPropertyName = "状態"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        Me.状態.DefaultCellStyle = DataGridViewCellStyle6
        Me.状態.HeaderText = "状態"
        Me.状態.Name = "状態"
        Me.状態.ReadOnly = True
        Me.状態.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.状態.Width = 65
        '
        '振込
        '
        Me.振込.DataPropertyName = "振込"
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        Me.振込.DefaultCellStyle = DataGridViewCellStyle7
        Me.振込.HeaderText = "振込日"
        Me.振込.Name = "振込"
        Me.振込.ReadOnly = True
        Me.振込.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.振込.Width = 65
        '
        '取消
        '
        Me.取消.DataPropertyName = "取消"
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        Me.取消.DefaultCellStyle = DataGridViewCellStyle8
        Me.取消.HeaderText = "区分"
        Me.取消.Name = "取消"
        Me.取消.ReadOnly = True
        Me.取消.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.取消.Width = 51
        '
        '振込不能
        '
        Me.振込不能.DataPropertyName = "振込不能"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        Me.振込不能.DefaultCellStyle = DataGridViewCellStyle9
        Me.振込不能.HeaderText = "振込不能事由"
        Me.振込不能.Name = "振込不能"
        Me.振込不能.ReadOnly = True
        Me.振込不能.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.振込不能.Width = 130
        '
        '受取人名カナ
        '
        Me.受取人名カナ.DataPropertyName = "受取人名カナ"
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        Me.受取人名カナ.DefaultCellStyle = DataGridViewCellStyle10
        Me.受取人名カナ.HeaderText = "受取人名"
        Me.受取人名カナ.Name = "受取人名カナ"
        Me.受取人名カナ.ReadOnly = True
        Me.受取人名カナ.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.受取人名カナ.Width = 145
        '
        '振込金
        '
        Me.振込金.DataPropertyName = "振込金"
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        DataGridViewCellStyle11.Format = "#,##0円"
        Me.振込金.DefaultCellStyle = DataGridViewCellStyle11
        Me.振込金.HeaderText = "振込金額"
        Me.振込金.Name = "振込金"
        Me.振込金.ReadOnly = True
        Me.振込金.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.振込金.Width = 144
        '
        '受取１
        '
        Me.受取１.DataPropertyName = "受取１"
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        Me.受取１.DefaultCellStyle = DataGridViewCellStyle12
        Me.受取１.HeaderText = "受取人番号１"
        Me.受取１.Name = "受取１"
        Me.受取１.ReadOnly = True
        Me.受取１.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.受取１.Width = 115
        '
        '受取人番号２
        '
        Me.受取人番号２.DataPropertyName = "受取人番号２"
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        Me.受取人番号２.DefaultCellStyle = DataGridViewCellStyle13
        Me.受取人番号２.HeaderText = "受取人番号２"
        Me.受取人番号２.Name = "受取人番号２"
        Me.受取人番号２.ReadOnly = True
        Me.受取人番号２.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.受取人番号２.Width = 115
        '
        '当初会社コード
        '
        Me.当初会社コード.DataPropertyName = "当初会社コード"
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        Me.当初会社コード.DefaultCellStyle = DataGridViewCellStyle14
        Me.当初会社コード.HeaderText = "当初会社コード"
        Me.当初会社コード.Name = "当初会社コード"
        Me.当初会社コード.ReadOnly = True
        Me.当初会社コード.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.当初会社コード.Width = 133
        '
        '前振込
        '
        Me.前振込.DataPropertyName = "前振込"
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        Me.前振込.DefaultCellStyle = DataGridViewCellStyle15
        Me.前振込.HeaderText = "当初振込日"
        Me.前振込.Name = "前振込"
        Me.前振込.ReadOnly = True
        Me.前振込.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.前振込.Width = 97
        '
        '入金
        '
        Me.入金.DataPropertyName = "入金"
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        Me.入金.DefaultCellStyle = DataGridViewCellStyle16
        Me.入金.HeaderText = "入金日"
        Me.入金.Name = "入金"
        Me.入金.ReadOnly = True
        Me.入金.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.入金.Width = 98
        '
        '被仕向銀行コード
        '
        Me.被仕向銀行コード.DataPropertyName = "被仕向銀行コード"
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        Me.被仕向銀行コード.DefaultCellStyle = DataGridViewCellStyle17
        Me.被仕向銀行コード.HeaderText = "銀行ｺｰﾄﾞ"
        Me.被仕向銀行コード.Name = "被仕向銀行コード"
        Me.被仕向銀行コード.ReadOnly = True
        Me.被仕向銀行コード.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.被仕向銀行コード.Width = 79
        '
        '被仕向銀行名カナ
        '
        Me.被仕向銀行名カナ.DataPropertyName = "被仕向銀行名カナ"
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        Me.被仕向銀行名カナ.DefaultCellStyle = DataGridViewCellStyle18
        Me.被仕向銀行名カナ.HeaderText = "銀行名"
        Me.被仕向銀行名カナ.Name = "被仕向銀行名カナ"
        Me.被仕向銀行名カナ.ReadOnly = True
        Me.被仕向銀行名カナ.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.被仕向銀行名カナ.Width = 79
        '
        '被仕向支店コード
        '
        Me.被仕向支店コード.DataPropertyName = "被仕向支店コード"
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        Me.被仕向支店コード.DefaultCellStyle = DataGridViewCellStyle19
        Me.被仕向支店コード.HeaderText = "支店ｺｰﾄﾞ"
        Me.被仕向支店コード.Name = "被仕向支店コード"
        Me.被仕向支店コード.ReadOnly = True
        Me.被仕向支店コード.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.被仕向支店コード.Width = 79
        '
        '被仕向支店名カナ
        '
        Me.被仕向支店名カナ.DataPropertyName = "被仕向支店名カナ"
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        Me.被仕向支店名カナ.DefaultCellStyle = DataGridViewCellStyle20
        Me.被仕向支店名カナ.HeaderText = "支店名"
        Me.被仕向支店名カナ.Name = "被仕向支店名カナ"
        Me.被仕向支店名カナ.ReadOnly = True
        Me.被仕向支店名カナ.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.被仕向支店名カナ.Width = 88
        '
        '科目
        '
        Me.科目.DataPropertyName = "科目"
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        Me.科目.DefaultCellStyle = DataGridViewCellStyle21
        Me.科目.HeaderText = "科目"
        Me.科目.Name = "科目"
        Me.科目.ReadOnly = True
        Me.科目.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.科目.Width = 70
        '
        '出金口座番号
        '
        Me.出金口座番号.DataPropertyName = "出金口座番号"
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        Me.出金口座番号.DefaultCellStyle = DataGridViewCellStyle22
        Me.出金口座番号.HeaderText = "口座番号"
        Me.出金口座番号.Name = "出金口座番号"
        Me.出金口座番号.ReadOnly = True
        Me.出金口座番号.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.出金口座番号.Width = 97
        '
        '受信
        '
        Me.受信.DataPropertyName = "受信"
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        Me.受信.DefaultCellStyle = DataGridViewCellStyle23
        Me.受信.HeaderText = "受信日時"
        Me.受信.Name = "受信"
        Me.受信.ReadOnly = True
        Me.受信.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.受信.Width = 155
        '
        'DATA_ID
        '
        Me.DATA_ID.DataPropertyName = "DATA_ID"
        Me.DATA_ID.HeaderText = "DATA_ID"
        Me.DATA_ID.Name = "DATA_ID"
        Me.DATA_ID.ReadOnly = True
        Me.DATA_ID.Visible = False
        '
        'HEAD_ID
        '
        Me.HEAD_ID.DataPropertyName = "HEAD_ID"
        Me.HEAD_ID.HeaderText = "HEAD_ID"
        Me.HEAD_ID.Name = "HEAD_ID"
        Me.HEAD_ID.ReadOnly = True
        Me.HEAD_ID.Visible = False
        '
        '送信HEAD_ID
        '
        Me.送信HEAD_ID.DataPropertyName = "送信HEAD_ID"
        Me.送信HEAD_ID.HeaderText = "送信HEAD_ID"
        Me.送信HEAD_ID.Name = "送信HEAD_ID"
        Me.送信HEAD_ID.ReadOnly = True
        Me.送信HEAD_ID.Visible = False
        '
        '振込不能事由
        '
        Me.振込不能事由.DataPropertyName = "振込不能事由"
        Me.振込不能事由.HeaderText = "振込不能事由"
        Me.振込不能事由.Name = "振込不能事由"
        Me.振込不能事由.ReadOnly = True
        Me.振込不能事由.Visible = False
        '
        '当初受取人名カナ
        '
        Me.当初受取人名カナ.DataPropertyName = "当初受取人名カナ"
        Me.当初受取人名カナ.HeaderText = "当初受取人名カナ"
        Me.当初受取人名カナ.Name = "当初受取人名カナ"
        Me.当初受取人名カナ.ReadOnly = True
        Me.当初受取人名カナ.Visible = False
        '
        '当初被仕向銀行コード
        '
        Me.当初被仕向銀行コード.DataPropertyName = "当初被仕向銀行コード"
        Me.当初被仕向銀行コード.HeaderText = "当初被仕向銀行コード"
        Me.当初被仕向銀行コード.Name = "当初被仕向銀行コード"
        Me.当初被仕向銀行コード.ReadOnly = True
        Me.当初被仕向銀行コード.Visible = False
        '
        '当初被仕向銀行名カナ
        '
        Me.当初被仕向銀行名カナ.DataPropertyName = "当初被仕向銀行名カナ"
        Me.当初被仕向銀行名カナ.HeaderText = "当初被仕向銀行名カナ"
        Me.当初被仕向銀行名カナ.Name = "当初被仕向銀行名カナ"
        Me.当初被仕向銀行名カナ.ReadOnly = True
        Me.当初被仕向銀行名カナ.Visible = False
        '
        '当初被仕向支店コード
        '
        Me.当初被仕向支店コード.DataPropertyName = "当初被仕向支店コード"
        Me.当初被仕向支店コード.HeaderText = "当初被仕向支店コード"
        Me.当初被仕向支店コード.Name = "当初被仕向支店コード"
        Me.当初被仕向支店コード.ReadOnly = True
        Me.当初被仕向支店コード.Visible = False
        '
        '当初被仕向支店名カナ
        '
        Me.当初被仕向支店名カナ.DataPropertyName = "当初被仕向支店名カナ"
        Me.当初被仕向支店名カナ.HeaderText = "当初被仕向支店名カナ"
        Me.当初被仕向支店名カナ.Name = "当初被仕向支店名カナ"
        Me.当初被仕向支店名カナ.ReadOnly = True
        Me.当初被仕向支店名カナ.Visible = False
        '
        '当初預金種目
        '
        Me.当初預金種目.DataPropertyName = "当初預金種目"
        Me.当初預金種目.HeaderText = "当初預金種目"
        Me.当初預金種目.Name = "当初預金種目"
        Me.当初預金種目.ReadOnly = True
        Me.当初預金種目.Visible = False
        '
        '当初口座番号
        '
        Me.当初口座番号.DataPropertyName = "当初口座番号"
        Me.当初口座番号.HeaderText = "当初口座番号"
        Me.当初口座番号.Name = "当初口座番号"
        Me.当初口座番号.ReadOnly = True
        Me.当初口座番号.Visible = False
        '
        '受取人名ソートカナ
        '
        Me.受取人名ソートカナ.DataPropertyName = "受取人名ソートカナ"
        Me.受取人名ソートカナ.HeaderText = "受取人名ソートカナ"
        Me.受取人名ソートカナ.Name = "受取人名ソートカナ"
        Me.受取人名ソートカナ.ReadOnly = True
        Me.受取人名ソートカナ.Visible = False
        '
        '受取人番号１
        '
        Me.受取人番号１.DataPropertyName = "受取人番号１"
        Me.受取人番号１.HeaderText = "受取人番号１"
        Me.受取人番号１.Name = "受取人番号１"
        Me.受取人番号１.ReadOnly = True
        Me.受取人番号１.Visible = False
        '
        '送信状態
        '
        Me.送信状態.DataPropertyName = "送信状態"
        Me.送信状態.HeaderText = "送信状態"
        Me.送信状態.Name = "送信状態"
        Me.送信状態.ReadOnly = True
        Me.送信状態.Visible = False
        '
        '訂正方法
        '
        Me.訂正方法.DataPropertyName = "訂正方法"
        Me.訂正方法.HeaderText = "訂正方法"
        Me.訂正方法.Name = "訂正方法"
        Me.訂正方法.ReadOnly = True
        Me.訂正方法.Visible = False
        '
        '振込日
        '
        Me.振込日.DataPropertyName = "振込日"
        Me.振込日.HeaderText = "振込日"
        Me.振込日.Name = "振込日"
        Me.振込日.ReadOnly = True
        Me.振込日.Visible = False
        '
        'FM_IRM02
        '
        Me.AcceptButton = Me.ocsc_ToolButton_0
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(632, 458)
        Me.Controls.Add(Me.olbl_OutKozaNo)
        Me.Controls.Add(Me.olbl_Kamoku)
        Me.Controls.Add(Me.olbl_BranchKN)
        Me.Controls.Add(Me.olbl_UketoriNo1)
        Me.Controls.Add(Me.olbl_BankKN)
        Me.Controls.Add(Me.olbl_UketoriKN)
        Me.Controls.Add(Me.ocmd_GamenStatus_0)
        Me.Controls.Add(Me.ocsc_ToolButton_5)
        Me.Controls.Add(Me.ocsc_ToolButton_6)
        Me.Controls.Add(Me.ocsc_ToolButton_4)
        Me.Controls.Add(Me.ocmd_GamenStatus_5)
        Me.Controls.Add(Me.ocmd_GamenStatus_4)
        Me.Controls.Add(Me.ocmd_GamenStatus_3)
        Me.Controls.Add(Me.ocmd_GamenStatus_2)
        Me.Controls.Add(Me.ocmd_GamenStatus_1)
        Me.Controls.Add(Me.otxt_WakuMeisai)
        Me.Controls.Add(Me.ocsc_ToolButton0_0)
        Me.Controls.Add(Me.ocsc_ToolButton_3)
        Me.Controls.Add(Me.ocsc_ToolButton_2)
        Me.Controls.Add(Me.ocsc_ToolButton_1)
        Me.Controls.Add(Me.ocsc_ToolButton_0)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.olbl_Futotu_1)
        Me.Controls.Add(Me.olbl_Futotu_3)
        Me.Controls.Add(Me.olbl_Futotu_2)
        Me.Controls.Add(Me.olbl_Futotu_0)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label2_7)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label2_4)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2_3)
        Me.Controls.Add(Me.Label2_11)
        Me.Controls.Add(Me.Label2_8)
        Me.Controls.Add(Me.Label2_0)
        Me.Controls.Add(Me.Label2_2)
        Me.Controls.Add(Me.Label2_1)
        Me.Controls.Add(Me.olbl_FurikomiFnou)
        Me.Controls.Add(Me.Label2_16)
        Me.Controls.Add(Me.olbl_FurikomiGaku)
        Me.Controls.Add(Me.Label5_2)
        Me.Controls.Add(Me.Label2_6)
        Me.Controls.Add(Me.Label2_28)
        Me.Controls.Add(Me.Label2_10)
        Me.Controls.Add(Me.olbl_UketoriNo2)
        Me.Controls.Add(Me.Image1_4)
        Me.Controls.Add(Me.Image1_3)
        Me.Controls.Add(Me.Image1_2)
        Me.Controls.Add(Me.Image1_1)
        Me.Controls.Add(Me.Image1_0)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label4_0)
        Me.Controls.Add(Me.MainMenu1)
        Me.Controls.Add(Me.odbg_Meisai_M2)
        Me.Controls.Add(Me.Picture1)
        Me.Controls.Add(Me.Label1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Location = New System.Drawing.Point(120, 160)
        Me.Name = "FM_IRM02"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "振込らくらく訂正（総合振込）：振込不能明細訂正"
        Me.MainMenu1.ResumeLayout(False)
        Me.MainMenu1.PerformLayout()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Frame1.ResumeLayout(False)
        Me.Frame1.PerformLayout()
        CType(Me.Image1_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image1_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image1_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image1_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.odbg_Meisai_M2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.odat_Meisai_M2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.odat_Joho_M2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
