<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FM_IRS11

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
    Private ADOBind_odat_Syousai_S41 As Microsoft.VisualBasic.Compatibility.VB6.MBindingCollection
    Public WithEvents Label2_10 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label5_2 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_FurikomiGaku As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_SoushinKensu As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label6 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label2_11 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Frame1_2 As System.Windows.Forms.GroupBox
    Public WithEvents olbl_BranchCD As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_BankCD As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label2_6 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label2_8 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label2_9 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label2_12 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label2_13 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label2_14 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label2_16 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_BankKJ As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_BranchKJ As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_Kamoku As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_OutKozaNo As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_IraiKJ As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_CompanyCD As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_Furikomibi As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label2_7 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Frame1_0 As System.Windows.Forms.GroupBox
    Public WithEvents ocsc_ToolButton_0 As System.Windows.Forms.Button
    Public WithEvents olbl_SakuseiD As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_SakuseiM As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label2_15 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label2_17 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label2_1 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_FurikomiNaiyo As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label2_5 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_Status As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label2_3 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label1 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Line1 As Microsoft.VisualBasic.PowerPacks.LineShape
    Public WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FM_IRS11))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ocsc_ToolButton_0 = New System.Windows.Forms.Button
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer
        Me.Line1 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.Frame1_2 = New System.Windows.Forms.GroupBox
        Me.Label2_10 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label5_2 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.olbl_FurikomiGaku = New PCBank.FBWCommon.Controls.ftrLabel
        Me.olbl_SoushinKensu = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label6 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label2_11 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Frame1_0 = New System.Windows.Forms.GroupBox
        Me.olbl_BranchCD = New PCBank.FBWCommon.Controls.ftrLabel
        Me.olbl_BankCD = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label2_6 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label2_8 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label2_9 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label2_12 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label2_13 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label2_14 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label2_16 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.olbl_BankKJ = New PCBank.FBWCommon.Controls.ftrLabel
        Me.olbl_BranchKJ = New PCBank.FBWCommon.Controls.ftrLabel
        Me.olbl_Kamoku = New PCBank.FBWCommon.Controls.ftrLabel
        Me.olbl_OutKozaNo = New PCBank.FBWCommon.Controls.ftrLabel
        Me.olbl_IraiKJ = New PCBank.FBWCommon.Controls.ftrLabel
        Me.olbl_CompanyCD = New PCBank.FBWCommon.Controls.ftrLabel
        Me.olbl_Furikomibi = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label2_7 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.olbl_SakuseiD = New PCBank.FBWCommon.Controls.ftrLabel
        Me.olbl_SakuseiM = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label2_15 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label2_17 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label2_1 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.olbl_FurikomiNaiyo = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label2_5 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.olbl_Status = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label2_3 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label1 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.odat_Syousai_S41 = New System.Windows.Forms.BindingSource(Me.components)
        Me.Frame1_2.SuspendLayout()
        Me.Frame1_0.SuspendLayout()
        CType(Me.odat_Syousai_S41, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ocsc_ToolButton_0
        '
        Me.ocsc_ToolButton_0.BackColor = System.Drawing.SystemColors.Control
        Me.ocsc_ToolButton_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocsc_ToolButton_0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ocsc_ToolButton_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocsc_ToolButton_0.Image = CType(resources.GetObject("ocsc_ToolButton_0.Image"), System.Drawing.Image)
        Me.ocsc_ToolButton_0.Location = New System.Drawing.Point(568, 0)
        Me.ocsc_ToolButton_0.Name = "ocsc_ToolButton_0"
        Me.ocsc_ToolButton_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocsc_ToolButton_0.Size = New System.Drawing.Size(35, 35)
        Me.ocsc_ToolButton_0.TabIndex = 0
        Me.ocsc_ToolButton_0.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.ocsc_ToolButton_0, "閉じる")
        Me.ocsc_ToolButton_0.UseVisualStyleBackColor = False
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Line1})
        Me.ShapeContainer1.Size = New System.Drawing.Size(604, 348)
        Me.ShapeContainer1.TabIndex = 34
        Me.ShapeContainer1.TabStop = False
        '
        'Line1
        '
        Me.Line1.BorderColor = System.Drawing.SystemColors.WindowText
        Me.Line1.Name = "Line1"
        Me.Line1.Visible = False
        Me.Line1.X1 = 64
        Me.Line1.X2 = 600
        Me.Line1.Y1 = 408
        Me.Line1.Y2 = 408
        '
        'Frame1_2
        '
        Me.Frame1_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Frame1_2.Controls.Add(Me.Label2_10)
        Me.Frame1_2.Controls.Add(Me.Label5_2)
        Me.Frame1_2.Controls.Add(Me.olbl_FurikomiGaku)
        Me.Frame1_2.Controls.Add(Me.olbl_SoushinKensu)
        Me.Frame1_2.Controls.Add(Me.Label6)
        Me.Frame1_2.Controls.Add(Me.Label2_11)
        Me.Frame1_2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Frame1_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Frame1_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1_2.Location = New System.Drawing.Point(11, 264)
        Me.Frame1_2.Name = "Frame1_2"
        Me.Frame1_2.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame1_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1_2.Size = New System.Drawing.Size(590, 72)
        Me.Frame1_2.TabIndex = 23
        Me.Frame1_2.TabStop = False
        Me.Frame1_2.Text = "合計情報"
        '
        'Label2_10
        '
        Me.Label2_10.BackColor = System.Drawing.Color.Transparent
        Me.Label2_10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_10.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_10.Location = New System.Drawing.Point(414, 30)
        Me.Label2_10.Name = "Label2_10"
        Me.Label2_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_10.Size = New System.Drawing.Size(17, 17)
        Me.Label2_10.TabIndex = 29
        Me.Label2_10.Text = "円"
        '
        'Label5_2
        '
        Me.Label5_2.BackColor = System.Drawing.Color.Transparent
        Me.Label5_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5_2.Location = New System.Drawing.Point(200, 30)
        Me.Label5_2.Name = "Label5_2"
        Me.Label5_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5_2.Size = New System.Drawing.Size(71, 17)
        Me.Label5_2.TabIndex = 28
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
        Me.olbl_FurikomiGaku.Location = New System.Drawing.Point(277, 28)
        Me.olbl_FurikomiGaku.Name = "olbl_FurikomiGaku"
        Me.olbl_FurikomiGaku.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_FurikomiGaku.Size = New System.Drawing.Size(133, 24)
        Me.olbl_FurikomiGaku.TabIndex = 27
        Me.olbl_FurikomiGaku.Text = "3,000,000"
        Me.olbl_FurikomiGaku.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'olbl_SoushinKensu
        '
        Me.olbl_SoushinKensu.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_SoushinKensu.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_SoushinKensu.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_SoushinKensu.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_SoushinKensu.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_SoushinKensu.Location = New System.Drawing.Point(100, 28)
        Me.olbl_SoushinKensu.Name = "olbl_SoushinKensu"
        Me.olbl_SoushinKensu.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_SoushinKensu.Size = New System.Drawing.Size(68, 24)
        Me.olbl_SoushinKensu.TabIndex = 26
        Me.olbl_SoushinKensu.Text = "3"
        Me.olbl_SoushinKensu.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(33, 29)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(71, 15)
        Me.Label6.TabIndex = 25
        Me.Label6.Text = "振込件数"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2_11
        '
        Me.Label2_11.BackColor = System.Drawing.Color.Transparent
        Me.Label2_11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_11.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_11.Location = New System.Drawing.Point(171, 30)
        Me.Label2_11.Name = "Label2_11"
        Me.Label2_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_11.Size = New System.Drawing.Size(17, 15)
        Me.Label2_11.TabIndex = 24
        Me.Label2_11.Text = "件"
        Me.Label2_11.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Frame1_0
        '
        Me.Frame1_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Frame1_0.Controls.Add(Me.olbl_BranchCD)
        Me.Frame1_0.Controls.Add(Me.olbl_BankCD)
        Me.Frame1_0.Controls.Add(Me.Label2_6)
        Me.Frame1_0.Controls.Add(Me.Label2_8)
        Me.Frame1_0.Controls.Add(Me.Label2_9)
        Me.Frame1_0.Controls.Add(Me.Label2_12)
        Me.Frame1_0.Controls.Add(Me.Label2_13)
        Me.Frame1_0.Controls.Add(Me.Label2_14)
        Me.Frame1_0.Controls.Add(Me.Label2_16)
        Me.Frame1_0.Controls.Add(Me.olbl_BankKJ)
        Me.Frame1_0.Controls.Add(Me.olbl_BranchKJ)
        Me.Frame1_0.Controls.Add(Me.olbl_Kamoku)
        Me.Frame1_0.Controls.Add(Me.olbl_OutKozaNo)
        Me.Frame1_0.Controls.Add(Me.olbl_IraiKJ)
        Me.Frame1_0.Controls.Add(Me.olbl_CompanyCD)
        Me.Frame1_0.Controls.Add(Me.olbl_Furikomibi)
        Me.Frame1_0.Controls.Add(Me.Label2_7)
        Me.Frame1_0.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Frame1_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1_0.Location = New System.Drawing.Point(10, 120)
        Me.Frame1_0.Name = "Frame1_0"
        Me.Frame1_0.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame1_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1_0.Size = New System.Drawing.Size(590, 132)
        Me.Frame1_0.TabIndex = 2
        Me.Frame1_0.TabStop = False
        '
        'olbl_BranchCD
        '
        Me.olbl_BranchCD.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_BranchCD.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_BranchCD.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_BranchCD.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_BranchCD.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_BranchCD.Location = New System.Drawing.Point(283, 41)
        Me.olbl_BranchCD.Name = "olbl_BranchCD"
        Me.olbl_BranchCD.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_BranchCD.Size = New System.Drawing.Size(54, 24)
        Me.olbl_BranchCD.TabIndex = 34
        Me.olbl_BranchCD.Text = "397"
        '
        'olbl_BankCD
        '
        Me.olbl_BankCD.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_BankCD.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_BankCD.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_BankCD.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_BankCD.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_BankCD.Location = New System.Drawing.Point(283, 14)
        Me.olbl_BankCD.Name = "olbl_BankCD"
        Me.olbl_BankCD.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_BankCD.Size = New System.Drawing.Size(54, 24)
        Me.olbl_BankCD.TabIndex = 35
        Me.olbl_BankCD.Text = "0009"
        '
        'Label2_6
        '
        Me.Label2_6.AutoSize = True
        Me.Label2_6.BackColor = System.Drawing.Color.Transparent
        Me.Label2_6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_6.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_6.Location = New System.Drawing.Point(475, 16)
        Me.Label2_6.Name = "Label2_6"
        Me.Label2_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_6.Size = New System.Drawing.Size(39, 15)
        Me.Label2_6.TabIndex = 17
        Me.Label2_6.Text = "科目"
        Me.Label2_6.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2_8
        '
        Me.Label2_8.AutoSize = True
        Me.Label2_8.BackColor = System.Drawing.Color.Transparent
        Me.Label2_8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_8.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_8.Location = New System.Drawing.Point(58, 43)
        Me.Label2_8.Name = "Label2_8"
        Me.Label2_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_8.Size = New System.Drawing.Size(55, 15)
        Me.Label2_8.TabIndex = 16
        Me.Label2_8.Text = "支店名"
        Me.Label2_8.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2_9
        '
        Me.Label2_9.AutoSize = True
        Me.Label2_9.BackColor = System.Drawing.Color.Transparent
        Me.Label2_9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_9.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_9.Location = New System.Drawing.Point(444, 44)
        Me.Label2_9.Name = "Label2_9"
        Me.Label2_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_9.Size = New System.Drawing.Size(71, 15)
        Me.Label2_9.TabIndex = 15
        Me.Label2_9.Text = "口座番号"
        Me.Label2_9.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2_12
        '
        Me.Label2_12.AutoSize = True
        Me.Label2_12.BackColor = System.Drawing.Color.Transparent
        Me.Label2_12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_12.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_12.Location = New System.Drawing.Point(460, 70)
        Me.Label2_12.Name = "Label2_12"
        Me.Label2_12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_12.Size = New System.Drawing.Size(55, 15)
        Me.Label2_12.TabIndex = 14
        Me.Label2_12.Text = "振込日"
        Me.Label2_12.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2_13
        '
        Me.Label2_13.AutoSize = True
        Me.Label2_13.BackColor = System.Drawing.Color.Transparent
        Me.Label2_13.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_13.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_13.Location = New System.Drawing.Point(28, 98)
        Me.Label2_13.Name = "Label2_13"
        Me.Label2_13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_13.Size = New System.Drawing.Size(87, 15)
        Me.Label2_13.TabIndex = 13
        Me.Label2_13.Text = "会社コード"
        Me.Label2_13.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2_14
        '
        Me.Label2_14.AutoSize = True
        Me.Label2_14.BackColor = System.Drawing.Color.Transparent
        Me.Label2_14.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_14.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_14.Location = New System.Drawing.Point(10, 70)
        Me.Label2_14.Name = "Label2_14"
        Me.Label2_14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_14.Size = New System.Drawing.Size(103, 15)
        Me.Label2_14.TabIndex = 12
        Me.Label2_14.Text = "振込依頼人名"
        Me.Label2_14.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2_16
        '
        Me.Label2_16.AutoSize = True
        Me.Label2_16.BackColor = System.Drawing.Color.Transparent
        Me.Label2_16.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_16.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_16.Location = New System.Drawing.Point(58, 16)
        Me.Label2_16.Name = "Label2_16"
        Me.Label2_16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_16.Size = New System.Drawing.Size(55, 15)
        Me.Label2_16.TabIndex = 11
        Me.Label2_16.Text = "銀行名"
        Me.Label2_16.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'olbl_BankKJ
        '
        Me.olbl_BankKJ.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_BankKJ.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_BankKJ.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_BankKJ.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_BankKJ.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_BankKJ.Location = New System.Drawing.Point(115, 14)
        Me.olbl_BankKJ.Name = "olbl_BankKJ"
        Me.olbl_BankKJ.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_BankKJ.Size = New System.Drawing.Size(165, 24)
        Me.olbl_BankKJ.TabIndex = 10
        Me.olbl_BankKJ.Text = "ｽﾐﾄﾓ"
        '
        'olbl_BranchKJ
        '
        Me.olbl_BranchKJ.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_BranchKJ.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_BranchKJ.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_BranchKJ.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_BranchKJ.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_BranchKJ.Location = New System.Drawing.Point(115, 41)
        Me.olbl_BranchKJ.Name = "olbl_BranchKJ"
        Me.olbl_BranchKJ.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_BranchKJ.Size = New System.Drawing.Size(166, 24)
        Me.olbl_BranchKJ.TabIndex = 9
        Me.olbl_BranchKJ.Text = "ｺｳｼﾕｳ"
        '
        'olbl_Kamoku
        '
        Me.olbl_Kamoku.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_Kamoku.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_Kamoku.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_Kamoku.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_Kamoku.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_Kamoku.Location = New System.Drawing.Point(515, 14)
        Me.olbl_Kamoku.Name = "olbl_Kamoku"
        Me.olbl_Kamoku.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_Kamoku.Size = New System.Drawing.Size(67, 24)
        Me.olbl_Kamoku.TabIndex = 8
        Me.olbl_Kamoku.Text = "別段"
        Me.olbl_Kamoku.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'olbl_OutKozaNo
        '
        Me.olbl_OutKozaNo.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_OutKozaNo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_OutKozaNo.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_OutKozaNo.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_OutKozaNo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_OutKozaNo.Location = New System.Drawing.Point(515, 42)
        Me.olbl_OutKozaNo.Name = "olbl_OutKozaNo"
        Me.olbl_OutKozaNo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_OutKozaNo.Size = New System.Drawing.Size(67, 24)
        Me.olbl_OutKozaNo.TabIndex = 7
        Me.olbl_OutKozaNo.Text = "999999"
        Me.olbl_OutKozaNo.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'olbl_IraiKJ
        '
        Me.olbl_IraiKJ.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_IraiKJ.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_IraiKJ.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_IraiKJ.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_IraiKJ.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_IraiKJ.Location = New System.Drawing.Point(115, 68)
        Me.olbl_IraiKJ.Name = "olbl_IraiKJ"
        Me.olbl_IraiKJ.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_IraiKJ.Size = New System.Drawing.Size(340, 24)
        Me.olbl_IraiKJ.TabIndex = 6
        Me.olbl_IraiKJ.Text = "ｶ) ﾃﾞﾓﾌﾞﾂｻﾝ"
        '
        'olbl_CompanyCD
        '
        Me.olbl_CompanyCD.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_CompanyCD.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_CompanyCD.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_CompanyCD.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_CompanyCD.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_CompanyCD.Location = New System.Drawing.Point(115, 96)
        Me.olbl_CompanyCD.Name = "olbl_CompanyCD"
        Me.olbl_CompanyCD.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_CompanyCD.Size = New System.Drawing.Size(102, 24)
        Me.olbl_CompanyCD.TabIndex = 5
        Me.olbl_CompanyCD.Text = "1234567890"
        '
        'olbl_Furikomibi
        '
        Me.olbl_Furikomibi.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_Furikomibi.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_Furikomibi.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_Furikomibi.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_Furikomibi.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_Furikomibi.Location = New System.Drawing.Point(515, 68)
        Me.olbl_Furikomibi.Name = "olbl_Furikomibi"
        Me.olbl_Furikomibi.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_Furikomibi.Size = New System.Drawing.Size(67, 24)
        Me.olbl_Furikomibi.TabIndex = 4
        Me.olbl_Furikomibi.Text = "10/26"
        Me.olbl_Furikomibi.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label2_7
        '
        Me.Label2_7.AutoSize = True
        Me.Label2_7.BackColor = System.Drawing.Color.Transparent
        Me.Label2_7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_7.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_7.Location = New System.Drawing.Point(207, 98)
        Me.Label2_7.Name = "Label2_7"
        Me.Label2_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_7.Size = New System.Drawing.Size(167, 15)
        Me.Label2_7.TabIndex = 3
        Me.Label2_7.Text = "（振込依頼人コード）"
        '
        'olbl_SakuseiD
        '
        Me.olbl_SakuseiD.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_SakuseiD.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_SakuseiD.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_SakuseiD.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_SakuseiD.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_SakuseiD.Location = New System.Drawing.Point(521, 93)
        Me.olbl_SakuseiD.Name = "olbl_SakuseiD"
        Me.olbl_SakuseiD.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_SakuseiD.Size = New System.Drawing.Size(27, 24)
        Me.olbl_SakuseiD.TabIndex = 33
        Me.olbl_SakuseiD.Text = "23"
        Me.olbl_SakuseiD.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'olbl_SakuseiM
        '
        Me.olbl_SakuseiM.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_SakuseiM.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_SakuseiM.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_SakuseiM.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_SakuseiM.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_SakuseiM.Location = New System.Drawing.Point(472, 93)
        Me.olbl_SakuseiM.Name = "olbl_SakuseiM"
        Me.olbl_SakuseiM.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_SakuseiM.Size = New System.Drawing.Size(27, 24)
        Me.olbl_SakuseiM.TabIndex = 32
        Me.olbl_SakuseiM.Text = "10"
        Me.olbl_SakuseiM.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label2_15
        '
        Me.Label2_15.BackColor = System.Drawing.Color.Transparent
        Me.Label2_15.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_15.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_15.Location = New System.Drawing.Point(500, 95)
        Me.Label2_15.Name = "Label2_15"
        Me.Label2_15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_15.Size = New System.Drawing.Size(17, 20)
        Me.Label2_15.TabIndex = 31
        Me.Label2_15.Text = "月"
        '
        'Label2_17
        '
        Me.Label2_17.BackColor = System.Drawing.Color.Transparent
        Me.Label2_17.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_17.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_17.Location = New System.Drawing.Point(551, 95)
        Me.Label2_17.Name = "Label2_17"
        Me.Label2_17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_17.Size = New System.Drawing.Size(17, 20)
        Me.Label2_17.TabIndex = 30
        Me.Label2_17.Text = "日"
        '
        'Label2_1
        '
        Me.Label2_1.AutoSize = True
        Me.Label2_1.BackColor = System.Drawing.Color.Transparent
        Me.Label2_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_1.Location = New System.Drawing.Point(9, 95)
        Me.Label2_1.Name = "Label2_1"
        Me.Label2_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_1.Size = New System.Drawing.Size(103, 15)
        Me.Label2_1.TabIndex = 22
        Me.Label2_1.Text = "振込内容メモ"
        Me.Label2_1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'olbl_FurikomiNaiyo
        '
        Me.olbl_FurikomiNaiyo.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_FurikomiNaiyo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_FurikomiNaiyo.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_FurikomiNaiyo.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_FurikomiNaiyo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_FurikomiNaiyo.Location = New System.Drawing.Point(113, 93)
        Me.olbl_FurikomiNaiyo.Name = "olbl_FurikomiNaiyo"
        Me.olbl_FurikomiNaiyo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_FurikomiNaiyo.Size = New System.Drawing.Size(175, 24)
        Me.olbl_FurikomiNaiyo.TabIndex = 21
        Me.olbl_FurikomiNaiyo.Text = "２６日振込分"
        '
        'Label2_5
        '
        Me.Label2_5.AutoSize = True
        Me.Label2_5.BackColor = System.Drawing.Color.Transparent
        Me.Label2_5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_5.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_5.Location = New System.Drawing.Point(369, 95)
        Me.Label2_5.Name = "Label2_5"
        Me.Label2_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_5.Size = New System.Drawing.Size(103, 15)
        Me.Label2_5.TabIndex = 20
        Me.Label2_5.Text = "データ作成日"
        Me.Label2_5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'olbl_Status
        '
        Me.olbl_Status.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_Status.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_Status.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_Status.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_Status.ForeColor = System.Drawing.Color.Red
        Me.olbl_Status.Location = New System.Drawing.Point(418, 56)
        Me.olbl_Status.Name = "olbl_Status"
        Me.olbl_Status.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_Status.Size = New System.Drawing.Size(108, 24)
        Me.olbl_Status.TabIndex = 19
        Me.olbl_Status.Text = "送信可"
        Me.olbl_Status.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label2_3
        '
        Me.Label2_3.BackColor = System.Drawing.Color.Transparent
        Me.Label2_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_3.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_3.Location = New System.Drawing.Point(363, 60)
        Me.Label2_3.Name = "Label2_3"
        Me.Label2_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_3.Size = New System.Drawing.Size(46, 17)
        Me.Label2_3.TabIndex = 18
        Me.Label2_3.Text = "状態"
        Me.Label2_3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(9, 25)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(194, 25)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "振込データの詳細"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'FM_IRS11
        '
        Me.AcceptButton = Me.ocsc_ToolButton_0
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(604, 348)
        Me.ControlBox = False
        Me.Controls.Add(Me.olbl_SakuseiM)
        Me.Controls.Add(Me.olbl_FurikomiNaiyo)
        Me.Controls.Add(Me.Frame1_2)
        Me.Controls.Add(Me.Frame1_0)
        Me.Controls.Add(Me.ocsc_ToolButton_0)
        Me.Controls.Add(Me.olbl_SakuseiD)
        Me.Controls.Add(Me.Label2_15)
        Me.Controls.Add(Me.Label2_17)
        Me.Controls.Add(Me.Label2_1)
        Me.Controls.Add(Me.Label2_5)
        Me.Controls.Add(Me.olbl_Status)
        Me.Controls.Add(Me.Label2_3)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ShapeContainer1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Location = New System.Drawing.Point(169, 132)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FM_IRS11"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "振込らくらく訂正（総合振込）：振込データの詳細"
        Me.Frame1_2.ResumeLayout(False)
        Me.Frame1_2.PerformLayout()
        Me.Frame1_0.ResumeLayout(False)
        Me.Frame1_0.PerformLayout()
        CType(Me.odat_Syousai_S41, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents odat_Syousai_S41 As System.Windows.Forms.BindingSource
End Class
