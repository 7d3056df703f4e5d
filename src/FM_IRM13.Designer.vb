<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class FM_IRM13
#Region "Windows フォーム デザイナで生成されたコード "

    <System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
        MyBase.New()
        'この呼び出しは、Windows フォーム デザイナで必要です。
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

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer
    Public ToolTip1 As System.Windows.Forms.ToolTip
    Private ADOBind_odat_Ichiran_IRS52 As Microsoft.VisualBasic.Compatibility.VB6.MBindingCollection
    Public WithEvents m_M5_Print As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents m_Kugiri1 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents m_G As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents m_End As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents m_File As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MainMenu1 As System.Windows.Forms.MenuStrip
    Public WithEvents Label3 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents opit_Print As System.Windows.Forms.Panel
    Public WithEvents ocmd_GamenStatus_2 As System.Windows.Forms.Button
    Public WithEvents ocmd_GamenStatus_5 As System.Windows.Forms.Button
    Public WithEvents ocmd_GamenStatus_0 As System.Windows.Forms.Button
    Public WithEvents ocmd_GamenStatus_1 As System.Windows.Forms.Button
    Public WithEvents ocmd_GamenStatus_3 As System.Windows.Forms.Button
    Public WithEvents ocmd_GamenStatus_4 As System.Windows.Forms.Button
    Public WithEvents otxt_WakuMeisai As PCBank.FBWCommon.Controls.ftrTextBox
    Public WithEvents ocsc_ToolButton0_0 As System.Windows.Forms.Button
    Public WithEvents ocsc_ToolButton_1 As System.Windows.Forms.Button
    Public WithEvents ocsc_ToolButton_0 As System.Windows.Forms.Button
    Public WithEvents Picture1 As System.Windows.Forms.PictureBox
    Public WithEvents Image1_4 As System.Windows.Forms.PictureBox
    Public WithEvents olbl_FurikomiGaku As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_Kensu As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label2_2 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label2_19 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label2_10 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label2_11 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label2_12 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label2_13 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label2_14 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_FurikomiNin As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_CompanyCD As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_FurikomiBi As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label1 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label2_3 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label4 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Image1_3 As System.Windows.Forms.PictureBox
    Public WithEvents Image1_2 As System.Windows.Forms.PictureBox
    Public WithEvents Image1_1 As System.Windows.Forms.PictureBox
    Public WithEvents Image1_0 As System.Windows.Forms.PictureBox
    '
    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FM_IRM13))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ocsc_ToolButton0_0 = New System.Windows.Forms.Button()
        Me.ocsc_ToolButton_1 = New System.Windows.Forms.Button()
        Me.ocsc_ToolButton_0 = New System.Windows.Forms.Button()
        Me.MainMenu1 = New System.Windows.Forms.MenuStrip()
        Me.m_File = New System.Windows.Forms.ToolStripMenuItem()
        Me.m_M5_Print = New System.Windows.Forms.ToolStripMenuItem()
        Me.m_Kugiri1 = New System.Windows.Forms.ToolStripSeparator()
        Me.m_G = New System.Windows.Forms.ToolStripMenuItem()
        Me.m_End = New System.Windows.Forms.ToolStripMenuItem()
        Me.opit_Print = New System.Windows.Forms.Panel()
        Me.Label3 = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.ocmd_GamenStatus_2 = New System.Windows.Forms.Button()
        Me.ocmd_GamenStatus_5 = New System.Windows.Forms.Button()
        Me.ocmd_GamenStatus_0 = New System.Windows.Forms.Button()
        Me.ocmd_GamenStatus_1 = New System.Windows.Forms.Button()
        Me.ocmd_GamenStatus_3 = New System.Windows.Forms.Button()
        Me.ocmd_GamenStatus_4 = New System.Windows.Forms.Button()
        Me.otxt_WakuMeisai = New PCBank.FBWCommon.Controls.ftrTextBox()
        Me.Picture1 = New System.Windows.Forms.PictureBox()
        Me.Image1_4 = New System.Windows.Forms.PictureBox()
        Me.olbl_FurikomiGaku = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.olbl_Kensu = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.Label2_2 = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.Label2_19 = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.Label2_10 = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.Label2_11 = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.Label2_12 = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.Label2_13 = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.Label2_14 = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.olbl_FurikomiNin = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.olbl_CompanyCD = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.olbl_FurikomiBi = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.Label1 = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.Label2_3 = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.Label4 = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.Image1_3 = New System.Windows.Forms.PictureBox()
        Me.Image1_2 = New System.Windows.Forms.PictureBox()
        Me.Image1_1 = New System.Windows.Forms.PictureBox()
        Me.Image1_0 = New System.Windows.Forms.PictureBox()
        Me.odbg_Ichiran_IRS52 = New System.Windows.Forms.DataGridView()
        Me.ID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.受取人名カナ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.振込金額 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.受取人番号１ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.受取人番号２ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.依頼人番号 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.依頼人明細 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.付加 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ＥＤＩ明細 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.被仕向銀行コード = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.被仕向銀行名カナ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.被仕向支店コード = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.被仕向支店名カナ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.科目 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.口座番号 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.振込区分 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.預金種目 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.顧客コード１ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.顧客コード２ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.振込指定区分 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.識別コード = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.odat_Ichiran_IRS52 = New System.Windows.Forms.BindingSource(Me.components)
        Me.MainMenu1.SuspendLayout()
        Me.opit_Print.SuspendLayout()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image1_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image1_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image1_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image1_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.odbg_Ichiran_IRS52, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.odat_Ichiran_IRS52, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.ocsc_ToolButton0_0.TabIndex = 6
        Me.ocsc_ToolButton0_0.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.ocsc_ToolButton0_0, "メニューへ")
        Me.ocsc_ToolButton0_0.UseVisualStyleBackColor = False
        '
        'ocsc_ToolButton_1
        '
        Me.ocsc_ToolButton_1.BackColor = System.Drawing.SystemColors.Control
        Me.ocsc_ToolButton_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocsc_ToolButton_1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ocsc_ToolButton_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocsc_ToolButton_1.Image = CType(resources.GetObject("ocsc_ToolButton_1.Image"), System.Drawing.Image)
        Me.ocsc_ToolButton_1.Location = New System.Drawing.Point(410, 61)
        Me.ocsc_ToolButton_1.Name = "ocsc_ToolButton_1"
        Me.ocsc_ToolButton_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocsc_ToolButton_1.Size = New System.Drawing.Size(35, 35)
        Me.ocsc_ToolButton_1.TabIndex = 1
        Me.ocsc_ToolButton_1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.ocsc_ToolButton_1, "プリント")
        Me.ocsc_ToolButton_1.UseVisualStyleBackColor = False
        '
        'ocsc_ToolButton_0
        '
        Me.ocsc_ToolButton_0.BackColor = System.Drawing.SystemColors.Control
        Me.ocsc_ToolButton_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocsc_ToolButton_0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ocsc_ToolButton_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocsc_ToolButton_0.Image = CType(resources.GetObject("ocsc_ToolButton_0.Image"), System.Drawing.Image)
        Me.ocsc_ToolButton_0.Location = New System.Drawing.Point(445, 61)
        Me.ocsc_ToolButton_0.Name = "ocsc_ToolButton_0"
        Me.ocsc_ToolButton_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocsc_ToolButton_0.Size = New System.Drawing.Size(35, 35)
        Me.ocsc_ToolButton_0.TabIndex = 2
        Me.ocsc_ToolButton_0.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.ocsc_ToolButton_0, "前画面へ")
        Me.ocsc_ToolButton_0.UseVisualStyleBackColor = False
        '
        'MainMenu1
        '
        Me.MainMenu1.BackColor = System.Drawing.SystemColors.Menu
        Me.MainMenu1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.m_File})
        Me.MainMenu1.Location = New System.Drawing.Point(0, 0)
        Me.MainMenu1.Name = "MainMenu1"
        Me.MainMenu1.Size = New System.Drawing.Size(632, 24)
        Me.MainMenu1.TabIndex = 34
        '
        'm_File
        '
        Me.m_File.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.m_M5_Print, Me.m_Kugiri1, Me.m_G, Me.m_End})
        Me.m_File.Name = "m_File"
        Me.m_File.Size = New System.Drawing.Size(63, 20)
        Me.m_File.Text = "ﾌｧｲﾙ(&F)"
        '
        'm_M5_Print
        '
        Me.m_M5_Print.Name = "m_M5_Print"
        Me.m_M5_Print.Size = New System.Drawing.Size(136, 22)
        Me.m_M5_Print.Text = "印刷(&P)"
        '
        'm_Kugiri1
        '
        Me.m_Kugiri1.Name = "m_Kugiri1"
        Me.m_Kugiri1.Size = New System.Drawing.Size(133, 6)
        '
        'm_G
        '
        Me.m_G.Name = "m_G"
        Me.m_G.Size = New System.Drawing.Size(136, 22)
        Me.m_G.Text = "戻る(&R)"
        '
        'm_End
        '
        Me.m_End.Name = "m_End"
        Me.m_End.Size = New System.Drawing.Size(136, 22)
        Me.m_End.Text = "メニューへ(&X)"
        '
        'opit_Print
        '
        Me.opit_Print.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.opit_Print.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.opit_Print.Controls.Add(Me.Label3)
        Me.opit_Print.Cursor = System.Windows.Forms.Cursors.Default
        Me.opit_Print.Enabled = False
        Me.opit_Print.ForeColor = System.Drawing.SystemColors.ControlText
        Me.opit_Print.Location = New System.Drawing.Point(144, 288)
        Me.opit_Print.Name = "opit_Print"
        Me.opit_Print.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.opit_Print.Size = New System.Drawing.Size(267, 134)
        Me.opit_Print.TabIndex = 27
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
        Me.Label3.TabIndex = 28
        Me.Label3.Text = "印刷中です。"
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
        Me.ocmd_GamenStatus_2.TabIndex = 25
        Me.ocmd_GamenStatus_2.Text = "確認"
        Me.ocmd_GamenStatus_2.UseVisualStyleBackColor = False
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
        Me.ocmd_GamenStatus_5.TabIndex = 3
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
        Me.ocmd_GamenStatus_0.TabIndex = 4
        Me.ocmd_GamenStatus_0.Text = "振込不能情報"
        Me.ocmd_GamenStatus_0.UseVisualStyleBackColor = False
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
        Me.ocmd_GamenStatus_1.TabIndex = 7
        Me.ocmd_GamenStatus_1.Text = "内容訂正"
        Me.ocmd_GamenStatus_1.UseVisualStyleBackColor = False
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
        Me.ocmd_GamenStatus_4.TabIndex = 8
        Me.ocmd_GamenStatus_4.TabStop = False
        Me.ocmd_GamenStatus_4.Text = "照会"
        Me.ocmd_GamenStatus_4.UseVisualStyleBackColor = False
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
        Me.otxt_WakuMeisai.TabIndex = 9
        Me.otxt_WakuMeisai.TabStop = False
        '
        'Picture1
        '
        Me.Picture1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Picture1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Picture1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture1.Enabled = False
        Me.Picture1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture1.Location = New System.Drawing.Point(8, 216)
        Me.Picture1.Name = "Picture1"
        Me.Picture1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture1.Size = New System.Drawing.Size(617, 217)
        Me.Picture1.TabIndex = 26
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
        Me.Image1_4.TabIndex = 29
        Me.Image1_4.TabStop = False
        '
        'olbl_FurikomiGaku
        '
        Me.olbl_FurikomiGaku.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_FurikomiGaku.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_FurikomiGaku.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_FurikomiGaku.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_FurikomiGaku.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_FurikomiGaku.Location = New System.Drawing.Point(316, 170)
        Me.olbl_FurikomiGaku.Name = "olbl_FurikomiGaku"
        Me.olbl_FurikomiGaku.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_FurikomiGaku.Size = New System.Drawing.Size(141, 23)
        Me.olbl_FurikomiGaku.TabIndex = 24
        Me.olbl_FurikomiGaku.Text = "3,000,000"
        Me.olbl_FurikomiGaku.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'olbl_Kensu
        '
        Me.olbl_Kensu.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_Kensu.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_Kensu.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_Kensu.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_Kensu.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_Kensu.Location = New System.Drawing.Point(316, 144)
        Me.olbl_Kensu.Name = "olbl_Kensu"
        Me.olbl_Kensu.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_Kensu.Size = New System.Drawing.Size(68, 23)
        Me.olbl_Kensu.TabIndex = 23
        Me.olbl_Kensu.Text = "3"
        Me.olbl_Kensu.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2_2
        '
        Me.Label2_2.BackColor = System.Drawing.Color.Transparent
        Me.Label2_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_2.Location = New System.Drawing.Point(249, 148)
        Me.Label2_2.Name = "Label2_2"
        Me.Label2_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_2.Size = New System.Drawing.Size(62, 17)
        Me.Label2_2.TabIndex = 22
        Me.Label2_2.Text = "件数"
        Me.Label2_2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2_19
        '
        Me.Label2_19.AutoSize = True
        Me.Label2_19.BackColor = System.Drawing.Color.Transparent
        Me.Label2_19.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_19.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_19.Location = New System.Drawing.Point(240, 172)
        Me.Label2_19.Name = "Label2_19"
        Me.Label2_19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_19.Size = New System.Drawing.Size(71, 15)
        Me.Label2_19.TabIndex = 21
        Me.Label2_19.Text = "振込金額"
        Me.Label2_19.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2_10
        '
        Me.Label2_10.BackColor = System.Drawing.Color.Transparent
        Me.Label2_10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_10.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_10.Location = New System.Drawing.Point(378, 148)
        Me.Label2_10.Name = "Label2_10"
        Me.Label2_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_10.Size = New System.Drawing.Size(23, 17)
        Me.Label2_10.TabIndex = 20
        Me.Label2_10.Text = "件"
        Me.Label2_10.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2_11
        '
        Me.Label2_11.BackColor = System.Drawing.Color.Transparent
        Me.Label2_11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_11.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_11.Location = New System.Drawing.Point(454, 173)
        Me.Label2_11.Name = "Label2_11"
        Me.Label2_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_11.Size = New System.Drawing.Size(23, 17)
        Me.Label2_11.TabIndex = 19
        Me.Label2_11.Text = "円"
        Me.Label2_11.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2_12
        '
        Me.Label2_12.BackColor = System.Drawing.Color.Transparent
        Me.Label2_12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_12.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_12.Location = New System.Drawing.Point(26, 174)
        Me.Label2_12.Name = "Label2_12"
        Me.Label2_12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_12.Size = New System.Drawing.Size(96, 17)
        Me.Label2_12.TabIndex = 18
        Me.Label2_12.Text = "振込日"
        Me.Label2_12.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2_13
        '
        Me.Label2_13.BackColor = System.Drawing.Color.Transparent
        Me.Label2_13.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_13.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_13.Location = New System.Drawing.Point(26, 147)
        Me.Label2_13.Name = "Label2_13"
        Me.Label2_13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_13.Size = New System.Drawing.Size(96, 17)
        Me.Label2_13.TabIndex = 17
        Me.Label2_13.Text = "会社コード"
        Me.Label2_13.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2_14
        '
        Me.Label2_14.BackColor = System.Drawing.Color.Transparent
        Me.Label2_14.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_14.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_14.Location = New System.Drawing.Point(16, 121)
        Me.Label2_14.Name = "Label2_14"
        Me.Label2_14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_14.Size = New System.Drawing.Size(106, 20)
        Me.Label2_14.TabIndex = 16
        Me.Label2_14.Text = "振込依頼人名"
        Me.Label2_14.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'olbl_FurikomiNin
        '
        Me.olbl_FurikomiNin.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_FurikomiNin.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_FurikomiNin.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_FurikomiNin.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_FurikomiNin.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_FurikomiNin.Location = New System.Drawing.Point(126, 118)
        Me.olbl_FurikomiNin.Name = "olbl_FurikomiNin"
        Me.olbl_FurikomiNin.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_FurikomiNin.Size = New System.Drawing.Size(340, 23)
        Me.olbl_FurikomiNin.TabIndex = 15
        Me.olbl_FurikomiNin.Text = "ｶ) ｻﾝﾌﾟﾙ"
        '
        'olbl_CompanyCD
        '
        Me.olbl_CompanyCD.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_CompanyCD.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_CompanyCD.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_CompanyCD.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_CompanyCD.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_CompanyCD.Location = New System.Drawing.Point(126, 144)
        Me.olbl_CompanyCD.Name = "olbl_CompanyCD"
        Me.olbl_CompanyCD.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_CompanyCD.Size = New System.Drawing.Size(96, 23)
        Me.olbl_CompanyCD.TabIndex = 14
        Me.olbl_CompanyCD.Text = "1234567890"
        '
        'olbl_FurikomiBi
        '
        Me.olbl_FurikomiBi.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_FurikomiBi.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_FurikomiBi.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_FurikomiBi.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_FurikomiBi.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_FurikomiBi.Location = New System.Drawing.Point(126, 170)
        Me.olbl_FurikomiBi.Name = "olbl_FurikomiBi"
        Me.olbl_FurikomiBi.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_FurikomiBi.Size = New System.Drawing.Size(66, 23)
        Me.olbl_FurikomiBi.TabIndex = 13
        Me.olbl_FurikomiBi.Text = "10/26"
        Me.olbl_FurikomiBi.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(8, 85)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(195, 25)
        Me.Label1.TabIndex = 12
        Me.Label1.Text = "照会結果明細一覧"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label2_3
        '
        Me.Label2_3.AutoSize = True
        Me.Label2_3.BackColor = System.Drawing.Color.Transparent
        Me.Label2_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_3.Location = New System.Drawing.Point(12, 200)
        Me.Label2_3.Name = "Label2_3"
        Me.Label2_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_3.Size = New System.Drawing.Size(169, 15)
        Me.Label2_3.TabIndex = 11
        Me.Label2_3.Text = "送信済 振込明細一覧"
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
        Me.Label4.TabIndex = 10
        '
        'Image1_3
        '
        Me.Image1_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image1_3.Image = CType(resources.GetObject("Image1_3.Image"), System.Drawing.Image)
        Me.Image1_3.Location = New System.Drawing.Point(302, 25)
        Me.Image1_3.Name = "Image1_3"
        Me.Image1_3.Size = New System.Drawing.Size(32, 32)
        Me.Image1_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image1_3.TabIndex = 30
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
        Me.Image1_2.TabIndex = 31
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
        Me.Image1_1.TabIndex = 32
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
        Me.Image1_0.TabIndex = 33
        Me.Image1_0.TabStop = False
        '
        'odbg_Ichiran_IRS52
        '
        Me.odbg_Ichiran_IRS52.AllowUserToAddRows = False
        Me.odbg_Ichiran_IRS52.AllowUserToDeleteRows = False
        Me.odbg_Ichiran_IRS52.AllowUserToResizeRows = False
        Me.odbg_Ichiran_IRS52.AutoGenerateColumns = False
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.odbg_Ichiran_IRS52.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.odbg_Ichiran_IRS52.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.odbg_Ichiran_IRS52.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ID, Me.受取人名カナ, Me.振込金額, Me.受取人番号１, Me.受取人番号２, Me.依頼人番号, Me.依頼人明細, Me.付加, Me.ＥＤＩ明細, Me.被仕向銀行コード, Me.被仕向銀行名カナ, Me.被仕向支店コード, Me.被仕向支店名カナ, Me.科目, Me.口座番号, Me.振込区分, Me.DID, Me.預金種目, Me.顧客コード１, Me.顧客コード２, Me.振込指定区分, Me.識別コード})
        Me.odbg_Ichiran_IRS52.DataSource = Me.odat_Ichiran_IRS52
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.odbg_Ichiran_IRS52.DefaultCellStyle = DataGridViewCellStyle2
        Me.odbg_Ichiran_IRS52.Location = New System.Drawing.Point(16, 229)
        Me.odbg_Ichiran_IRS52.Name = "odbg_Ichiran_IRS52"
        Me.odbg_Ichiran_IRS52.ReadOnly = True
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.WindowText
        Me.odbg_Ichiran_IRS52.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.odbg_Ichiran_IRS52.RowHeadersWidth = 25
        Me.odbg_Ichiran_IRS52.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle4.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.odbg_Ichiran_IRS52.RowsDefaultCellStyle = DataGridViewCellStyle4
        Me.odbg_Ichiran_IRS52.RowTemplate.Height = 21
        Me.odbg_Ichiran_IRS52.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.odbg_Ichiran_IRS52.Size = New System.Drawing.Size(597, 198)
        Me.odbg_Ichiran_IRS52.StandardTab = True
        Me.odbg_Ichiran_IRS52.TabIndex = 0
        '
        'ID
        '
        Me.ID.DataPropertyName = "ID"
        Me.ID.HeaderText = "ID"
        Me.ID.Name = "ID"
        Me.ID.ReadOnly = True
        Me.ID.Visible = False
        '
        '受取人名カナ
        '
        Me.受取人名カナ.DataPropertyName = "受取人名カナ"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        Me.受取人名カナ.DefaultCellStyle = DataGridViewCellStyle5
        Me.受取人名カナ.HeaderText = "受取人名"
        Me.受取人名カナ.Name = "受取人名カナ"
        Me.受取人名カナ.ReadOnly = True
        Me.受取人名カナ.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.受取人名カナ.Width = 306
        '
        '振込金額
        '
        Me.振込金額.DataPropertyName = "振込金額"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        DataGridViewCellStyle6.Format = "#,##0円"
        Me.振込金額.DefaultCellStyle = DataGridViewCellStyle6
        Me.振込金額.HeaderText = "振込金額"
        Me.振込金額.Name = "振込金額"
        Me.振込金額.ReadOnly = True
        Me.振込金額.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.振込金額.Width = 149
        '
        '受取人番号１
        '
        Me.受取人番号１.DataPropertyName = "受取人番号１"
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        Me.受取人番号１.DefaultCellStyle = DataGridViewCellStyle7
        Me.受取人番号１.HeaderText = "受取人番号１"
        Me.受取人番号１.Name = "受取人番号１"
        Me.受取人番号１.ReadOnly = True
        Me.受取人番号１.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.受取人番号１.Width = 110
        '
        '受取人番号２
        '
        Me.受取人番号２.DataPropertyName = "受取人番号２"
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        Me.受取人番号２.DefaultCellStyle = DataGridViewCellStyle8
        Me.受取人番号２.HeaderText = "受取人番号２"
        Me.受取人番号２.Name = "受取人番号２"
        Me.受取人番号２.ReadOnly = True
        Me.受取人番号２.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.受取人番号２.Width = 110
        '
        '依頼人番号
        '
        Me.依頼人番号.DataPropertyName = "依頼人番号"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        DataGridViewCellStyle9.Format = "##0"
        Me.依頼人番号.DefaultCellStyle = DataGridViewCellStyle9
        Me.依頼人番号.HeaderText = "依頼人番号"
        Me.依頼人番号.Name = "依頼人番号"
        Me.依頼人番号.ReadOnly = True
        Me.依頼人番号.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.依頼人番号.Width = 113
        '
        '依頼人明細
        '
        Me.依頼人明細.DataPropertyName = "依頼人明細"
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        Me.依頼人明細.DefaultCellStyle = DataGridViewCellStyle10
        Me.依頼人明細.HeaderText = "依頼人明細"
        Me.依頼人明細.Name = "依頼人明細"
        Me.依頼人明細.ReadOnly = True
        Me.依頼人明細.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.依頼人明細.Width = 212
        '
        '付加
        '
        Me.付加.DataPropertyName = "付加"
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        Me.付加.DefaultCellStyle = DataGridViewCellStyle11
        Me.付加.HeaderText = "付加"
        Me.付加.Name = "付加"
        Me.付加.ReadOnly = True
        Me.付加.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.付加.Width = 50
        '
        'ＥＤＩ明細
        '
        Me.ＥＤＩ明細.DataPropertyName = "ＥＤＩ明細"
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        Me.ＥＤＩ明細.DefaultCellStyle = DataGridViewCellStyle12
        Me.ＥＤＩ明細.HeaderText = "ＥＤＩ明細"
        Me.ＥＤＩ明細.Name = "ＥＤＩ明細"
        Me.ＥＤＩ明細.ReadOnly = True
        Me.ＥＤＩ明細.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ＥＤＩ明細.Width = 212
        '
        '被仕向銀行コード
        '
        Me.被仕向銀行コード.DataPropertyName = "被仕向銀行コード"
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        Me.被仕向銀行コード.DefaultCellStyle = DataGridViewCellStyle13
        Me.被仕向銀行コード.HeaderText = "銀行ｺｰﾄﾞ"
        Me.被仕向銀行コード.Name = "被仕向銀行コード"
        Me.被仕向銀行コード.ReadOnly = True
        Me.被仕向銀行コード.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.被仕向銀行コード.Width = 78
        '
        '被仕向銀行名カナ
        '
        Me.被仕向銀行名カナ.DataPropertyName = "被仕向銀行名カナ"
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        Me.被仕向銀行名カナ.DefaultCellStyle = DataGridViewCellStyle14
        Me.被仕向銀行名カナ.HeaderText = "銀行名"
        Me.被仕向銀行名カナ.Name = "被仕向銀行名カナ"
        Me.被仕向銀行名カナ.ReadOnly = True
        Me.被仕向銀行名カナ.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.被仕向銀行名カナ.Width = 110
        '
        '被仕向支店コード
        '
        Me.被仕向支店コード.DataPropertyName = "被仕向支店コード"
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        Me.被仕向支店コード.DefaultCellStyle = DataGridViewCellStyle15
        Me.被仕向支店コード.HeaderText = "支店ｺｰﾄﾞ"
        Me.被仕向支店コード.Name = "被仕向支店コード"
        Me.被仕向支店コード.ReadOnly = True
        Me.被仕向支店コード.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.被仕向支店コード.Width = 78
        '
        '被仕向支店名カナ
        '
        Me.被仕向支店名カナ.DataPropertyName = "被仕向支店名カナ"
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        Me.被仕向支店名カナ.DefaultCellStyle = DataGridViewCellStyle16
        Me.被仕向支店名カナ.HeaderText = "支店名"
        Me.被仕向支店名カナ.Name = "被仕向支店名カナ"
        Me.被仕向支店名カナ.ReadOnly = True
        Me.被仕向支店名カナ.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.被仕向支店名カナ.Width = 146
        '
        '科目
        '
        Me.科目.DataPropertyName = "科目"
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        Me.科目.DefaultCellStyle = DataGridViewCellStyle17
        Me.科目.HeaderText = "科目"
        Me.科目.Name = "科目"
        Me.科目.ReadOnly = True
        Me.科目.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.科目.Width = 59
        '
        '口座番号
        '
        Me.口座番号.DataPropertyName = "口座番号"
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        Me.口座番号.DefaultCellStyle = DataGridViewCellStyle18
        Me.口座番号.HeaderText = "口座番号"
        Me.口座番号.Name = "口座番号"
        Me.口座番号.ReadOnly = True
        Me.口座番号.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.口座番号.Width = 86
        '
        '振込区分
        '
        Me.振込区分.DataPropertyName = "振込区分"
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        Me.振込区分.DefaultCellStyle = DataGridViewCellStyle19
        Me.振込区分.HeaderText = "取扱"
        Me.振込区分.Name = "振込区分"
        Me.振込区分.ReadOnly = True
        Me.振込区分.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.振込区分.Width = 50
        '
        'DID
        '
        Me.DID.DataPropertyName = "DID"
        Me.DID.HeaderText = "DID"
        Me.DID.Name = "DID"
        Me.DID.ReadOnly = True
        Me.DID.Visible = False
        '
        '預金種目
        '
        Me.預金種目.DataPropertyName = "預金種目"
        Me.預金種目.HeaderText = "預金種目"
        Me.預金種目.Name = "預金種目"
        Me.預金種目.ReadOnly = True
        Me.預金種目.Visible = False
        '
        '顧客コード１
        '
        Me.顧客コード１.DataPropertyName = "顧客コード１"
        Me.顧客コード１.HeaderText = "顧客コード１"
        Me.顧客コード１.Name = "顧客コード１"
        Me.顧客コード１.ReadOnly = True
        Me.顧客コード１.Visible = False
        '
        '顧客コード２
        '
        Me.顧客コード２.DataPropertyName = "顧客コード２"
        Me.顧客コード２.HeaderText = "顧客コード２"
        Me.顧客コード２.Name = "顧客コード２"
        Me.顧客コード２.ReadOnly = True
        Me.顧客コード２.Visible = False
        '
        '振込指定区分
        '
        Me.振込指定区分.DataPropertyName = "振込指定区分"
        Me.振込指定区分.HeaderText = "振込指定区分"
        Me.振込指定区分.Name = "振込指定区分"
        Me.振込指定区分.ReadOnly = True
        Me.振込指定区分.Visible = False
        '
        '識別コード
        '
        Me.識別コード.DataPropertyName = "識別コード"
        Me.識別コード.HeaderText = "識別コード"
        Me.識別コード.Name = "識別コード"
        Me.識別コード.ReadOnly = True
        Me.識別コード.Visible = False
        '
        'FM_IRM13
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(632, 458)
        Me.Controls.Add(Me.odbg_Ichiran_IRS52)
        Me.Controls.Add(Me.opit_Print)
        Me.Controls.Add(Me.ocmd_GamenStatus_2)
        Me.Controls.Add(Me.ocmd_GamenStatus_5)
        Me.Controls.Add(Me.ocmd_GamenStatus_0)
        Me.Controls.Add(Me.ocmd_GamenStatus_1)
        Me.Controls.Add(Me.ocmd_GamenStatus_3)
        Me.Controls.Add(Me.ocmd_GamenStatus_4)
        Me.Controls.Add(Me.otxt_WakuMeisai)
        Me.Controls.Add(Me.ocsc_ToolButton0_0)
        Me.Controls.Add(Me.ocsc_ToolButton_1)
        Me.Controls.Add(Me.ocsc_ToolButton_0)
        Me.Controls.Add(Me.Picture1)
        Me.Controls.Add(Me.Image1_4)
        Me.Controls.Add(Me.olbl_FurikomiGaku)
        Me.Controls.Add(Me.olbl_Kensu)
        Me.Controls.Add(Me.Label2_2)
        Me.Controls.Add(Me.Label2_19)
        Me.Controls.Add(Me.Label2_10)
        Me.Controls.Add(Me.Label2_11)
        Me.Controls.Add(Me.Label2_12)
        Me.Controls.Add(Me.Label2_13)
        Me.Controls.Add(Me.Label2_14)
        Me.Controls.Add(Me.olbl_FurikomiNin)
        Me.Controls.Add(Me.olbl_CompanyCD)
        Me.Controls.Add(Me.olbl_FurikomiBi)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2_3)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Image1_3)
        Me.Controls.Add(Me.Image1_2)
        Me.Controls.Add(Me.Image1_1)
        Me.Controls.Add(Me.Image1_0)
        Me.Controls.Add(Me.MainMenu1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Location = New System.Drawing.Point(43, 104)
        Me.Name = "FM_IRM13"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "振込らくらく訂正（総合振込）：照会結果明細一覧"
        Me.MainMenu1.ResumeLayout(False)
        Me.MainMenu1.PerformLayout()
        Me.opit_Print.ResumeLayout(False)
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image1_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image1_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image1_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image1_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.odbg_Ichiran_IRS52, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.odat_Ichiran_IRS52, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents odbg_Ichiran_IRS52 As System.Windows.Forms.DataGridView
    Friend WithEvents odat_Ichiran_IRS52 As System.Windows.Forms.BindingSource
    Friend WithEvents ID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 受取人名カナ As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 振込金額 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 受取人番号１ As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 受取人番号２ As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 依頼人番号 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 依頼人明細 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 付加 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ＥＤＩ明細 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 被仕向銀行コード As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 被仕向銀行名カナ As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 被仕向支店コード As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 被仕向支店名カナ As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 科目 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 口座番号 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 振込区分 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 預金種目 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 顧客コード１ As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 顧客コード２ As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 振込指定区分 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 識別コード As System.Windows.Forms.DataGridViewTextBoxColumn
#End Region
End Class
