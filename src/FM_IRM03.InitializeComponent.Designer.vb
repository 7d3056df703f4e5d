Partial Class FM_IRM03
    Inherits PCBank.FBWCommon.BaseForm
#Region "Windows フォーム デザイナで生成されたコード "
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FM_IRM03))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ocsc_ToolButton_8 = New System.Windows.Forms.Button()
        Me.ocsc_ToolButton_7 = New System.Windows.Forms.Button()
        Me.ocsc_ToolButton_6 = New System.Windows.Forms.Button()
        Me.ocsc_ToolButton_4 = New System.Windows.Forms.Button()
        Me.ocsc_ToolButton_5 = New System.Windows.Forms.Button()
        Me.ocsc_ToolButton_9 = New System.Windows.Forms.Button()
        Me.ocsc_ToolButton_1 = New System.Windows.Forms.Button()
        Me.ocsc_ToolButton_2 = New System.Windows.Forms.Button()
        Me.ocsc_ToolButton_0 = New System.Windows.Forms.Button()
        Me.ocsc_ToolButton_3 = New System.Windows.Forms.Button()
        Me.MainMenu1 = New System.Windows.Forms.MenuStrip()
        Me.m_File_1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.m_M2_Save = New System.Windows.Forms.ToolStripMenuItem()
        Me.m_Kugiri1 = New System.Windows.Forms.ToolStripSeparator()
        Me.m_M2_Ichiran = New System.Windows.Forms.ToolStripMenuItem()
        Me.m_Exit = New System.Windows.Forms.ToolStripMenuItem()
        Me.m_Edit = New System.Windows.Forms.ToolStripMenuItem()
        Me.m_M2_Delete = New System.Windows.Forms.ToolStripMenuItem()
        Me.m_Kugiri3 = New System.Windows.Forms.ToolStripSeparator()
        Me.m_M2_Search = New System.Windows.Forms.ToolStripMenuItem()
        Me.m_M2_First = New System.Windows.Forms.ToolStripMenuItem()
        Me.m_M2_Prev = New System.Windows.Forms.ToolStripMenuItem()
        Me.m_M2_Next = New System.Windows.Forms.ToolStripMenuItem()
        Me.m_M2_Last = New System.Windows.Forms.ToolStripMenuItem()
        Me.Frame1 = New System.Windows.Forms.GroupBox()
        Me.Label6 = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.Label8 = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.Label7 = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.Label5_1 = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.Label14 = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.Label2_14 = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.Label2_12 = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.Label2_0 = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.Label2_3 = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.ocbo_Teisei = New PCBank.FBWCommon.Controls.ftrComboBox()
        Me.otxt_ShiteiD = New PCBank.FBWCommon.Controls.ftrTextBox()
        Me.otxt_ShiteiM = New PCBank.FBWCommon.Controls.ftrTextBox()
        Me.ocmd_Koza = New System.Windows.Forms.Button()
        Me.odat_Joho_M21 = New System.Windows.Forms.BindingSource(Me.components)
        Me.odat_Meisai_M21 = New System.Windows.Forms.BindingSource(Me.components)
        Me.ocmd_GamenStatus_5 = New System.Windows.Forms.Button()
        Me.ocmd_GamenStatus_0 = New System.Windows.Forms.Button()
        Me.ocmd_GamenStatus_1 = New System.Windows.Forms.Button()
        Me.ocmd_GamenStatus_2 = New System.Windows.Forms.Button()
        Me.ocmd_GamenStatus_3 = New System.Windows.Forms.Button()
        Me.ocmd_GamenStatus_4 = New System.Windows.Forms.Button()
        Me.otxt_BranchCD = New PCBank.FBWCommon.Controls.ftrTextBox()
        Me.otxt_BankCD = New PCBank.FBWCommon.Controls.ftrTextBox()
        Me.otxt_BranchKN = New PCBank.FBWCommon.Controls.ftrTextBox()
        Me.otxt_BankKN = New PCBank.FBWCommon.Controls.ftrTextBox()
        Me.otxt_InKozaNo = New PCBank.FBWCommon.Controls.ftrTextBox()
        Me.ocbo_Kamoku = New PCBank.FBWCommon.Controls.ftrComboBox()
        Me.otxt_UketoriKN = New PCBank.FBWCommon.Controls.ftrTextBox()
        Me.otxt_WakuMeisai = New PCBank.FBWCommon.Controls.ftrTextBox()
        Me.ocsc_ToolButton0_0 = New System.Windows.Forms.Button()
        Me.olbl_Torikesi = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.olbl_TousyoKaisya = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.Label2_18 = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.olbl_TousyoFurikomi = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.Label2_15 = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.olbl_SousinZyoutai = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.Label4 = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.olbl_Furikomi_2 = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.olbl_Furikomi_1 = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.Label2_4 = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.olbl_UketoriKN = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.olbl_BranchKN = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.olbl_BranchCD = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.olbl_BankKN = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.olbl_BankCD = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.olbl_Kamoku = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.olbl_Toriatukai = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.olbl_UketoriNo2 = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.olbl_UketoriNo1 = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.Image1_1 = New System.Windows.Forms.PictureBox()
        Me.Label2_10 = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.Label2_28 = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.Label2_17 = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.Label2_6 = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.Label5_2 = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.olbl_FurikomiGaku = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.Image1_4 = New System.Windows.Forms.PictureBox()
        Me.Image1_3 = New System.Windows.Forms.PictureBox()
        Me.Image1_2 = New System.Windows.Forms.PictureBox()
        Me.Image1_0 = New System.Windows.Forms.PictureBox()
        Me.Label10 = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.olbl_InKozaNo = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.Label2_16 = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.olbl_Furikomi_0 = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.olbl_FurikomiFunou = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.Label2_1 = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.Label2_2 = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.Label2_7 = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.Label2_8 = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.Label2_11 = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.Label11 = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.MainMenu1.SuspendLayout()
        Me.Frame1.SuspendLayout()
        CType(Me.odat_Joho_M21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.odat_Meisai_M21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image1_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image1_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image1_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image1_0, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ocsc_ToolButton_8
        '
        Me.ocsc_ToolButton_8.BackColor = System.Drawing.SystemColors.Control
        Me.ocsc_ToolButton_8.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocsc_ToolButton_8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ocsc_ToolButton_8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocsc_ToolButton_8.Image = CType(resources.GetObject("ocsc_ToolButton_8.Image"), System.Drawing.Image)
        Me.ocsc_ToolButton_8.Location = New System.Drawing.Point(520, 224)
        Me.ocsc_ToolButton_8.Name = "ocsc_ToolButton_8"
        Me.ocsc_ToolButton_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocsc_ToolButton_8.Size = New System.Drawing.Size(35, 35)
        Me.ocsc_ToolButton_8.TabIndex = 2
        Me.ocsc_ToolButton_8.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.ocsc_ToolButton_8, "カレンダー")
        Me.ocsc_ToolButton_8.UseVisualStyleBackColor = False
        Me.ocsc_ToolButton_8.Visible = False
        '
        'ocsc_ToolButton_7
        '
        Me.ocsc_ToolButton_7.BackColor = System.Drawing.SystemColors.Control
        Me.ocsc_ToolButton_7.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocsc_ToolButton_7.Font = New System.Drawing.Font("Arial", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ocsc_ToolButton_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocsc_ToolButton_7.Image = CType(resources.GetObject("ocsc_ToolButton_7.Image"), System.Drawing.Image)
        Me.ocsc_ToolButton_7.Location = New System.Drawing.Point(385, 61)
        Me.ocsc_ToolButton_7.Name = "ocsc_ToolButton_7"
        Me.ocsc_ToolButton_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocsc_ToolButton_7.Size = New System.Drawing.Size(35, 35)
        Me.ocsc_ToolButton_7.TabIndex = 19
        Me.ocsc_ToolButton_7.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.ocsc_ToolButton_7, "最終明細")
        Me.ocsc_ToolButton_7.UseVisualStyleBackColor = False
        '
        'ocsc_ToolButton_6
        '
        Me.ocsc_ToolButton_6.BackColor = System.Drawing.SystemColors.Control
        Me.ocsc_ToolButton_6.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocsc_ToolButton_6.Font = New System.Drawing.Font("Arial", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ocsc_ToolButton_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocsc_ToolButton_6.Image = CType(resources.GetObject("ocsc_ToolButton_6.Image"), System.Drawing.Image)
        Me.ocsc_ToolButton_6.Location = New System.Drawing.Point(350, 61)
        Me.ocsc_ToolButton_6.Name = "ocsc_ToolButton_6"
        Me.ocsc_ToolButton_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocsc_ToolButton_6.Size = New System.Drawing.Size(35, 35)
        Me.ocsc_ToolButton_6.TabIndex = 18
        Me.ocsc_ToolButton_6.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.ocsc_ToolButton_6, "次明細")
        Me.ocsc_ToolButton_6.UseVisualStyleBackColor = False
        '
        'ocsc_ToolButton_4
        '
        Me.ocsc_ToolButton_4.BackColor = System.Drawing.SystemColors.Control
        Me.ocsc_ToolButton_4.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocsc_ToolButton_4.Font = New System.Drawing.Font("Arial", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ocsc_ToolButton_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocsc_ToolButton_4.Image = CType(resources.GetObject("ocsc_ToolButton_4.Image"), System.Drawing.Image)
        Me.ocsc_ToolButton_4.Location = New System.Drawing.Point(280, 61)
        Me.ocsc_ToolButton_4.Name = "ocsc_ToolButton_4"
        Me.ocsc_ToolButton_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocsc_ToolButton_4.Size = New System.Drawing.Size(35, 35)
        Me.ocsc_ToolButton_4.TabIndex = 16
        Me.ocsc_ToolButton_4.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.ocsc_ToolButton_4, "先頭明細")
        Me.ocsc_ToolButton_4.UseVisualStyleBackColor = False
        '
        'ocsc_ToolButton_5
        '
        Me.ocsc_ToolButton_5.BackColor = System.Drawing.SystemColors.Control
        Me.ocsc_ToolButton_5.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocsc_ToolButton_5.Font = New System.Drawing.Font("Arial", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ocsc_ToolButton_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocsc_ToolButton_5.Image = CType(resources.GetObject("ocsc_ToolButton_5.Image"), System.Drawing.Image)
        Me.ocsc_ToolButton_5.Location = New System.Drawing.Point(315, 61)
        Me.ocsc_ToolButton_5.Name = "ocsc_ToolButton_5"
        Me.ocsc_ToolButton_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocsc_ToolButton_5.Size = New System.Drawing.Size(35, 35)
        Me.ocsc_ToolButton_5.TabIndex = 17
        Me.ocsc_ToolButton_5.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.ocsc_ToolButton_5, "前明細")
        Me.ocsc_ToolButton_5.UseVisualStyleBackColor = False
        '
        'ocsc_ToolButton_9
        '
        Me.ocsc_ToolButton_9.BackColor = System.Drawing.SystemColors.Control
        Me.ocsc_ToolButton_9.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocsc_ToolButton_9.Font = New System.Drawing.Font("Arial", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ocsc_ToolButton_9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocsc_ToolButton_9.Image = CType(resources.GetObject("ocsc_ToolButton_9.Image"), System.Drawing.Image)
        Me.ocsc_ToolButton_9.Location = New System.Drawing.Point(520, 324)
        Me.ocsc_ToolButton_9.Name = "ocsc_ToolButton_9"
        Me.ocsc_ToolButton_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocsc_ToolButton_9.Size = New System.Drawing.Size(35, 35)
        Me.ocsc_ToolButton_9.TabIndex = 5
        Me.ocsc_ToolButton_9.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.ocsc_ToolButton_9, "金融機関検索")
        Me.ocsc_ToolButton_9.UseVisualStyleBackColor = False
        '
        'ocsc_ToolButton_1
        '
        Me.ocsc_ToolButton_1.BackColor = System.Drawing.SystemColors.Control
        Me.ocsc_ToolButton_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocsc_ToolButton_1.Font = New System.Drawing.Font("Arial", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ocsc_ToolButton_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocsc_ToolButton_1.Image = CType(resources.GetObject("ocsc_ToolButton_1.Image"), System.Drawing.Image)
        Me.ocsc_ToolButton_1.Location = New System.Drawing.Point(175, 61)
        Me.ocsc_ToolButton_1.Name = "ocsc_ToolButton_1"
        Me.ocsc_ToolButton_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocsc_ToolButton_1.Size = New System.Drawing.Size(35, 35)
        Me.ocsc_ToolButton_1.TabIndex = 13
        Me.ocsc_ToolButton_1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.ocsc_ToolButton_1, "一覧へ")
        Me.ocsc_ToolButton_1.UseVisualStyleBackColor = False
        '
        'ocsc_ToolButton_2
        '
        Me.ocsc_ToolButton_2.BackColor = System.Drawing.SystemColors.Control
        Me.ocsc_ToolButton_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocsc_ToolButton_2.Font = New System.Drawing.Font("Arial", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ocsc_ToolButton_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocsc_ToolButton_2.Image = CType(resources.GetObject("ocsc_ToolButton_2.Image"), System.Drawing.Image)
        Me.ocsc_ToolButton_2.Location = New System.Drawing.Point(210, 61)
        Me.ocsc_ToolButton_2.Name = "ocsc_ToolButton_2"
        Me.ocsc_ToolButton_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocsc_ToolButton_2.Size = New System.Drawing.Size(35, 35)
        Me.ocsc_ToolButton_2.TabIndex = 14
        Me.ocsc_ToolButton_2.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.ocsc_ToolButton_2, "削除")
        Me.ocsc_ToolButton_2.UseVisualStyleBackColor = False
        '
        'ocsc_ToolButton_0
        '
        Me.ocsc_ToolButton_0.BackColor = System.Drawing.SystemColors.Control
        Me.ocsc_ToolButton_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocsc_ToolButton_0.Font = New System.Drawing.Font("Arial", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ocsc_ToolButton_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocsc_ToolButton_0.Image = CType(resources.GetObject("ocsc_ToolButton_0.Image"), System.Drawing.Image)
        Me.ocsc_ToolButton_0.Location = New System.Drawing.Point(140, 61)
        Me.ocsc_ToolButton_0.Name = "ocsc_ToolButton_0"
        Me.ocsc_ToolButton_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocsc_ToolButton_0.Size = New System.Drawing.Size(35, 35)
        Me.ocsc_ToolButton_0.TabIndex = 12
        Me.ocsc_ToolButton_0.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.ocsc_ToolButton_0, "保存")
        Me.ocsc_ToolButton_0.UseVisualStyleBackColor = False
        '
        'ocsc_ToolButton_3
        '
        Me.ocsc_ToolButton_3.BackColor = System.Drawing.SystemColors.Control
        Me.ocsc_ToolButton_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocsc_ToolButton_3.Font = New System.Drawing.Font("Arial", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ocsc_ToolButton_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocsc_ToolButton_3.Image = CType(resources.GetObject("ocsc_ToolButton_3.Image"), System.Drawing.Image)
        Me.ocsc_ToolButton_3.Location = New System.Drawing.Point(245, 61)
        Me.ocsc_ToolButton_3.Name = "ocsc_ToolButton_3"
        Me.ocsc_ToolButton_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocsc_ToolButton_3.Size = New System.Drawing.Size(35, 35)
        Me.ocsc_ToolButton_3.TabIndex = 15
        Me.ocsc_ToolButton_3.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.ocsc_ToolButton_3, "検索")
        Me.ocsc_ToolButton_3.UseVisualStyleBackColor = False
        '
        'MainMenu1
        '
        Me.MainMenu1.BackColor = System.Drawing.SystemColors.Menu
        Me.MainMenu1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.m_File_1, Me.m_Edit})
        Me.MainMenu1.Location = New System.Drawing.Point(0, 0)
        Me.MainMenu1.Name = "MainMenu1"
        Me.MainMenu1.Size = New System.Drawing.Size(632, 24)
        Me.MainMenu1.TabIndex = 80
        '
        'm_File_1
        '
        Me.m_File_1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.m_M2_Save, Me.m_Kugiri1, Me.m_M2_Ichiran, Me.m_Exit})
        Me.m_File_1.Name = "m_File_1"
        Me.m_File_1.Size = New System.Drawing.Size(60, 20)
        Me.m_File_1.Text = "ﾌｧｲﾙ(&F)"
        '
        'm_M2_Save
        '
        Me.m_M2_Save.Name = "m_M2_Save"
        Me.m_M2_Save.Size = New System.Drawing.Size(130, 22)
        Me.m_M2_Save.Text = "保存(&S)"
        '
        'm_Kugiri1
        '
        Me.m_Kugiri1.Name = "m_Kugiri1"
        Me.m_Kugiri1.Size = New System.Drawing.Size(127, 6)
        '
        'm_M2_Ichiran
        '
        Me.m_M2_Ichiran.Name = "m_M2_Ichiran"
        Me.m_M2_Ichiran.Size = New System.Drawing.Size(130, 22)
        Me.m_M2_Ichiran.Text = "一覧へ(&B)"
        '
        'm_Exit
        '
        Me.m_Exit.Name = "m_Exit"
        Me.m_Exit.Size = New System.Drawing.Size(130, 22)
        Me.m_Exit.Text = "メニューへ(&X)"
        '
        'm_Edit
        '
        Me.m_Edit.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.m_M2_Delete, Me.m_Kugiri3, Me.m_M2_Search, Me.m_M2_First, Me.m_M2_Prev, Me.m_M2_Next, Me.m_M2_Last})
        Me.m_Edit.Name = "m_Edit"
        Me.m_Edit.Size = New System.Drawing.Size(56, 20)
        Me.m_Edit.Text = "編集(&E)"
        '
        'm_M2_Delete
        '
        Me.m_M2_Delete.Name = "m_M2_Delete"
        Me.m_M2_Delete.Size = New System.Drawing.Size(172, 22)
        Me.m_M2_Delete.Text = "削除(&D)"
        '
        'm_Kugiri3
        '
        Me.m_Kugiri3.Name = "m_Kugiri3"
        Me.m_Kugiri3.Size = New System.Drawing.Size(169, 6)
        '
        'm_M2_Search
        '
        Me.m_M2_Search.Name = "m_M2_Search"
        Me.m_M2_Search.Size = New System.Drawing.Size(172, 22)
        Me.m_M2_Search.Text = "検索(&F)"
        '
        'm_M2_First
        '
        Me.m_M2_First.Name = "m_M2_First"
        Me.m_M2_First.Size = New System.Drawing.Size(172, 22)
        Me.m_M2_First.Text = "先頭の明細へ(&B)"
        '
        'm_M2_Prev
        '
        Me.m_M2_Prev.Name = "m_M2_Prev"
        Me.m_M2_Prev.Size = New System.Drawing.Size(172, 22)
        Me.m_M2_Prev.Text = "一つ前の明細へ(&P)"
        '
        'm_M2_Next
        '
        Me.m_M2_Next.Name = "m_M2_Next"
        Me.m_M2_Next.Size = New System.Drawing.Size(172, 22)
        Me.m_M2_Next.Text = "一つ後ろの明細へ(&N)"
        '
        'm_M2_Last
        '
        Me.m_M2_Last.Name = "m_M2_Last"
        Me.m_M2_Last.Size = New System.Drawing.Size(172, 22)
        Me.m_M2_Last.Text = "最終の明細へ(&L)"
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Frame1.Controls.Add(Me.Label6)
        Me.Frame1.Controls.Add(Me.Label8)
        Me.Frame1.Controls.Add(Me.Label7)
        Me.Frame1.Controls.Add(Me.Label5_1)
        Me.Frame1.Controls.Add(Me.Label14)
        Me.Frame1.Controls.Add(Me.Label2_14)
        Me.Frame1.Controls.Add(Me.Label2_12)
        Me.Frame1.Controls.Add(Me.Label2_0)
        Me.Frame1.Controls.Add(Me.Label2_3)
        Me.Frame1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Frame1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(6, 128)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(595, 44)
        Me.Frame1.TabIndex = 58
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "返却資金入金口座情報"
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
        Me.Label6.TabIndex = 60
        Me.Label6.Text = "ｺｳｼﾕｳ"
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.SystemColors.Control
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(256, 15)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(42, 23)
        Me.Label8.TabIndex = 64
        Me.Label8.Text = "別段"
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.SystemColors.Control
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(370, 15)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(66, 23)
        Me.Label7.TabIndex = 61
        Me.Label7.Text = "999999"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopRight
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
        Me.Label5_1.TabIndex = 59
        Me.Label5_1.Text = "397"
        Me.Label5_1.TextAlign = System.Drawing.ContentAlignment.TopRight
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
        Me.Label14.TabIndex = 67
        Me.Label14.Text = "1234567890"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.TopRight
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
        Me.Label2_14.TabIndex = 66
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
        Me.Label2_12.TabIndex = 65
        Me.Label2_12.Text = "口座番号"
        Me.Label2_12.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2_0
        '
        Me.Label2_0.AutoSize = True
        Me.Label2_0.BackColor = System.Drawing.Color.Transparent
        Me.Label2_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_0.Location = New System.Drawing.Point(218, 18)
        Me.Label2_0.Name = "Label2_0"
        Me.Label2_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_0.Size = New System.Drawing.Size(39, 15)
        Me.Label2_0.TabIndex = 63
        Me.Label2_0.Text = "科目"
        Me.Label2_0.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2_3
        '
        Me.Label2_3.AutoSize = True
        Me.Label2_3.BackColor = System.Drawing.Color.Transparent
        Me.Label2_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_3.Location = New System.Drawing.Point(2, 18)
        Me.Label2_3.Name = "Label2_3"
        Me.Label2_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_3.Size = New System.Drawing.Size(39, 15)
        Me.Label2_3.TabIndex = 62
        Me.Label2_3.Text = "支店"
        '
        'ocbo_Teisei
        '
        Me.ocbo_Teisei.BackColor = System.Drawing.Color.White
        Me.ocbo_Teisei.ComboReadOnly = False
        Me.ocbo_Teisei.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocbo_Teisei.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ocbo_Teisei.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ocbo_Teisei.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ocbo_Teisei.Items.AddRange(New Object() {"再振込", "組戻し", "手作業", "保留"})
        Me.ocbo_Teisei.Location = New System.Drawing.Point(128, 232)
        Me.ocbo_Teisei.Name = "ocbo_Teisei"
        Me.ocbo_Teisei.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocbo_Teisei.Size = New System.Drawing.Size(84, 24)
        Me.ocbo_Teisei.TabIndex = 57
        '
        'otxt_ShiteiD
        '
        Me.otxt_ShiteiD.AcceptsReturn = True
        Me.otxt_ShiteiD.BackColor = System.Drawing.SystemColors.Window
        Me.otxt_ShiteiD.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.otxt_ShiteiD.DisabledChangeColor = True
        Me.otxt_ShiteiD.Enabled = False
        Me.otxt_ShiteiD.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.otxt_ShiteiD.ForeColor = System.Drawing.SystemColors.WindowText
        Me.otxt_ShiteiD.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.otxt_ShiteiD.Location = New System.Drawing.Point(467, 230)
        Me.otxt_ShiteiD.MaxLength = 2
        Me.otxt_ShiteiD.Name = "otxt_ShiteiD"
        Me.otxt_ShiteiD.Offset = New System.Drawing.Point(0, 0)
        Me.otxt_ShiteiD.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.otxt_ShiteiD.Size = New System.Drawing.Size(25, 23)
        Me.otxt_ShiteiD.TabIndex = 1
        Me.otxt_ShiteiD.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.otxt_ShiteiD.Visible = False
        '
        'otxt_ShiteiM
        '
        Me.otxt_ShiteiM.AcceptsReturn = True
        Me.otxt_ShiteiM.BackColor = System.Drawing.SystemColors.Window
        Me.otxt_ShiteiM.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.otxt_ShiteiM.DisabledChangeColor = True
        Me.otxt_ShiteiM.Enabled = False
        Me.otxt_ShiteiM.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.otxt_ShiteiM.ForeColor = System.Drawing.SystemColors.WindowText
        Me.otxt_ShiteiM.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.otxt_ShiteiM.Location = New System.Drawing.Point(418, 230)
        Me.otxt_ShiteiM.MaxLength = 2
        Me.otxt_ShiteiM.Name = "otxt_ShiteiM"
        Me.otxt_ShiteiM.Offset = New System.Drawing.Point(0, 0)
        Me.otxt_ShiteiM.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.otxt_ShiteiM.Size = New System.Drawing.Size(25, 23)
        Me.otxt_ShiteiM.TabIndex = 0
        Me.otxt_ShiteiM.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.otxt_ShiteiM.Visible = False
        '
        'ocmd_Koza
        '
        Me.ocmd_Koza.BackColor = System.Drawing.SystemColors.Control
        Me.ocmd_Koza.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocmd_Koza.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ocmd_Koza.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocmd_Koza.Location = New System.Drawing.Point(220, 232)
        Me.ocmd_Koza.Name = "ocmd_Koza"
        Me.ocmd_Koza.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocmd_Koza.Size = New System.Drawing.Size(89, 25)
        Me.ocmd_Koza.TabIndex = 3
        Me.ocmd_Koza.Text = "口座一覧"
        Me.ocmd_Koza.UseVisualStyleBackColor = False
        Me.ocmd_Koza.Visible = False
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
        Me.ocmd_GamenStatus_5.TabIndex = 23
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
        Me.ocmd_GamenStatus_0.TabIndex = 24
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
        Me.ocmd_GamenStatus_1.TabIndex = 41
        Me.ocmd_GamenStatus_1.TabStop = False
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
        Me.ocmd_GamenStatus_2.TabIndex = 20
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
        Me.ocmd_GamenStatus_3.TabIndex = 21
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
        Me.ocmd_GamenStatus_4.TabIndex = 22
        Me.ocmd_GamenStatus_4.Text = "照会"
        Me.ocmd_GamenStatus_4.UseVisualStyleBackColor = False
        '
        'otxt_BranchCD
        '
        Me.otxt_BranchCD.AcceptsReturn = True
        Me.otxt_BranchCD.BackColor = System.Drawing.Color.White
        Me.otxt_BranchCD.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.otxt_BranchCD.DisabledChangeColor = True
        Me.otxt_BranchCD.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.otxt_BranchCD.ForeColor = System.Drawing.SystemColors.WindowText
        Me.otxt_BranchCD.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.otxt_BranchCD.Location = New System.Drawing.Point(341, 340)
        Me.otxt_BranchCD.MaxLength = 3
        Me.otxt_BranchCD.Name = "otxt_BranchCD"
        Me.otxt_BranchCD.Offset = New System.Drawing.Point(0, 0)
        Me.otxt_BranchCD.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.otxt_BranchCD.Size = New System.Drawing.Size(41, 23)
        Me.otxt_BranchCD.TabIndex = 8
        Me.otxt_BranchCD.Text = "397"
        '
        'otxt_BankCD
        '
        Me.otxt_BankCD.AcceptsReturn = True
        Me.otxt_BankCD.BackColor = System.Drawing.Color.White
        Me.otxt_BankCD.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.otxt_BankCD.DisabledChangeColor = True
        Me.otxt_BankCD.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.otxt_BankCD.ForeColor = System.Drawing.SystemColors.WindowText
        Me.otxt_BankCD.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.otxt_BankCD.Location = New System.Drawing.Point(128, 340)
        Me.otxt_BankCD.MaxLength = 4
        Me.otxt_BankCD.Name = "otxt_BankCD"
        Me.otxt_BankCD.Offset = New System.Drawing.Point(0, 0)
        Me.otxt_BankCD.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.otxt_BankCD.Size = New System.Drawing.Size(41, 23)
        Me.otxt_BankCD.TabIndex = 6
        Me.otxt_BankCD.Text = "0009"
        '
        'otxt_BranchKN
        '
        Me.otxt_BranchKN.AcceptsReturn = True
        Me.otxt_BranchKN.BackColor = System.Drawing.SystemColors.Window
        Me.otxt_BranchKN.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.otxt_BranchKN.DisabledChangeColor = True
        Me.otxt_BranchKN.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.otxt_BranchKN.ForeColor = System.Drawing.SystemColors.WindowText
        Me.otxt_BranchKN.ImeMode = System.Windows.Forms.ImeMode.KatakanaHalf
        Me.otxt_BranchKN.Location = New System.Drawing.Point(384, 340)
        Me.otxt_BranchKN.MaxLength = 15
        Me.otxt_BranchKN.Name = "otxt_BranchKN"
        Me.otxt_BranchKN.Offset = New System.Drawing.Point(0, 0)
        Me.otxt_BranchKN.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.otxt_BranchKN.Size = New System.Drawing.Size(132, 23)
        Me.otxt_BranchKN.TabIndex = 9
        Me.otxt_BranchKN.Text = "ｺｳｼﾕｳ"
        '
        'otxt_BankKN
        '
        Me.otxt_BankKN.AcceptsReturn = True
        Me.otxt_BankKN.BackColor = System.Drawing.SystemColors.Window
        Me.otxt_BankKN.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.otxt_BankKN.DisabledChangeColor = True
        Me.otxt_BankKN.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.otxt_BankKN.ForeColor = System.Drawing.SystemColors.WindowText
        Me.otxt_BankKN.ImeMode = System.Windows.Forms.ImeMode.KatakanaHalf
        Me.otxt_BankKN.Location = New System.Drawing.Point(172, 340)
        Me.otxt_BankKN.MaxLength = 15
        Me.otxt_BankKN.Name = "otxt_BankKN"
        Me.otxt_BankKN.Offset = New System.Drawing.Point(0, 0)
        Me.otxt_BankKN.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.otxt_BankKN.Size = New System.Drawing.Size(132, 23)
        Me.otxt_BankKN.TabIndex = 7
        Me.otxt_BankKN.Text = "ｽﾐﾄﾓ"
        '
        'otxt_InKozaNo
        '
        Me.otxt_InKozaNo.AcceptsReturn = True
        Me.otxt_InKozaNo.BackColor = System.Drawing.Color.White
        Me.otxt_InKozaNo.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.otxt_InKozaNo.DisabledChangeColor = True
        Me.otxt_InKozaNo.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.otxt_InKozaNo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.otxt_InKozaNo.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.otxt_InKozaNo.Location = New System.Drawing.Point(454, 368)
        Me.otxt_InKozaNo.MaxLength = 7
        Me.otxt_InKozaNo.Name = "otxt_InKozaNo"
        Me.otxt_InKozaNo.Offset = New System.Drawing.Point(0, 0)
        Me.otxt_InKozaNo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.otxt_InKozaNo.Size = New System.Drawing.Size(65, 23)
        Me.otxt_InKozaNo.TabIndex = 11
        Me.otxt_InKozaNo.Text = "123456" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.otxt_InKozaNo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ocbo_Kamoku
        '
        Me.ocbo_Kamoku.BackColor = System.Drawing.Color.White
        Me.ocbo_Kamoku.ComboReadOnly = False
        Me.ocbo_Kamoku.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocbo_Kamoku.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ocbo_Kamoku.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ocbo_Kamoku.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ocbo_Kamoku.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.ocbo_Kamoku.Items.AddRange(New Object() {"普通", "当座", "貯蓄", "その他"})
        Me.ocbo_Kamoku.Location = New System.Drawing.Point(216, 368)
        Me.ocbo_Kamoku.Name = "ocbo_Kamoku"
        Me.ocbo_Kamoku.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocbo_Kamoku.Size = New System.Drawing.Size(90, 24)
        Me.ocbo_Kamoku.TabIndex = 10
        '
        'otxt_UketoriKN
        '
        Me.otxt_UketoriKN.AcceptsReturn = True
        Me.otxt_UketoriKN.BackColor = System.Drawing.Color.White
        Me.otxt_UketoriKN.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.otxt_UketoriKN.DisabledChangeColor = True
        Me.otxt_UketoriKN.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.otxt_UketoriKN.ForeColor = System.Drawing.SystemColors.WindowText
        Me.otxt_UketoriKN.ImeMode = System.Windows.Forms.ImeMode.KatakanaHalf
        Me.otxt_UketoriKN.Location = New System.Drawing.Point(128, 288)
        Me.otxt_UketoriKN.MaxLength = 30
        Me.otxt_UketoriKN.Name = "otxt_UketoriKN"
        Me.otxt_UketoriKN.Offset = New System.Drawing.Point(0, 0)
        Me.otxt_UketoriKN.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.otxt_UketoriKN.Size = New System.Drawing.Size(260, 23)
        Me.otxt_UketoriKN.TabIndex = 4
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
        Me.otxt_WakuMeisai.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.otxt_WakuMeisai.Size = New System.Drawing.Size(79, 33)
        Me.otxt_WakuMeisai.TabIndex = 35
        Me.otxt_WakuMeisai.TabStop = False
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
        Me.ocsc_ToolButton0_0.TabIndex = 25
        Me.ocsc_ToolButton0_0.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ocsc_ToolButton0_0.UseVisualStyleBackColor = False
        '
        'olbl_Torikesi
        '
        Me.olbl_Torikesi.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_Torikesi.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_Torikesi.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_Torikesi.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_Torikesi.ForeColor = System.Drawing.Color.Red
        Me.olbl_Torikesi.Location = New System.Drawing.Point(520, 177)
        Me.olbl_Torikesi.Name = "olbl_Torikesi"
        Me.olbl_Torikesi.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_Torikesi.Size = New System.Drawing.Size(57, 22)
        Me.olbl_Torikesi.TabIndex = 74
        Me.olbl_Torikesi.Text = "取消"
        Me.olbl_Torikesi.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.olbl_Torikesi.Visible = False
        '
        'olbl_TousyoKaisya
        '
        Me.olbl_TousyoKaisya.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_TousyoKaisya.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_TousyoKaisya.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_TousyoKaisya.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_TousyoKaisya.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_TousyoKaisya.Location = New System.Drawing.Point(128, 205)
        Me.olbl_TousyoKaisya.Name = "olbl_TousyoKaisya"
        Me.olbl_TousyoKaisya.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_TousyoKaisya.Size = New System.Drawing.Size(91, 22)
        Me.olbl_TousyoKaisya.TabIndex = 73
        Me.olbl_TousyoKaisya.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2_18
        '
        Me.Label2_18.AutoSize = True
        Me.Label2_18.BackColor = System.Drawing.Color.Transparent
        Me.Label2_18.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_18.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_18.Location = New System.Drawing.Point(11, 207)
        Me.Label2_18.Name = "Label2_18"
        Me.Label2_18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_18.Size = New System.Drawing.Size(119, 15)
        Me.Label2_18.TabIndex = 72
        Me.Label2_18.Text = "当初会社コード"
        Me.Label2_18.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'olbl_TousyoFurikomi
        '
        Me.olbl_TousyoFurikomi.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_TousyoFurikomi.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_TousyoFurikomi.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_TousyoFurikomi.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_TousyoFurikomi.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_TousyoFurikomi.Location = New System.Drawing.Point(418, 205)
        Me.olbl_TousyoFurikomi.Name = "olbl_TousyoFurikomi"
        Me.olbl_TousyoFurikomi.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_TousyoFurikomi.Size = New System.Drawing.Size(53, 22)
        Me.olbl_TousyoFurikomi.TabIndex = 71
        Me.olbl_TousyoFurikomi.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2_15
        '
        Me.Label2_15.BackColor = System.Drawing.Color.Transparent
        Me.Label2_15.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_15.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_15.Location = New System.Drawing.Point(328, 207)
        Me.Label2_15.Name = "Label2_15"
        Me.Label2_15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_15.Size = New System.Drawing.Size(84, 17)
        Me.Label2_15.TabIndex = 70
        Me.Label2_15.Text = "当初振込日"
        Me.Label2_15.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'olbl_SousinZyoutai
        '
        Me.olbl_SousinZyoutai.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_SousinZyoutai.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_SousinZyoutai.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_SousinZyoutai.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_SousinZyoutai.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_SousinZyoutai.Location = New System.Drawing.Point(418, 177)
        Me.olbl_SousinZyoutai.Name = "olbl_SousinZyoutai"
        Me.olbl_SousinZyoutai.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_SousinZyoutai.Size = New System.Drawing.Size(57, 22)
        Me.olbl_SousinZyoutai.TabIndex = 69
        Me.olbl_SousinZyoutai.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(364, 179)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(47, 17)
        Me.Label4.TabIndex = 68
        Me.Label4.Text = "状態"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'olbl_Furikomi_2
        '
        Me.olbl_Furikomi_2.BackColor = System.Drawing.Color.Transparent
        Me.olbl_Furikomi_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_Furikomi_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_Furikomi_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_Furikomi_2.Location = New System.Drawing.Point(497, 234)
        Me.olbl_Furikomi_2.Name = "olbl_Furikomi_2"
        Me.olbl_Furikomi_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_Furikomi_2.Size = New System.Drawing.Size(17, 15)
        Me.olbl_Furikomi_2.TabIndex = 56
        Me.olbl_Furikomi_2.Text = "日"
        Me.olbl_Furikomi_2.Visible = False
        '
        'olbl_Furikomi_1
        '
        Me.olbl_Furikomi_1.BackColor = System.Drawing.Color.Transparent
        Me.olbl_Furikomi_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_Furikomi_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_Furikomi_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_Furikomi_1.Location = New System.Drawing.Point(447, 234)
        Me.olbl_Furikomi_1.Name = "olbl_Furikomi_1"
        Me.olbl_Furikomi_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_Furikomi_1.Size = New System.Drawing.Size(17, 15)
        Me.olbl_Furikomi_1.TabIndex = 55
        Me.olbl_Furikomi_1.Text = "月"
        Me.olbl_Furikomi_1.Visible = False
        '
        'Label2_4
        '
        Me.Label2_4.AutoSize = True
        Me.Label2_4.BackColor = System.Drawing.Color.Transparent
        Me.Label2_4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_4.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_4.Location = New System.Drawing.Point(57, 234)
        Me.Label2_4.Name = "Label2_4"
        Me.Label2_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_4.Size = New System.Drawing.Size(71, 15)
        Me.Label2_4.TabIndex = 54
        Me.Label2_4.Text = "訂正方法"
        Me.Label2_4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'olbl_UketoriKN
        '
        Me.olbl_UketoriKN.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_UketoriKN.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_UketoriKN.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_UketoriKN.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_UketoriKN.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_UketoriKN.Location = New System.Drawing.Point(128, 264)
        Me.olbl_UketoriKN.Name = "olbl_UketoriKN"
        Me.olbl_UketoriKN.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_UketoriKN.Size = New System.Drawing.Size(260, 24)
        Me.olbl_UketoriKN.TabIndex = 53
        Me.olbl_UketoriKN.Text = "ｻﾝﾌﾟﾙ ﾀﾛｳ"
        '
        'olbl_BranchKN
        '
        Me.olbl_BranchKN.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_BranchKN.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_BranchKN.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_BranchKN.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_BranchKN.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_BranchKN.Location = New System.Drawing.Point(384, 316)
        Me.olbl_BranchKN.Name = "olbl_BranchKN"
        Me.olbl_BranchKN.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_BranchKN.Size = New System.Drawing.Size(132, 24)
        Me.olbl_BranchKN.TabIndex = 52
        Me.olbl_BranchKN.Text = "ｺｳｼﾕｳ"
        '
        'olbl_BranchCD
        '
        Me.olbl_BranchCD.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_BranchCD.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_BranchCD.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_BranchCD.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_BranchCD.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_BranchCD.Location = New System.Drawing.Point(341, 316)
        Me.olbl_BranchCD.Name = "olbl_BranchCD"
        Me.olbl_BranchCD.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_BranchCD.Size = New System.Drawing.Size(41, 24)
        Me.olbl_BranchCD.TabIndex = 51
        Me.olbl_BranchCD.Text = "397"
        '
        'olbl_BankKN
        '
        Me.olbl_BankKN.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_BankKN.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_BankKN.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_BankKN.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_BankKN.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_BankKN.Location = New System.Drawing.Point(172, 316)
        Me.olbl_BankKN.Name = "olbl_BankKN"
        Me.olbl_BankKN.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_BankKN.Size = New System.Drawing.Size(132, 24)
        Me.olbl_BankKN.TabIndex = 50
        Me.olbl_BankKN.Text = "ｽﾐﾄﾓ"
        '
        'olbl_BankCD
        '
        Me.olbl_BankCD.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_BankCD.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_BankCD.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_BankCD.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_BankCD.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_BankCD.Location = New System.Drawing.Point(128, 316)
        Me.olbl_BankCD.Name = "olbl_BankCD"
        Me.olbl_BankCD.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_BankCD.Size = New System.Drawing.Size(41, 24)
        Me.olbl_BankCD.TabIndex = 49
        Me.olbl_BankCD.Text = "0009"
        '
        'olbl_Kamoku
        '
        Me.olbl_Kamoku.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_Kamoku.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_Kamoku.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_Kamoku.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_Kamoku.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_Kamoku.Location = New System.Drawing.Point(128, 368)
        Me.olbl_Kamoku.Name = "olbl_Kamoku"
        Me.olbl_Kamoku.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_Kamoku.Size = New System.Drawing.Size(81, 24)
        Me.olbl_Kamoku.TabIndex = 48
        Me.olbl_Kamoku.Text = "普通"
        '
        'olbl_Toriatukai
        '
        Me.olbl_Toriatukai.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_Toriatukai.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_Toriatukai.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_Toriatukai.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_Toriatukai.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_Toriatukai.Location = New System.Drawing.Point(384, 397)
        Me.olbl_Toriatukai.Name = "olbl_Toriatukai"
        Me.olbl_Toriatukai.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_Toriatukai.Size = New System.Drawing.Size(54, 24)
        Me.olbl_Toriatukai.TabIndex = 47
        Me.olbl_Toriatukai.Text = "電信"
        Me.olbl_Toriatukai.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'olbl_UketoriNo2
        '
        Me.olbl_UketoriNo2.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_UketoriNo2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_UketoriNo2.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_UketoriNo2.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_UketoriNo2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_UketoriNo2.Location = New System.Drawing.Point(496, 288)
        Me.olbl_UketoriNo2.Name = "olbl_UketoriNo2"
        Me.olbl_UketoriNo2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_UketoriNo2.Size = New System.Drawing.Size(97, 24)
        Me.olbl_UketoriNo2.TabIndex = 46
        Me.olbl_UketoriNo2.Text = "9999999999"
        '
        'olbl_UketoriNo1
        '
        Me.olbl_UketoriNo1.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_UketoriNo1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_UketoriNo1.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_UketoriNo1.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_UketoriNo1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_UketoriNo1.Location = New System.Drawing.Point(496, 264)
        Me.olbl_UketoriNo1.Name = "olbl_UketoriNo1"
        Me.olbl_UketoriNo1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_UketoriNo1.Size = New System.Drawing.Size(97, 24)
        Me.olbl_UketoriNo1.TabIndex = 45
        Me.olbl_UketoriNo1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Image1_1
        '
        Me.Image1_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image1_1.Image = CType(resources.GetObject("Image1_1.Image"), System.Drawing.Image)
        Me.Image1_1.Location = New System.Drawing.Point(108, 25)
        Me.Image1_1.Name = "Image1_1"
        Me.Image1_1.Size = New System.Drawing.Size(32, 32)
        Me.Image1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image1_1.TabIndex = 75
        Me.Image1_1.TabStop = False
        '
        'Label2_10
        '
        Me.Label2_10.AutoSize = True
        Me.Label2_10.BackColor = System.Drawing.Color.Transparent
        Me.Label2_10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_10.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_10.Location = New System.Drawing.Point(87, 372)
        Me.Label2_10.Name = "Label2_10"
        Me.Label2_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_10.Size = New System.Drawing.Size(39, 15)
        Me.Label2_10.TabIndex = 44
        Me.Label2_10.Text = "科目"
        Me.Label2_10.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2_28
        '
        Me.Label2_28.AutoSize = True
        Me.Label2_28.BackColor = System.Drawing.Color.Transparent
        Me.Label2_28.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_28.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_28.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_28.Location = New System.Drawing.Point(398, 290)
        Me.Label2_28.Name = "Label2_28"
        Me.Label2_28.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_28.Size = New System.Drawing.Size(103, 15)
        Me.Label2_28.TabIndex = 43
        Me.Label2_28.Text = "受取人番号２"
        Me.Label2_28.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2_17
        '
        Me.Label2_17.AutoSize = True
        Me.Label2_17.BackColor = System.Drawing.Color.Transparent
        Me.Label2_17.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_17.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_17.Location = New System.Drawing.Point(341, 399)
        Me.Label2_17.Name = "Label2_17"
        Me.Label2_17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_17.Size = New System.Drawing.Size(39, 15)
        Me.Label2_17.TabIndex = 42
        Me.Label2_17.Text = "取扱"
        Me.Label2_17.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2_6
        '
        Me.Label2_6.BackColor = System.Drawing.Color.Transparent
        Me.Label2_6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_6.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_6.Location = New System.Drawing.Point(253, 399)
        Me.Label2_6.Name = "Label2_6"
        Me.Label2_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_6.Size = New System.Drawing.Size(17, 15)
        Me.Label2_6.TabIndex = 40
        Me.Label2_6.Text = "円"
        '
        'Label5_2
        '
        Me.Label5_2.AutoSize = True
        Me.Label5_2.BackColor = System.Drawing.Color.Transparent
        Me.Label5_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5_2.Location = New System.Drawing.Point(56, 399)
        Me.Label5_2.Name = "Label5_2"
        Me.Label5_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5_2.Size = New System.Drawing.Size(71, 15)
        Me.Label5_2.TabIndex = 39
        Me.Label5_2.Text = "振込金額"
        Me.Label5_2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'olbl_FurikomiGaku
        '
        Me.olbl_FurikomiGaku.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_FurikomiGaku.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_FurikomiGaku.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_FurikomiGaku.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_FurikomiGaku.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_FurikomiGaku.Location = New System.Drawing.Point(128, 397)
        Me.olbl_FurikomiGaku.Name = "olbl_FurikomiGaku"
        Me.olbl_FurikomiGaku.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_FurikomiGaku.Size = New System.Drawing.Size(121, 24)
        Me.olbl_FurikomiGaku.TabIndex = 38
        Me.olbl_FurikomiGaku.Text = "5,000,000"
        Me.olbl_FurikomiGaku.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Image1_4
        '
        Me.Image1_4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image1_4.Image = CType(resources.GetObject("Image1_4.Image"), System.Drawing.Image)
        Me.Image1_4.Location = New System.Drawing.Point(461, 28)
        Me.Image1_4.Name = "Image1_4"
        Me.Image1_4.Size = New System.Drawing.Size(24, 24)
        Me.Image1_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image1_4.TabIndex = 76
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
        Me.Image1_3.TabIndex = 77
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
        Me.Image1_2.TabIndex = 78
        Me.Image1_2.TabStop = False
        '
        'Image1_0
        '
        Me.Image1_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image1_0.Image = CType(resources.GetObject("Image1_0.Image"), System.Drawing.Image)
        Me.Image1_0.Location = New System.Drawing.Point(386, 28)
        Me.Image1_0.Name = "Image1_0"
        Me.Image1_0.Size = New System.Drawing.Size(24, 24)
        Me.Image1_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image1_0.TabIndex = 79
        Me.Image1_0.TabStop = False
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.SystemColors.Control
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(0, 57)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.Size = New System.Drawing.Size(640, 4)
        Me.Label10.TabIndex = 36
        '
        'olbl_InKozaNo
        '
        Me.olbl_InKozaNo.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_InKozaNo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_InKozaNo.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_InKozaNo.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_InKozaNo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_InKozaNo.Location = New System.Drawing.Point(384, 368)
        Me.olbl_InKozaNo.Name = "olbl_InKozaNo"
        Me.olbl_InKozaNo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_InKozaNo.Size = New System.Drawing.Size(68, 24)
        Me.olbl_InKozaNo.TabIndex = 34
        Me.olbl_InKozaNo.Text = "123456"
        Me.olbl_InKozaNo.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2_16
        '
        Me.Label2_16.AutoSize = True
        Me.Label2_16.BackColor = System.Drawing.Color.Transparent
        Me.Label2_16.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_16.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_16.Location = New System.Drawing.Point(27, 179)
        Me.Label2_16.Name = "Label2_16"
        Me.Label2_16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_16.Size = New System.Drawing.Size(103, 15)
        Me.Label2_16.TabIndex = 33
        Me.Label2_16.Text = "振込不能事由"
        Me.Label2_16.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'olbl_Furikomi_0
        '
        Me.olbl_Furikomi_0.AutoSize = True
        Me.olbl_Furikomi_0.BackColor = System.Drawing.Color.Transparent
        Me.olbl_Furikomi_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_Furikomi_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_Furikomi_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_Furikomi_0.Location = New System.Drawing.Point(367, 233)
        Me.olbl_Furikomi_0.Name = "olbl_Furikomi_0"
        Me.olbl_Furikomi_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_Furikomi_0.Size = New System.Drawing.Size(55, 15)
        Me.olbl_Furikomi_0.TabIndex = 32
        Me.olbl_Furikomi_0.Text = "振込日"
        Me.olbl_Furikomi_0.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.olbl_Furikomi_0.Visible = False
        '
        'olbl_FurikomiFunou
        '
        Me.olbl_FurikomiFunou.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_FurikomiFunou.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_FurikomiFunou.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_FurikomiFunou.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_FurikomiFunou.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_FurikomiFunou.Location = New System.Drawing.Point(128, 177)
        Me.olbl_FurikomiFunou.Name = "olbl_FurikomiFunou"
        Me.olbl_FurikomiFunou.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_FurikomiFunou.Size = New System.Drawing.Size(242, 24)
        Me.olbl_FurikomiFunou.TabIndex = 31
        Me.olbl_FurikomiFunou.Text = "口座番号相違"
        '
        'Label2_1
        '
        Me.Label2_1.AutoSize = True
        Me.Label2_1.BackColor = System.Drawing.Color.Transparent
        Me.Label2_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_1.Location = New System.Drawing.Point(5, 269)
        Me.Label2_1.Name = "Label2_1"
        Me.Label2_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_1.Size = New System.Drawing.Size(135, 15)
        Me.Label2_1.TabIndex = 30
        Me.Label2_1.Text = "受取人名（カナ）"
        Me.Label2_1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2_2
        '
        Me.Label2_2.AutoSize = True
        Me.Label2_2.BackColor = System.Drawing.Color.Transparent
        Me.Label2_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_2.Location = New System.Drawing.Point(398, 266)
        Me.Label2_2.Name = "Label2_2"
        Me.Label2_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_2.Size = New System.Drawing.Size(103, 15)
        Me.Label2_2.TabIndex = 29
        Me.Label2_2.Text = "受取人番号１"
        Me.Label2_2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2_7
        '
        Me.Label2_7.AutoSize = True
        Me.Label2_7.BackColor = System.Drawing.Color.Transparent
        Me.Label2_7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_7.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_7.Location = New System.Drawing.Point(310, 371)
        Me.Label2_7.Name = "Label2_7"
        Me.Label2_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_7.Size = New System.Drawing.Size(71, 15)
        Me.Label2_7.TabIndex = 28
        Me.Label2_7.Text = "口座番号"
        Me.Label2_7.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2_8
        '
        Me.Label2_8.AutoSize = True
        Me.Label2_8.BackColor = System.Drawing.Color.Transparent
        Me.Label2_8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_8.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_8.Location = New System.Drawing.Point(304, 319)
        Me.Label2_8.Name = "Label2_8"
        Me.Label2_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_8.Size = New System.Drawing.Size(39, 15)
        Me.Label2_8.TabIndex = 27
        Me.Label2_8.Text = "支店"
        Me.Label2_8.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2_11
        '
        Me.Label2_11.AutoSize = True
        Me.Label2_11.BackColor = System.Drawing.Color.Transparent
        Me.Label2_11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_11.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_11.Location = New System.Drawing.Point(89, 320)
        Me.Label2_11.Name = "Label2_11"
        Me.Label2_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_11.Size = New System.Drawing.Size(39, 15)
        Me.Label2_11.TabIndex = 26
        Me.Label2_11.Text = "銀行"
        Me.Label2_11.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label11.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(4, 100)
        Me.Label11.Name = "Label11"
        Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label11.Size = New System.Drawing.Size(211, 23)
        Me.Label11.TabIndex = 37
        Me.Label11.Text = "振込不能明細（個別）"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'FM_IRM03
        '
        Me.AcceptButton = Me.ocsc_ToolButton_0
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(632, 458)
        Me.Controls.Add(Me.olbl_BranchCD)
        Me.Controls.Add(Me.olbl_TousyoKaisya)
        Me.Controls.Add(Me.olbl_UketoriKN)
        Me.Controls.Add(Me.olbl_BankCD)
        Me.Controls.Add(Me.olbl_Kamoku)
        Me.Controls.Add(Me.olbl_FurikomiGaku)
        Me.Controls.Add(Me.olbl_FurikomiFunou)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.ocbo_Teisei)
        Me.Controls.Add(Me.ocsc_ToolButton_8)
        Me.Controls.Add(Me.otxt_ShiteiD)
        Me.Controls.Add(Me.otxt_ShiteiM)
        Me.Controls.Add(Me.ocmd_Koza)
        Me.Controls.Add(Me.ocmd_GamenStatus_5)
        Me.Controls.Add(Me.ocmd_GamenStatus_0)
        Me.Controls.Add(Me.ocmd_GamenStatus_1)
        Me.Controls.Add(Me.ocmd_GamenStatus_2)
        Me.Controls.Add(Me.ocmd_GamenStatus_3)
        Me.Controls.Add(Me.ocmd_GamenStatus_4)
        Me.Controls.Add(Me.otxt_BranchCD)
        Me.Controls.Add(Me.otxt_BankCD)
        Me.Controls.Add(Me.otxt_BranchKN)
        Me.Controls.Add(Me.otxt_BankKN)
        Me.Controls.Add(Me.otxt_InKozaNo)
        Me.Controls.Add(Me.ocbo_Kamoku)
        Me.Controls.Add(Me.otxt_UketoriKN)
        Me.Controls.Add(Me.otxt_WakuMeisai)
        Me.Controls.Add(Me.ocsc_ToolButton_7)
        Me.Controls.Add(Me.ocsc_ToolButton_6)
        Me.Controls.Add(Me.ocsc_ToolButton_4)
        Me.Controls.Add(Me.ocsc_ToolButton_5)
        Me.Controls.Add(Me.ocsc_ToolButton_9)
        Me.Controls.Add(Me.ocsc_ToolButton_1)
        Me.Controls.Add(Me.ocsc_ToolButton_2)
        Me.Controls.Add(Me.ocsc_ToolButton_0)
        Me.Controls.Add(Me.ocsc_ToolButton_3)
        Me.Controls.Add(Me.ocsc_ToolButton0_0)
        Me.Controls.Add(Me.olbl_Torikesi)
        Me.Controls.Add(Me.Label2_18)
        Me.Controls.Add(Me.olbl_TousyoFurikomi)
        Me.Controls.Add(Me.Label2_15)
        Me.Controls.Add(Me.olbl_SousinZyoutai)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.olbl_Furikomi_2)
        Me.Controls.Add(Me.olbl_Furikomi_1)
        Me.Controls.Add(Me.Label2_4)
        Me.Controls.Add(Me.olbl_BranchKN)
        Me.Controls.Add(Me.olbl_BankKN)
        Me.Controls.Add(Me.olbl_Toriatukai)
        Me.Controls.Add(Me.olbl_UketoriNo2)
        Me.Controls.Add(Me.olbl_UketoriNo1)
        Me.Controls.Add(Me.Image1_1)
        Me.Controls.Add(Me.Label2_10)
        Me.Controls.Add(Me.Label2_28)
        Me.Controls.Add(Me.Label2_17)
        Me.Controls.Add(Me.Label2_6)
        Me.Controls.Add(Me.Label5_2)
        Me.Controls.Add(Me.Image1_4)
        Me.Controls.Add(Me.Image1_3)
        Me.Controls.Add(Me.Image1_2)
        Me.Controls.Add(Me.Image1_0)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.olbl_InKozaNo)
        Me.Controls.Add(Me.Label2_16)
        Me.Controls.Add(Me.olbl_Furikomi_0)
        Me.Controls.Add(Me.Label2_1)
        Me.Controls.Add(Me.Label2_2)
        Me.Controls.Add(Me.Label2_7)
        Me.Controls.Add(Me.Label2_8)
        Me.Controls.Add(Me.Label2_11)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.MainMenu1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Location = New System.Drawing.Point(159, 134)
        Me.Name = "FM_IRM03"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "振込らくらく訂正（総合振込）：振込不能明細訂正"
        Me.MainMenu1.ResumeLayout(False)
        Me.MainMenu1.PerformLayout()
        Me.Frame1.ResumeLayout(False)
        Me.Frame1.PerformLayout()
        CType(Me.odat_Joho_M21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.odat_Meisai_M21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image1_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image1_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image1_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image1_0, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region 'Windows フォーム デザイナで生成されたコード 
End Class
