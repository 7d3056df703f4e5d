<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FM_IRS10
#Region "Windows フォーム デザイナで生成されたコード "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'この呼び出しは Windows フォーム デザイナで必要です。
		InitializeComponent()
	End Sub
	'Form は、コンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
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
	Private ADOBind_odat_Syogo As Microsoft.VisualBasic.Compatibility.VB6.MBindingCollection
    Public WithEvents ocsc_ToolButton_0 As System.Windows.Forms.Button
    Public WithEvents ocsc_ToolButton_1 As System.Windows.Forms.Button
    Public WithEvents Label2_1 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_KaisyaCD As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_BranchCD As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_BranchName As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents olbl_KouzaNo As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents Label2_5 As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents Label2_9 As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents olbl_Kamoku As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents Label2_12 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Frame1 As System.Windows.Forms.GroupBox
    Public WithEvents ocsc_ToolButton_2 As System.Windows.Forms.Button
    Public WithEvents Picture1 As System.Windows.Forms.Panel
	Public WithEvents olbl_GinZandaka As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents Label5_2 As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents Label2_0 As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents Label2_13 As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents Label5_0 As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents olbl_Futotugou As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label1 As PCBank.FBWCommon.Controls.ftrLabel
    '注意: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FM_IRS10))
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ocsc_ToolButton_0 = New System.Windows.Forms.Button
        Me.ocsc_ToolButton_1 = New System.Windows.Forms.Button
        Me.ocsc_ToolButton_2 = New System.Windows.Forms.Button
        Me.Frame1 = New System.Windows.Forms.GroupBox
        Me.olbl_KaisyaCD = New PCBank.FBWCommon.Controls.ftrLabel
        Me.olbl_KouzaNo = New PCBank.FBWCommon.Controls.ftrLabel
        Me.olbl_Kamoku = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label2_1 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.olbl_BranchCD = New PCBank.FBWCommon.Controls.ftrLabel
        Me.olbl_BranchName = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label2_5 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label2_9 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label2_12 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Picture1 = New System.Windows.Forms.Panel
        Me.odbg_Syogo = New System.Windows.Forms.DataGridView
        Me.表示日付 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ＰＣ件数 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ＰＣ出金金額 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.銀行出金金額 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.差額 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.HEAD_ID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.送信HEAD_ID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DATA_ID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.odat_Syogo = New System.Windows.Forms.BindingSource(Me.components)
        Me.olbl_GinZandaka = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label5_2 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label2_0 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label2_13 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label5_0 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.olbl_Futotugou = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label1 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Frame1.SuspendLayout()
        Me.Picture1.SuspendLayout()
        CType(Me.odbg_Syogo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.odat_Syogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ocsc_ToolButton_0
        '
        Me.ocsc_ToolButton_0.BackColor = System.Drawing.SystemColors.Control
        Me.ocsc_ToolButton_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocsc_ToolButton_0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 7.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ocsc_ToolButton_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocsc_ToolButton_0.Image = CType(resources.GetObject("ocsc_ToolButton_0.Image"), System.Drawing.Image)
        Me.ocsc_ToolButton_0.Location = New System.Drawing.Point(494, 0)
        Me.ocsc_ToolButton_0.Name = "ocsc_ToolButton_0"
        Me.ocsc_ToolButton_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocsc_ToolButton_0.Size = New System.Drawing.Size(35, 35)
        Me.ocsc_ToolButton_0.TabIndex = 2
        Me.ocsc_ToolButton_0.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.ocsc_ToolButton_0, "詳細")
        Me.ocsc_ToolButton_0.UseVisualStyleBackColor = False
        '
        'ocsc_ToolButton_1
        '
        Me.ocsc_ToolButton_1.BackColor = System.Drawing.SystemColors.Control
        Me.ocsc_ToolButton_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocsc_ToolButton_1.Font = New System.Drawing.Font("Arial", 1.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ocsc_ToolButton_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocsc_ToolButton_1.Image = CType(resources.GetObject("ocsc_ToolButton_1.Image"), System.Drawing.Image)
        Me.ocsc_ToolButton_1.Location = New System.Drawing.Point(529, 0)
        Me.ocsc_ToolButton_1.Name = "ocsc_ToolButton_1"
        Me.ocsc_ToolButton_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocsc_ToolButton_1.Size = New System.Drawing.Size(35, 35)
        Me.ocsc_ToolButton_1.TabIndex = 3
        Me.ocsc_ToolButton_1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.ocsc_ToolButton_1, "印刷")
        Me.ocsc_ToolButton_1.UseVisualStyleBackColor = False
        '
        'ocsc_ToolButton_2
        '
        Me.ocsc_ToolButton_2.BackColor = System.Drawing.SystemColors.Control
        Me.ocsc_ToolButton_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocsc_ToolButton_2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ocsc_ToolButton_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocsc_ToolButton_2.Image = CType(resources.GetObject("ocsc_ToolButton_2.Image"), System.Drawing.Image)
        Me.ocsc_ToolButton_2.Location = New System.Drawing.Point(564, 0)
        Me.ocsc_ToolButton_2.Name = "ocsc_ToolButton_2"
        Me.ocsc_ToolButton_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocsc_ToolButton_2.Size = New System.Drawing.Size(35, 35)
        Me.ocsc_ToolButton_2.TabIndex = 1
        Me.ocsc_ToolButton_2.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.ocsc_ToolButton_2, "閉じる")
        Me.ocsc_ToolButton_2.UseVisualStyleBackColor = False
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Frame1.Controls.Add(Me.olbl_KaisyaCD)
        Me.Frame1.Controls.Add(Me.olbl_KouzaNo)
        Me.Frame1.Controls.Add(Me.olbl_Kamoku)
        Me.Frame1.Controls.Add(Me.Label2_1)
        Me.Frame1.Controls.Add(Me.olbl_BranchCD)
        Me.Frame1.Controls.Add(Me.olbl_BranchName)
        Me.Frame1.Controls.Add(Me.Label2_5)
        Me.Frame1.Controls.Add(Me.Label2_9)
        Me.Frame1.Controls.Add(Me.Label2_12)
        Me.Frame1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Frame1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(12, 48)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(573, 45)
        Me.Frame1.TabIndex = 5
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "口座情報"
        '
        'olbl_KaisyaCD
        '
        Me.olbl_KaisyaCD.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_KaisyaCD.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_KaisyaCD.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_KaisyaCD.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_KaisyaCD.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_KaisyaCD.Location = New System.Drawing.Point(472, 15)
        Me.olbl_KaisyaCD.Name = "olbl_KaisyaCD"
        Me.olbl_KaisyaCD.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_KaisyaCD.Size = New System.Drawing.Size(98, 23)
        Me.olbl_KaisyaCD.TabIndex = 14
        Me.olbl_KaisyaCD.Text = "1234567890"
        Me.olbl_KaisyaCD.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'olbl_KouzaNo
        '
        Me.olbl_KouzaNo.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_KouzaNo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_KouzaNo.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_KouzaNo.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_KouzaNo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_KouzaNo.Location = New System.Drawing.Point(342, 15)
        Me.olbl_KouzaNo.Name = "olbl_KouzaNo"
        Me.olbl_KouzaNo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_KouzaNo.Size = New System.Drawing.Size(67, 23)
        Me.olbl_KouzaNo.TabIndex = 10
        Me.olbl_KouzaNo.Text = "999999"
        Me.olbl_KouzaNo.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'olbl_Kamoku
        '
        Me.olbl_Kamoku.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_Kamoku.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_Kamoku.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_Kamoku.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_Kamoku.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_Kamoku.Location = New System.Drawing.Point(236, 15)
        Me.olbl_Kamoku.Name = "olbl_Kamoku"
        Me.olbl_Kamoku.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_Kamoku.Size = New System.Drawing.Size(43, 23)
        Me.olbl_Kamoku.TabIndex = 7
        Me.olbl_Kamoku.Text = "別段"
        '
        'Label2_1
        '
        Me.Label2_1.AutoSize = True
        Me.Label2_1.BackColor = System.Drawing.Color.Transparent
        Me.Label2_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_1.Location = New System.Drawing.Point(406, 18)
        Me.Label2_1.Name = "Label2_1"
        Me.Label2_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_1.Size = New System.Drawing.Size(71, 15)
        Me.Label2_1.TabIndex = 15
        Me.Label2_1.Text = "会社ｺｰﾄﾞ"
        Me.Label2_1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'olbl_BranchCD
        '
        Me.olbl_BranchCD.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_BranchCD.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_BranchCD.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_BranchCD.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_BranchCD.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_BranchCD.Location = New System.Drawing.Point(38, 17)
        Me.olbl_BranchCD.Name = "olbl_BranchCD"
        Me.olbl_BranchCD.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_BranchCD.Size = New System.Drawing.Size(33, 19)
        Me.olbl_BranchCD.TabIndex = 12
        Me.olbl_BranchCD.Text = "397"
        Me.olbl_BranchCD.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'olbl_BranchName
        '
        Me.olbl_BranchName.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_BranchName.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_BranchName.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_BranchName.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_BranchName.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_BranchName.Location = New System.Drawing.Point(72, 17)
        Me.olbl_BranchName.Name = "olbl_BranchName"
        Me.olbl_BranchName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_BranchName.Size = New System.Drawing.Size(132, 19)
        Me.olbl_BranchName.TabIndex = 11
        Me.olbl_BranchName.Text = "ｺｳｼﾕｳ"
        '
        'Label2_5
        '
        Me.Label2_5.AutoSize = True
        Me.Label2_5.BackColor = System.Drawing.Color.Transparent
        Me.Label2_5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_5.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_5.Location = New System.Drawing.Point(4, 18)
        Me.Label2_5.Name = "Label2_5"
        Me.Label2_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_5.Size = New System.Drawing.Size(39, 15)
        Me.Label2_5.TabIndex = 9
        Me.Label2_5.Text = "支店"
        Me.Label2_5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2_9
        '
        Me.Label2_9.AutoSize = True
        Me.Label2_9.BackColor = System.Drawing.Color.Transparent
        Me.Label2_9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_9.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_9.Location = New System.Drawing.Point(202, 18)
        Me.Label2_9.Name = "Label2_9"
        Me.Label2_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_9.Size = New System.Drawing.Size(39, 15)
        Me.Label2_9.TabIndex = 8
        Me.Label2_9.Text = "科目"
        Me.Label2_9.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2_12
        '
        Me.Label2_12.AutoSize = True
        Me.Label2_12.BackColor = System.Drawing.Color.Transparent
        Me.Label2_12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_12.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_12.Location = New System.Drawing.Point(276, 18)
        Me.Label2_12.Name = "Label2_12"
        Me.Label2_12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_12.Size = New System.Drawing.Size(71, 15)
        Me.Label2_12.TabIndex = 6
        Me.Label2_12.Text = "口座番号"
        Me.Label2_12.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Picture1
        '
        Me.Picture1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Picture1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Picture1.Controls.Add(Me.odbg_Syogo)
        Me.Picture1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture1.Location = New System.Drawing.Point(12, 124)
        Me.Picture1.Name = "Picture1"
        Me.Picture1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture1.Size = New System.Drawing.Size(575, 273)
        Me.Picture1.TabIndex = 0
        Me.Picture1.TabStop = True
        '
        'odbg_Syogo
        '
        Me.odbg_Syogo.AllowUserToAddRows = False
        Me.odbg_Syogo.AllowUserToDeleteRows = False
        Me.odbg_Syogo.AllowUserToResizeRows = False
        Me.odbg_Syogo.AutoGenerateColumns = False
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.odbg_Syogo.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.odbg_Syogo.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.odbg_Syogo.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.表示日付, Me.ＰＣ件数, Me.ＰＣ出金金額, Me.銀行出金金額, Me.差額, Me.ID, Me.HEAD_ID, Me.送信HEAD_ID, Me.DATA_ID})
        Me.odbg_Syogo.DataSource = Me.odat_Syogo
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.odbg_Syogo.DefaultCellStyle = DataGridViewCellStyle3
        Me.odbg_Syogo.Location = New System.Drawing.Point(3, 5)
        Me.odbg_Syogo.Name = "odbg_Syogo"
        Me.odbg_Syogo.ReadOnly = True
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.WindowText
        Me.odbg_Syogo.RowHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.odbg_Syogo.RowHeadersWidth = 25
        Me.odbg_Syogo.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle5.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.odbg_Syogo.RowsDefaultCellStyle = DataGridViewCellStyle5
        Me.odbg_Syogo.RowTemplate.Height = 21
        Me.odbg_Syogo.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.odbg_Syogo.Size = New System.Drawing.Size(563, 261)
        Me.odbg_Syogo.StandardTab = True
        Me.odbg_Syogo.TabIndex = 0
        '
        '表示日付
        '
        Me.表示日付.DataPropertyName = "表示日付"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        Me.表示日付.DefaultCellStyle = DataGridViewCellStyle6
        Me.表示日付.HeaderText = "指定日"
        Me.表示日付.Name = "表示日付"
        Me.表示日付.ReadOnly = True
        Me.表示日付.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.表示日付.Width = 90
        '
        'ＰＣ件数
        '
        Me.ＰＣ件数.DataPropertyName = "ＰＣ件数"
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        DataGridViewCellStyle7.Format = "#,##0件"
        Me.ＰＣ件数.DefaultCellStyle = DataGridViewCellStyle7
        Me.ＰＣ件数.HeaderText = "ＰＣ件数"
        Me.ＰＣ件数.Name = "ＰＣ件数"
        Me.ＰＣ件数.ReadOnly = True
        Me.ＰＣ件数.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ＰＣ件数.Width = 80
        '
        'ＰＣ出金金額
        '
        Me.ＰＣ出金金額.DataPropertyName = "ＰＣ出金金額"
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        DataGridViewCellStyle8.Format = "#,##0円"
        Me.ＰＣ出金金額.DefaultCellStyle = DataGridViewCellStyle8
        Me.ＰＣ出金金額.HeaderText = "ＰＣ出金金額"
        Me.ＰＣ出金金額.Name = "ＰＣ出金金額"
        Me.ＰＣ出金金額.ReadOnly = True
        Me.ＰＣ出金金額.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ＰＣ出金金額.Width = 122
        '
        '銀行出金金額
        '
        Me.銀行出金金額.DataPropertyName = "銀行出金金額"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        DataGridViewCellStyle9.Format = "#,##0円"
        Me.銀行出金金額.DefaultCellStyle = DataGridViewCellStyle9
        Me.銀行出金金額.HeaderText = "銀行出金金額"
        Me.銀行出金金額.Name = "銀行出金金額"
        Me.銀行出金金額.ReadOnly = True
        Me.銀行出金金額.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.銀行出金金額.Width = 122
        '
        '差額
        '
        Me.差額.DataPropertyName = "差額"
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        DataGridViewCellStyle1.Format = "#,##0円"
        Me.差額.DefaultCellStyle = DataGridViewCellStyle1
        Me.差額.HeaderText = "差額"
        Me.差額.Name = "差額"
        Me.差額.ReadOnly = True
        Me.差額.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.差額.Width = 120
        '
        'ID
        '
        Me.ID.DataPropertyName = "ID"
        Me.ID.HeaderText = "ID"
        Me.ID.Name = "ID"
        Me.ID.ReadOnly = True
        Me.ID.Visible = False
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
        'DATA_ID
        '
        Me.DATA_ID.DataPropertyName = "DATA_ID"
        Me.DATA_ID.HeaderText = "DATA_ID"
        Me.DATA_ID.Name = "DATA_ID"
        Me.DATA_ID.ReadOnly = True
        Me.DATA_ID.Visible = False
        '
        'olbl_GinZandaka
        '
        Me.olbl_GinZandaka.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_GinZandaka.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_GinZandaka.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_GinZandaka.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_GinZandaka.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_GinZandaka.Location = New System.Drawing.Point(438, 100)
        Me.olbl_GinZandaka.Name = "olbl_GinZandaka"
        Me.olbl_GinZandaka.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_GinZandaka.Size = New System.Drawing.Size(103, 19)
        Me.olbl_GinZandaka.TabIndex = 21
        Me.olbl_GinZandaka.Text = "10/23 16:00"
        Me.olbl_GinZandaka.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label5_2
        '
        Me.Label5_2.AutoSize = True
        Me.Label5_2.BackColor = System.Drawing.Color.Transparent
        Me.Label5_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5_2.Location = New System.Drawing.Point(335, 101)
        Me.Label5_2.Name = "Label5_2"
        Me.Label5_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5_2.Size = New System.Drawing.Size(103, 15)
        Me.Label5_2.TabIndex = 20
        Me.Label5_2.Text = "銀行出金金額"
        Me.Label5_2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2_0
        '
        Me.Label2_0.AutoSize = True
        Me.Label2_0.BackColor = System.Drawing.Color.Transparent
        Me.Label2_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_0.Location = New System.Drawing.Point(544, 100)
        Me.Label2_0.Name = "Label2_0"
        Me.Label2_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_0.Size = New System.Drawing.Size(39, 15)
        Me.Label2_0.TabIndex = 19
        Me.Label2_0.Text = "現在"
        '
        'Label2_13
        '
        Me.Label2_13.AutoSize = True
        Me.Label2_13.BackColor = System.Drawing.Color.Transparent
        Me.Label2_13.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_13.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_13.Location = New System.Drawing.Point(243, 103)
        Me.Label2_13.Name = "Label2_13"
        Me.Label2_13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_13.Size = New System.Drawing.Size(23, 15)
        Me.Label2_13.TabIndex = 18
        Me.Label2_13.Text = "円"
        '
        'Label5_0
        '
        Me.Label5_0.AutoSize = True
        Me.Label5_0.BackColor = System.Drawing.Color.Transparent
        Me.Label5_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5_0.Location = New System.Drawing.Point(13, 102)
        Me.Label5_0.Name = "Label5_0"
        Me.Label5_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5_0.Size = New System.Drawing.Size(87, 15)
        Me.Label5_0.TabIndex = 17
        Me.Label5_0.Text = "不突合金額"
        Me.Label5_0.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'olbl_Futotugou
        '
        Me.olbl_Futotugou.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_Futotugou.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_Futotugou.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_Futotugou.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_Futotugou.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_Futotugou.Location = New System.Drawing.Point(101, 100)
        Me.olbl_Futotugou.Name = "olbl_Futotugou"
        Me.olbl_Futotugou.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_Futotugou.Size = New System.Drawing.Size(140, 19)
        Me.olbl_Futotugou.TabIndex = 16
        Me.olbl_Futotugou.Text = "-200,000,000,000"
        Me.olbl_Futotugou.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(12, 4)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(120, 25)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "出金照合表"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'FM_IRS10
        '
        Me.AcceptButton = Me.ocsc_ToolButton_2
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(600, 406)
        Me.ControlBox = False
        Me.Controls.Add(Me.olbl_GinZandaka)
        Me.Controls.Add(Me.olbl_Futotugou)
        Me.Controls.Add(Me.ocsc_ToolButton_0)
        Me.Controls.Add(Me.ocsc_ToolButton_1)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.ocsc_ToolButton_2)
        Me.Controls.Add(Me.Picture1)
        Me.Controls.Add(Me.Label5_2)
        Me.Controls.Add(Me.Label2_0)
        Me.Controls.Add(Me.Label2_13)
        Me.Controls.Add(Me.Label5_0)
        Me.Controls.Add(Me.Label1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Location = New System.Drawing.Point(112, 220)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FM_IRS10"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "振込らくらく訂正（総合振込）：出金照合表"
        Me.Frame1.ResumeLayout(False)
        Me.Frame1.PerformLayout()
        Me.Picture1.ResumeLayout(False)
        CType(Me.odbg_Syogo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.odat_Syogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents odbg_Syogo As System.Windows.Forms.DataGridView
    Friend WithEvents odat_Syogo As System.Windows.Forms.BindingSource
    Friend WithEvents 表示日付 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ＰＣ件数 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ＰＣ出金金額 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 銀行出金金額 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 差額 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents HEAD_ID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 送信HEAD_ID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DATA_ID As System.Windows.Forms.DataGridViewTextBoxColumn
#End Region
End Class
