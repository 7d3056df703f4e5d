<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FM_IRS08
#Region "Windows フォーム デザイナによって生成されたコード "
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()
        'このフォームは、Windows フォーム デザイナで必要です。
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
    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer
    Public ToolTip1 As System.Windows.Forms.ToolTip
    Private ADOBind_odat_Meisai_M23 As Microsoft.VisualBasic.Compatibility.VB6.MBindingCollection
    Public WithEvents ocsc_ToolButton_0 As System.Windows.Forms.Button
    Public WithEvents Picture1 As System.Windows.Forms.PictureBox
    Public WithEvents olbl_ShiharaiGaku As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label2_3 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label5_3 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_JitsuTesu As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label2_2 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label2_0 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label5_2 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_FurikomiGaku As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_SenpoTesu As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label4_2 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label2_20 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label2_19 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label5_1 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label4_1 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_FurikomiTesu As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_SoushinKensu As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label6_0 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label2_11 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_KozaNo As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label2_5 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label2_7 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label2_13 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_FurikomiNaiyo_0 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label9 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label10 As PCBank.FBWCommon.Controls.ftrLabel
    '(フォーム デザイナを使用して変更可能)
    'この手順はフォーム デザイナを使って変更してください。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FM_IRS08))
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
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ocsc_ToolButton_0 = New System.Windows.Forms.Button
        Me.Picture1 = New System.Windows.Forms.PictureBox
        Me.olbl_ShiharaiGaku = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label2_3 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label5_3 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.olbl_JitsuTesu = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label2_2 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label2_0 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label5_2 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.olbl_FurikomiGaku = New PCBank.FBWCommon.Controls.ftrLabel
        Me.olbl_SenpoTesu = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label4_2 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label2_20 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label2_19 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label5_1 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label4_1 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.olbl_FurikomiTesu = New PCBank.FBWCommon.Controls.ftrLabel
        Me.olbl_SoushinKensu = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label6_0 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label2_11 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.olbl_KozaNo = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label2_5 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label2_7 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label2_13 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.olbl_FurikomiNaiyo_0 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label9 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label10 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.odat_Meisai_M23 = New System.Windows.Forms.BindingSource(Me.components)
        Me.odbg_Meisai_M23 = New System.Windows.Forms.DataGridView
        Me.受取人名カナ = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.振込金額 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.受取人番号１ = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.受取人番号２ = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.被仕向銀行コード = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.被仕向銀行名カナ = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.被仕向支店コード = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.被仕向支店名カナ = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.科目 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.口座番号 = New System.Windows.Forms.DataGridViewTextBoxColumn
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.odat_Meisai_M23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.odbg_Meisai_M23, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ocsc_ToolButton_0
        '
        Me.ocsc_ToolButton_0.BackColor = System.Drawing.SystemColors.Control
        Me.ocsc_ToolButton_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocsc_ToolButton_0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 4.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ocsc_ToolButton_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocsc_ToolButton_0.Image = CType(resources.GetObject("ocsc_ToolButton_0.Image"), System.Drawing.Image)
        Me.ocsc_ToolButton_0.Location = New System.Drawing.Point(597, 0)
        Me.ocsc_ToolButton_0.Name = "ocsc_ToolButton_0"
        Me.ocsc_ToolButton_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocsc_ToolButton_0.Size = New System.Drawing.Size(35, 35)
        Me.ocsc_ToolButton_0.TabIndex = 2
        Me.ocsc_ToolButton_0.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.ocsc_ToolButton_0, "閉じる")
        Me.ocsc_ToolButton_0.UseVisualStyleBackColor = False
        '
        'Picture1
        '
        Me.Picture1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Picture1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Picture1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture1.Enabled = False
        Me.Picture1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture1.Location = New System.Drawing.Point(8, 80)
        Me.Picture1.Name = "Picture1"
        Me.Picture1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture1.Size = New System.Drawing.Size(617, 225)
        Me.Picture1.TabIndex = 27
        Me.Picture1.TabStop = False
        '
        'olbl_ShiharaiGaku
        '
        Me.olbl_ShiharaiGaku.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_ShiharaiGaku.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_ShiharaiGaku.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_ShiharaiGaku.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_ShiharaiGaku.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_ShiharaiGaku.Location = New System.Drawing.Point(269, 355)
        Me.olbl_ShiharaiGaku.Name = "olbl_ShiharaiGaku"
        Me.olbl_ShiharaiGaku.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_ShiharaiGaku.Size = New System.Drawing.Size(126, 24)
        Me.olbl_ShiharaiGaku.TabIndex = 1
        Me.olbl_ShiharaiGaku.Text = "111,234,567,890"
        Me.olbl_ShiharaiGaku.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.olbl_ShiharaiGaku.Visible = False
        '
        'Label2_3
        '
        Me.Label2_3.BackColor = System.Drawing.Color.Transparent
        Me.Label2_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_3.Location = New System.Drawing.Point(609, 383)
        Me.Label2_3.Name = "Label2_3"
        Me.Label2_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_3.Size = New System.Drawing.Size(17, 13)
        Me.Label2_3.TabIndex = 26
        Me.Label2_3.Text = "円"
        Me.Label2_3.Visible = False
        '
        'Label5_3
        '
        Me.Label5_3.BackColor = System.Drawing.Color.Transparent
        Me.Label5_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5_3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5_3.Location = New System.Drawing.Point(427, 384)
        Me.Label5_3.Name = "Label5_3"
        Me.Label5_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5_3.Size = New System.Drawing.Size(83, 17)
        Me.Label5_3.TabIndex = 25
        Me.Label5_3.Text = "実額手数料"
        Me.Label5_3.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.Label5_3.Visible = False
        '
        'olbl_JitsuTesu
        '
        Me.olbl_JitsuTesu.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_JitsuTesu.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_JitsuTesu.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_JitsuTesu.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_JitsuTesu.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_JitsuTesu.Location = New System.Drawing.Point(515, 381)
        Me.olbl_JitsuTesu.Name = "olbl_JitsuTesu"
        Me.olbl_JitsuTesu.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_JitsuTesu.Size = New System.Drawing.Size(93, 24)
        Me.olbl_JitsuTesu.TabIndex = 24
        Me.olbl_JitsuTesu.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.olbl_JitsuTesu.Visible = False
        '
        'Label2_2
        '
        Me.Label2_2.BackColor = System.Drawing.Color.Transparent
        Me.Label2_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_2.Location = New System.Drawing.Point(395, 383)
        Me.Label2_2.Name = "Label2_2"
        Me.Label2_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_2.Size = New System.Drawing.Size(17, 13)
        Me.Label2_2.TabIndex = 23
        Me.Label2_2.Text = "円"
        Me.Label2_2.Visible = False
        '
        'Label2_0
        '
        Me.Label2_0.BackColor = System.Drawing.Color.Transparent
        Me.Label2_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_0.Location = New System.Drawing.Point(609, 359)
        Me.Label2_0.Name = "Label2_0"
        Me.Label2_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_0.Size = New System.Drawing.Size(17, 13)
        Me.Label2_0.TabIndex = 22
        Me.Label2_0.Text = "円"
        Me.Label2_0.Visible = False
        '
        'Label5_2
        '
        Me.Label5_2.BackColor = System.Drawing.Color.Transparent
        Me.Label5_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5_2.Location = New System.Drawing.Point(406, 359)
        Me.Label5_2.Name = "Label5_2"
        Me.Label5_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5_2.Size = New System.Drawing.Size(71, 17)
        Me.Label5_2.TabIndex = 21
        Me.Label5_2.Text = "振込金額"
        Me.Label5_2.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.Label5_2.Visible = False
        '
        'olbl_FurikomiGaku
        '
        Me.olbl_FurikomiGaku.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_FurikomiGaku.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_FurikomiGaku.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_FurikomiGaku.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_FurikomiGaku.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_FurikomiGaku.Location = New System.Drawing.Point(482, 355)
        Me.olbl_FurikomiGaku.Name = "olbl_FurikomiGaku"
        Me.olbl_FurikomiGaku.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_FurikomiGaku.Size = New System.Drawing.Size(126, 24)
        Me.olbl_FurikomiGaku.TabIndex = 20
        Me.olbl_FurikomiGaku.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.olbl_FurikomiGaku.Visible = False
        '
        'olbl_SenpoTesu
        '
        Me.olbl_SenpoTesu.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_SenpoTesu.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_SenpoTesu.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_SenpoTesu.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_SenpoTesu.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_SenpoTesu.Location = New System.Drawing.Point(302, 381)
        Me.olbl_SenpoTesu.Name = "olbl_SenpoTesu"
        Me.olbl_SenpoTesu.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_SenpoTesu.Size = New System.Drawing.Size(93, 24)
        Me.olbl_SenpoTesu.TabIndex = 19
        Me.olbl_SenpoTesu.Text = "234,567,890"
        Me.olbl_SenpoTesu.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.olbl_SenpoTesu.Visible = False
        '
        'Label4_2
        '
        Me.Label4_2.BackColor = System.Drawing.Color.Transparent
        Me.Label4_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4_2.Location = New System.Drawing.Point(179, 359)
        Me.Label4_2.Name = "Label4_2"
        Me.Label4_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4_2.Size = New System.Drawing.Size(83, 17)
        Me.Label4_2.TabIndex = 18
        Me.Label4_2.Text = "支払金額"
        Me.Label4_2.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.Label4_2.Visible = False
        '
        'Label2_20
        '
        Me.Label2_20.BackColor = System.Drawing.Color.Transparent
        Me.Label2_20.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_20.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_20.Location = New System.Drawing.Point(188, 383)
        Me.Label2_20.Name = "Label2_20"
        Me.Label2_20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_20.Size = New System.Drawing.Size(17, 13)
        Me.Label2_20.TabIndex = 17
        Me.Label2_20.Text = "円"
        Me.Label2_20.Visible = False
        '
        'Label2_19
        '
        Me.Label2_19.BackColor = System.Drawing.Color.Transparent
        Me.Label2_19.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_19.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_19.Location = New System.Drawing.Point(395, 359)
        Me.Label2_19.Name = "Label2_19"
        Me.Label2_19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_19.Size = New System.Drawing.Size(17, 15)
        Me.Label2_19.TabIndex = 16
        Me.Label2_19.Text = "円"
        Me.Label2_19.Visible = False
        '
        'Label5_1
        '
        Me.Label5_1.BackColor = System.Drawing.Color.Transparent
        Me.Label5_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5_1.Location = New System.Drawing.Point(9, 384)
        Me.Label5_1.Name = "Label5_1"
        Me.Label5_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5_1.Size = New System.Drawing.Size(84, 17)
        Me.Label5_1.TabIndex = 15
        Me.Label5_1.Text = "振込手数料"
        Me.Label5_1.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.Label5_1.Visible = False
        '
        'Label4_1
        '
        Me.Label4_1.BackColor = System.Drawing.Color.Transparent
        Me.Label4_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4_1.Location = New System.Drawing.Point(219, 384)
        Me.Label4_1.Name = "Label4_1"
        Me.Label4_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4_1.Size = New System.Drawing.Size(78, 17)
        Me.Label4_1.TabIndex = 14
        Me.Label4_1.Text = "先方手数料"
        Me.Label4_1.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.Label4_1.Visible = False
        '
        'olbl_FurikomiTesu
        '
        Me.olbl_FurikomiTesu.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_FurikomiTesu.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_FurikomiTesu.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_FurikomiTesu.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_FurikomiTesu.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_FurikomiTesu.Location = New System.Drawing.Point(95, 379)
        Me.olbl_FurikomiTesu.Name = "olbl_FurikomiTesu"
        Me.olbl_FurikomiTesu.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_FurikomiTesu.Size = New System.Drawing.Size(93, 24)
        Me.olbl_FurikomiTesu.TabIndex = 13
        Me.olbl_FurikomiTesu.Text = "123,456,789"
        Me.olbl_FurikomiTesu.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.olbl_FurikomiTesu.Visible = False
        '
        'olbl_SoushinKensu
        '
        Me.olbl_SoushinKensu.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_SoushinKensu.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_SoushinKensu.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_SoushinKensu.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_SoushinKensu.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_SoushinKensu.Location = New System.Drawing.Point(95, 353)
        Me.olbl_SoushinKensu.Name = "olbl_SoushinKensu"
        Me.olbl_SoushinKensu.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_SoushinKensu.Size = New System.Drawing.Size(61, 24)
        Me.olbl_SoushinKensu.TabIndex = 12
        Me.olbl_SoushinKensu.Text = "123.456"
        Me.olbl_SoushinKensu.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.olbl_SoushinKensu.Visible = False
        '
        'Label6_0
        '
        Me.Label6_0.BackColor = System.Drawing.Color.Transparent
        Me.Label6_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6_0.Location = New System.Drawing.Point(30, 356)
        Me.Label6_0.Name = "Label6_0"
        Me.Label6_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6_0.Size = New System.Drawing.Size(62, 17)
        Me.Label6_0.TabIndex = 11
        Me.Label6_0.Text = "振込件数"
        Me.Label6_0.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.Label6_0.Visible = False
        '
        'Label2_11
        '
        Me.Label2_11.BackColor = System.Drawing.Color.Transparent
        Me.Label2_11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_11.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_11.Location = New System.Drawing.Point(154, 358)
        Me.Label2_11.Name = "Label2_11"
        Me.Label2_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_11.Size = New System.Drawing.Size(17, 15)
        Me.Label2_11.TabIndex = 10
        Me.Label2_11.Text = "件"
        Me.Label2_11.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.Label2_11.Visible = False
        '
        'olbl_KozaNo
        '
        Me.olbl_KozaNo.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_KozaNo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_KozaNo.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_KozaNo.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_KozaNo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_KozaNo.Location = New System.Drawing.Point(519, 85)
        Me.olbl_KozaNo.Name = "olbl_KozaNo"
        Me.olbl_KozaNo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_KozaNo.Size = New System.Drawing.Size(81, 24)
        Me.olbl_KozaNo.TabIndex = 9
        Me.olbl_KozaNo.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.olbl_KozaNo.Visible = False
        '
        'Label2_5
        '
        Me.Label2_5.BackColor = System.Drawing.Color.Transparent
        Me.Label2_5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_5.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_5.Location = New System.Drawing.Point(20, 89)
        Me.Label2_5.Name = "Label2_5"
        Me.Label2_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_5.Size = New System.Drawing.Size(93, 17)
        Me.Label2_5.TabIndex = 8
        Me.Label2_5.Text = "振込内容メモ"
        Me.Label2_5.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.Label2_5.Visible = False
        '
        'Label2_7
        '
        Me.Label2_7.BackColor = System.Drawing.Color.Transparent
        Me.Label2_7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_7.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_7.Location = New System.Drawing.Point(449, 89)
        Me.Label2_7.Name = "Label2_7"
        Me.Label2_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_7.Size = New System.Drawing.Size(64, 17)
        Me.Label2_7.TabIndex = 7
        Me.Label2_7.Text = "口座番号"
        Me.Label2_7.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.Label2_7.Visible = False
        '
        'Label2_13
        '
        Me.Label2_13.BackColor = System.Drawing.Color.Transparent
        Me.Label2_13.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_13.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_13.Location = New System.Drawing.Point(322, 88)
        Me.Label2_13.Name = "Label2_13"
        Me.Label2_13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_13.Size = New System.Drawing.Size(47, 17)
        Me.Label2_13.TabIndex = 6
        Me.Label2_13.Text = "振込日"
        Me.Label2_13.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.Label2_13.Visible = False
        '
        'olbl_FurikomiNaiyo_0
        '
        Me.olbl_FurikomiNaiyo_0.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_FurikomiNaiyo_0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_FurikomiNaiyo_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_FurikomiNaiyo_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_FurikomiNaiyo_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_FurikomiNaiyo_0.Location = New System.Drawing.Point(119, 85)
        Me.olbl_FurikomiNaiyo_0.Name = "olbl_FurikomiNaiyo_0"
        Me.olbl_FurikomiNaiyo_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_FurikomiNaiyo_0.Size = New System.Drawing.Size(174, 24)
        Me.olbl_FurikomiNaiyo_0.TabIndex = 5
        Me.olbl_FurikomiNaiyo_0.Visible = False
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.SystemColors.Control
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(373, 85)
        Me.Label9.Name = "Label9"
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label9.Size = New System.Drawing.Size(55, 24)
        Me.Label9.TabIndex = 4
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label9.Visible = False
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.White
        Me.Label10.Location = New System.Drawing.Point(7, 25)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.Size = New System.Drawing.Size(203, 25)
        Me.Label10.TabIndex = 3
        Me.Label10.Text = "振込先明細(一覧)"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'odbg_Meisai_M23
        '
        Me.odbg_Meisai_M23.AllowUserToAddRows = False
        Me.odbg_Meisai_M23.AllowUserToDeleteRows = False
        Me.odbg_Meisai_M23.AllowUserToResizeRows = False
        Me.odbg_Meisai_M23.AutoGenerateColumns = False
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.odbg_Meisai_M23.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.odbg_Meisai_M23.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.odbg_Meisai_M23.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.受取人名カナ, Me.振込金額, Me.受取人番号１, Me.受取人番号２, Me.被仕向銀行コード, Me.被仕向銀行名カナ, Me.被仕向支店コード, Me.被仕向支店名カナ, Me.科目, Me.口座番号})
        Me.odbg_Meisai_M23.DataSource = Me.odat_Meisai_M23
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.odbg_Meisai_M23.DefaultCellStyle = DataGridViewCellStyle2
        Me.odbg_Meisai_M23.Location = New System.Drawing.Point(12, 85)
        Me.odbg_Meisai_M23.MultiSelect = False
        Me.odbg_Meisai_M23.Name = "odbg_Meisai_M23"
        Me.odbg_Meisai_M23.ReadOnly = True
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.WindowText
        Me.odbg_Meisai_M23.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.odbg_Meisai_M23.RowHeadersWidth = 25
        Me.odbg_Meisai_M23.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle4.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.odbg_Meisai_M23.RowsDefaultCellStyle = DataGridViewCellStyle4
        Me.odbg_Meisai_M23.RowTemplate.Height = 21
        Me.odbg_Meisai_M23.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.odbg_Meisai_M23.Size = New System.Drawing.Size(608, 214)
        Me.odbg_Meisai_M23.StandardTab = True
        Me.odbg_Meisai_M23.TabIndex = 0
        '
        '受取人名カナ
        '
        Me.受取人名カナ.DataPropertyName = "受取人名カナ"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.受取人名カナ.DefaultCellStyle = DataGridViewCellStyle5
        Me.受取人名カナ.HeaderText = "受取人名"
        Me.受取人名カナ.Name = "受取人名カナ"
        Me.受取人名カナ.ReadOnly = True
        Me.受取人名カナ.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.受取人名カナ.Width = 140
        '
        '振込金額
        '
        Me.振込金額.DataPropertyName = "振込金額"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.Format = "#,##0円"
        Me.振込金額.DefaultCellStyle = DataGridViewCellStyle6
        Me.振込金額.HeaderText = "振込金額"
        Me.振込金額.Name = "振込金額"
        Me.振込金額.ReadOnly = True
        Me.振込金額.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.振込金額.Width = 122
        '
        '受取人番号１
        '
        Me.受取人番号１.DataPropertyName = "受取人番号１"
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.受取人番号１.DefaultCellStyle = DataGridViewCellStyle7
        Me.受取人番号１.HeaderText = "受取人番号１"
        Me.受取人番号１.Name = "受取人番号１"
        Me.受取人番号１.ReadOnly = True
        Me.受取人番号１.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.受取人番号１.Width = 116
        '
        '受取人番号２
        '
        Me.受取人番号２.DataPropertyName = "受取人番号２"
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.WindowText
        Me.受取人番号２.DefaultCellStyle = DataGridViewCellStyle8
        Me.受取人番号２.HeaderText = "受取人番号２"
        Me.受取人番号２.Name = "受取人番号２"
        Me.受取人番号２.ReadOnly = True
        Me.受取人番号２.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.受取人番号２.Width = 116
        '
        '被仕向銀行コード
        '
        Me.被仕向銀行コード.DataPropertyName = "被仕向銀行コード"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.WindowText
        Me.被仕向銀行コード.DefaultCellStyle = DataGridViewCellStyle9
        Me.被仕向銀行コード.HeaderText = "銀行コード"
        Me.被仕向銀行コード.Name = "被仕向銀行コード"
        Me.被仕向銀行コード.ReadOnly = True
        Me.被仕向銀行コード.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.被仕向銀行コード.Width = 98
        '
        '被仕向銀行名カナ
        '
        Me.被仕向銀行名カナ.DataPropertyName = "被仕向銀行名カナ"
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.WindowText
        Me.被仕向銀行名カナ.DefaultCellStyle = DataGridViewCellStyle10
        Me.被仕向銀行名カナ.HeaderText = "銀行名"
        Me.被仕向銀行名カナ.Name = "被仕向銀行名カナ"
        Me.被仕向銀行名カナ.ReadOnly = True
        Me.被仕向銀行名カナ.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.被仕向銀行名カナ.Width = 75
        '
        '被仕向支店コード
        '
        Me.被仕向支店コード.DataPropertyName = "被仕向支店コード"
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle11.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle11.ForeColor = System.Drawing.SystemColors.WindowText
        Me.被仕向支店コード.DefaultCellStyle = DataGridViewCellStyle11
        Me.被仕向支店コード.HeaderText = "支店コード"
        Me.被仕向支店コード.Name = "被仕向支店コード"
        Me.被仕向支店コード.ReadOnly = True
        Me.被仕向支店コード.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.被仕向支店コード.Width = 97
        '
        '被仕向支店名カナ
        '
        Me.被仕向支店名カナ.DataPropertyName = "被仕向支店名カナ"
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle12.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle12.ForeColor = System.Drawing.SystemColors.WindowText
        Me.被仕向支店名カナ.DefaultCellStyle = DataGridViewCellStyle12
        Me.被仕向支店名カナ.HeaderText = "支店名"
        Me.被仕向支店名カナ.Name = "被仕向支店名カナ"
        Me.被仕向支店名カナ.ReadOnly = True
        Me.被仕向支店名カナ.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.被仕向支店名カナ.Width = 82
        '
        '科目
        '
        Me.科目.DataPropertyName = "科目"
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle13.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle13.ForeColor = System.Drawing.SystemColors.WindowText
        Me.科目.DefaultCellStyle = DataGridViewCellStyle13
        Me.科目.HeaderText = "科目"
        Me.科目.Name = "科目"
        Me.科目.ReadOnly = True
        Me.科目.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.科目.Width = 68
        '
        '口座番号
        '
        Me.口座番号.DataPropertyName = "口座番号"
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        DataGridViewCellStyle14.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle14.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle14.Format = "#"
        Me.口座番号.DefaultCellStyle = DataGridViewCellStyle14
        Me.口座番号.HeaderText = "口座番号"
        Me.口座番号.Name = "口座番号"
        Me.口座番号.ReadOnly = True
        Me.口座番号.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'FM_IRS08
        '
        Me.AcceptButton = Me.ocsc_ToolButton_0
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(632, 316)
        Me.ControlBox = False
        Me.Controls.Add(Me.odbg_Meisai_M23)
        Me.Controls.Add(Me.ocsc_ToolButton_0)
        Me.Controls.Add(Me.Picture1)
        Me.Controls.Add(Me.olbl_ShiharaiGaku)
        Me.Controls.Add(Me.Label2_3)
        Me.Controls.Add(Me.Label5_3)
        Me.Controls.Add(Me.olbl_JitsuTesu)
        Me.Controls.Add(Me.Label2_2)
        Me.Controls.Add(Me.Label2_0)
        Me.Controls.Add(Me.Label5_2)
        Me.Controls.Add(Me.olbl_FurikomiGaku)
        Me.Controls.Add(Me.olbl_SenpoTesu)
        Me.Controls.Add(Me.Label4_2)
        Me.Controls.Add(Me.Label2_20)
        Me.Controls.Add(Me.Label2_19)
        Me.Controls.Add(Me.Label5_1)
        Me.Controls.Add(Me.Label4_1)
        Me.Controls.Add(Me.olbl_FurikomiTesu)
        Me.Controls.Add(Me.olbl_SoushinKensu)
        Me.Controls.Add(Me.Label6_0)
        Me.Controls.Add(Me.Label2_11)
        Me.Controls.Add(Me.olbl_KozaNo)
        Me.Controls.Add(Me.Label2_5)
        Me.Controls.Add(Me.Label2_7)
        Me.Controls.Add(Me.Label2_13)
        Me.Controls.Add(Me.olbl_FurikomiNaiyo_0)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label10)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Location = New System.Drawing.Point(197, 209)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FM_IRS08"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "振込らくらく訂正：振込先明細(一覧)"
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.odat_Meisai_M23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.odbg_Meisai_M23, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents odat_Meisai_M23 As System.Windows.Forms.BindingSource
    Friend WithEvents odbg_Meisai_M23 As System.Windows.Forms.DataGridView
    Friend WithEvents 受取人名カナ As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 振込金額 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 受取人番号１ As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 受取人番号２ As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 被仕向銀行コード As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 被仕向銀行名カナ As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 被仕向支店コード As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 被仕向支店名カナ As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 科目 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 口座番号 As System.Windows.Forms.DataGridViewTextBoxColumn
#End Region
End Class
