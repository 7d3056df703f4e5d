Option Strict Off
Option Explicit On

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class FM_IRS01
#Region "Windows フォーム デザイナで生成されたコード "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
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
	Private ADOBind_odat_Joho_S11 As Microsoft.VisualBasic.Compatibility.VB6.MBindingCollection
	Public WithEvents otxt_TusinAnsyo As PCBank.FBWCommon.Controls.ftrTextBox
	Public WithEvents otxt_KaisyaMemo As PCBank.FBWCommon.Controls.ftrTextBox
	Public WithEvents otxt_KaisyaCode As PCBank.FBWCommon.Controls.ftrTextBox
	Public WithEvents otxt_IraiName As PCBank.FBWCommon.Controls.ftrTextBox
	Public WithEvents ocsc_ToolButton_1 As System.Windows.Forms.Button
	Public WithEvents ocsc_ToolButton_0 As System.Windows.Forms.Button
	Public WithEvents Label2_1 As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents Label2_4 As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents Label2_0 As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents olbl_TohoCode As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents Label2_23 As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents Label2_18 As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents olbl_BranchCD As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents Label2_14 As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents olbl_BankCD As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents Label1 As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents olbl_KozaNo As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents olbl_Kamoku As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents olbl_BankKJ As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents olbl_BranchKJ As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents Label2_7 As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents Label2_8 As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents Label2_9 As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents Label2_10 As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents Label2_11 As PCBank.FBWCommon.Controls.ftrLabel
	'注意: 以下のプロシージャは Windows フォーム デザイナで必要です。
	'Windows フォーム デザイナを使用して変更できます。  
	'コード エディタを使って変更しないでください。
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FM_IRS01))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.ocsc_ToolButton_1 = New System.Windows.Forms.Button
		Me.ocsc_ToolButton_0 = New System.Windows.Forms.Button
		Me.otxt_TusinAnsyo = New PCBank.FBWCommon.Controls.ftrTextBox
		Me.otxt_KaisyaMemo = New PCBank.FBWCommon.Controls.ftrTextBox
		Me.otxt_KaisyaCode = New PCBank.FBWCommon.Controls.ftrTextBox
		Me.otxt_IraiName = New PCBank.FBWCommon.Controls.ftrTextBox
		Me.Label2_1 = New PCBank.FBWCommon.Controls.ftrLabel
		Me.Label2_4 = New PCBank.FBWCommon.Controls.ftrLabel
		Me.Label2_0 = New PCBank.FBWCommon.Controls.ftrLabel
		Me.olbl_TohoCode = New PCBank.FBWCommon.Controls.ftrLabel
		Me.Label2_23 = New PCBank.FBWCommon.Controls.ftrLabel
		Me.Label2_18 = New PCBank.FBWCommon.Controls.ftrLabel
		Me.olbl_BranchCD = New PCBank.FBWCommon.Controls.ftrLabel
		Me.Label2_14 = New PCBank.FBWCommon.Controls.ftrLabel
		Me.olbl_BankCD = New PCBank.FBWCommon.Controls.ftrLabel
		Me.Label1 = New PCBank.FBWCommon.Controls.ftrLabel
		Me.olbl_KozaNo = New PCBank.FBWCommon.Controls.ftrLabel
		Me.olbl_Kamoku = New PCBank.FBWCommon.Controls.ftrLabel
		Me.olbl_BankKJ = New PCBank.FBWCommon.Controls.ftrLabel
		Me.olbl_BranchKJ = New PCBank.FBWCommon.Controls.ftrLabel
		Me.Label2_7 = New PCBank.FBWCommon.Controls.ftrLabel
		Me.Label2_8 = New PCBank.FBWCommon.Controls.ftrLabel
		Me.Label2_9 = New PCBank.FBWCommon.Controls.ftrLabel
		Me.Label2_10 = New PCBank.FBWCommon.Controls.ftrLabel
		Me.Label2_11 = New PCBank.FBWCommon.Controls.ftrLabel
		Me.odat_Joho_S11 = New System.Windows.Forms.BindingSource(Me.components)
		CType(Me.odat_Joho_S11, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'ocsc_ToolButton_1
		'
		Me.ocsc_ToolButton_1.BackColor = System.Drawing.SystemColors.Control
		Me.ocsc_ToolButton_1.Cursor = System.Windows.Forms.Cursors.Default
		Me.ocsc_ToolButton_1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ocsc_ToolButton_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ocsc_ToolButton_1.Image = CType(resources.GetObject("ocsc_ToolButton_1.Image"), System.Drawing.Image)
		Me.ocsc_ToolButton_1.Location = New System.Drawing.Point(518, 0)
		Me.ocsc_ToolButton_1.Name = "ocsc_ToolButton_1"
		Me.ocsc_ToolButton_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ocsc_ToolButton_1.Size = New System.Drawing.Size(35, 35)
		Me.ocsc_ToolButton_1.TabIndex = 5
		Me.ocsc_ToolButton_1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.ToolTip1.SetToolTip(Me.ocsc_ToolButton_1, "キャンセル")
		Me.ocsc_ToolButton_1.UseVisualStyleBackColor = False
		'
		'ocsc_ToolButton_0
		'
		Me.ocsc_ToolButton_0.BackColor = System.Drawing.SystemColors.Control
		Me.ocsc_ToolButton_0.Cursor = System.Windows.Forms.Cursors.Default
		Me.ocsc_ToolButton_0.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ocsc_ToolButton_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ocsc_ToolButton_0.Image = CType(resources.GetObject("ocsc_ToolButton_0.Image"), System.Drawing.Image)
		Me.ocsc_ToolButton_0.Location = New System.Drawing.Point(484, 0)
		Me.ocsc_ToolButton_0.Name = "ocsc_ToolButton_0"
		Me.ocsc_ToolButton_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ocsc_ToolButton_0.Size = New System.Drawing.Size(35, 35)
		Me.ocsc_ToolButton_0.TabIndex = 4
		Me.ocsc_ToolButton_0.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.ToolTip1.SetToolTip(Me.ocsc_ToolButton_0, "確定")
		Me.ocsc_ToolButton_0.UseVisualStyleBackColor = False
		'
		'otxt_TusinAnsyo
		'
		Me.otxt_TusinAnsyo.AcceptsReturn = True
		Me.otxt_TusinAnsyo.BackColor = System.Drawing.SystemColors.Window
		Me.otxt_TusinAnsyo.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.otxt_TusinAnsyo.DisabledChangeColor = True
		Me.otxt_TusinAnsyo.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.otxt_TusinAnsyo.ForeColor = System.Drawing.SystemColors.WindowText
		Me.otxt_TusinAnsyo.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.otxt_TusinAnsyo.Location = New System.Drawing.Point(188, 293)
		Me.otxt_TusinAnsyo.MaxLength = 6
		Me.otxt_TusinAnsyo.Name = "otxt_TusinAnsyo"
		Me.otxt_TusinAnsyo.Offset = New System.Drawing.Point(0, 0)
		Me.otxt_TusinAnsyo.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
		Me.otxt_TusinAnsyo.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.otxt_TusinAnsyo.Size = New System.Drawing.Size(67, 23)
		Me.otxt_TusinAnsyo.TabIndex = 3
		'
		'otxt_KaisyaMemo
		'
		Me.otxt_KaisyaMemo.AcceptsReturn = True
		Me.otxt_KaisyaMemo.BackColor = System.Drawing.SystemColors.Window
		Me.otxt_KaisyaMemo.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.otxt_KaisyaMemo.DisabledChangeColor = True
		Me.otxt_KaisyaMemo.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.otxt_KaisyaMemo.ForeColor = System.Drawing.SystemColors.WindowText
		Me.otxt_KaisyaMemo.ImeMode = System.Windows.Forms.ImeMode.Hiragana
		Me.otxt_KaisyaMemo.Location = New System.Drawing.Point(292, 260)
		Me.otxt_KaisyaMemo.MaxLength = 30
		Me.otxt_KaisyaMemo.Name = "otxt_KaisyaMemo"
		Me.otxt_KaisyaMemo.Offset = New System.Drawing.Point(0, 0)
		Me.otxt_KaisyaMemo.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.otxt_KaisyaMemo.Size = New System.Drawing.Size(250, 23)
		Me.otxt_KaisyaMemo.TabIndex = 2
		'
		'otxt_KaisyaCode
		'
		Me.otxt_KaisyaCode.AcceptsReturn = True
		Me.otxt_KaisyaCode.BackColor = System.Drawing.SystemColors.Window
		Me.otxt_KaisyaCode.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.otxt_KaisyaCode.DisabledChangeColor = True
		Me.otxt_KaisyaCode.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.otxt_KaisyaCode.ForeColor = System.Drawing.SystemColors.WindowText
		Me.otxt_KaisyaCode.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.otxt_KaisyaCode.Location = New System.Drawing.Point(188, 260)
		Me.otxt_KaisyaCode.MaxLength = 10
		Me.otxt_KaisyaCode.Name = "otxt_KaisyaCode"
		Me.otxt_KaisyaCode.Offset = New System.Drawing.Point(0, 0)
		Me.otxt_KaisyaCode.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.otxt_KaisyaCode.Size = New System.Drawing.Size(94, 23)
		Me.otxt_KaisyaCode.TabIndex = 1
		'
		'otxt_IraiName
		'
		Me.otxt_IraiName.AcceptsReturn = True
		Me.otxt_IraiName.BackColor = System.Drawing.SystemColors.Window
		Me.otxt_IraiName.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.otxt_IraiName.DisabledChangeColor = True
		Me.otxt_IraiName.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.otxt_IraiName.ForeColor = System.Drawing.SystemColors.WindowText
		Me.otxt_IraiName.ImeMode = System.Windows.Forms.ImeMode.KatakanaHalf
		Me.otxt_IraiName.Location = New System.Drawing.Point(188, 226)
		Me.otxt_IraiName.MaxLength = 40
		Me.otxt_IraiName.Name = "otxt_IraiName"
		Me.otxt_IraiName.Offset = New System.Drawing.Point(0, 0)
		Me.otxt_IraiName.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.otxt_IraiName.Size = New System.Drawing.Size(337, 23)
		Me.otxt_IraiName.TabIndex = 0
		'
		'Label2_1
		'
		Me.Label2_1.AutoSize = True
		Me.Label2_1.BackColor = System.Drawing.Color.Transparent
		Me.Label2_1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label2_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2_1.Location = New System.Drawing.Point(118, 296)
		Me.Label2_1.Name = "Label2_1"
		Me.Label2_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2_1.Size = New System.Drawing.Size(71, 15)
		Me.Label2_1.TabIndex = 24
		Me.Label2_1.Text = "通信暗証"
		Me.Label2_1.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Label2_4
		'
		Me.Label2_4.AutoSize = True
		Me.Label2_4.BackColor = System.Drawing.Color.Transparent
		Me.Label2_4.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2_4.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label2_4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2_4.Location = New System.Drawing.Point(324, 201)
		Me.Label2_4.Name = "Label2_4"
		Me.Label2_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2_4.Size = New System.Drawing.Size(119, 15)
		Me.Label2_4.TabIndex = 23
		Me.Label2_4.Text = "（企業コード）"
		'
		'Label2_0
		'
		Me.Label2_0.AutoSize = True
		Me.Label2_0.BackColor = System.Drawing.Color.Transparent
		Me.Label2_0.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label2_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2_0.Location = New System.Drawing.Point(9, 201)
		Me.Label2_0.Name = "Label2_0"
		Me.Label2_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2_0.Size = New System.Drawing.Size(183, 15)
		Me.Label2_0.TabIndex = 22
		Me.Label2_0.Text = "当方センター確認コード"
		Me.Label2_0.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'olbl_TohoCode
		'
		Me.olbl_TohoCode.BackColor = System.Drawing.SystemColors.Control
		Me.olbl_TohoCode.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.olbl_TohoCode.Cursor = System.Windows.Forms.Cursors.Default
		Me.olbl_TohoCode.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.olbl_TohoCode.ForeColor = System.Drawing.SystemColors.ControlText
		Me.olbl_TohoCode.Location = New System.Drawing.Point(190, 197)
		Me.olbl_TohoCode.Name = "olbl_TohoCode"
		Me.olbl_TohoCode.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.olbl_TohoCode.Size = New System.Drawing.Size(131, 24)
		Me.olbl_TohoCode.TabIndex = 21
		'
		'Label2_23
		'
		Me.Label2_23.AutoSize = True
		Me.Label2_23.BackColor = System.Drawing.Color.Transparent
		Me.Label2_23.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2_23.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label2_23.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2_23.Location = New System.Drawing.Point(103, 264)
		Me.Label2_23.Name = "Label2_23"
		Me.Label2_23.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2_23.Size = New System.Drawing.Size(87, 15)
		Me.Label2_23.TabIndex = 20
		Me.Label2_23.Text = "会社コード"
		Me.Label2_23.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Label2_18
		'
		Me.Label2_18.AutoSize = True
		Me.Label2_18.BackColor = System.Drawing.Color.Transparent
		Me.Label2_18.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2_18.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label2_18.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2_18.Location = New System.Drawing.Point(367, 113)
		Me.Label2_18.Name = "Label2_18"
		Me.Label2_18.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2_18.Size = New System.Drawing.Size(87, 15)
		Me.Label2_18.TabIndex = 19
		Me.Label2_18.Text = "支店コード"
		Me.Label2_18.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'olbl_BranchCD
		'
		Me.olbl_BranchCD.BackColor = System.Drawing.SystemColors.Control
		Me.olbl_BranchCD.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.olbl_BranchCD.Cursor = System.Windows.Forms.Cursors.Default
		Me.olbl_BranchCD.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.olbl_BranchCD.ForeColor = System.Drawing.SystemColors.ControlText
		Me.olbl_BranchCD.Location = New System.Drawing.Point(453, 110)
		Me.olbl_BranchCD.Name = "olbl_BranchCD"
		Me.olbl_BranchCD.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.olbl_BranchCD.Size = New System.Drawing.Size(47, 24)
		Me.olbl_BranchCD.TabIndex = 18
		'
		'Label2_14
		'
		Me.Label2_14.AutoSize = True
		Me.Label2_14.BackColor = System.Drawing.Color.Transparent
		Me.Label2_14.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2_14.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label2_14.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2_14.Location = New System.Drawing.Point(367, 83)
		Me.Label2_14.Name = "Label2_14"
		Me.Label2_14.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2_14.Size = New System.Drawing.Size(87, 15)
		Me.Label2_14.TabIndex = 17
		Me.Label2_14.Text = "銀行コード"
		Me.Label2_14.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'olbl_BankCD
		'
		Me.olbl_BankCD.BackColor = System.Drawing.SystemColors.Control
		Me.olbl_BankCD.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.olbl_BankCD.Cursor = System.Windows.Forms.Cursors.Default
		Me.olbl_BankCD.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.olbl_BankCD.ForeColor = System.Drawing.SystemColors.ControlText
		Me.olbl_BankCD.Location = New System.Drawing.Point(453, 80)
		Me.olbl_BankCD.Name = "olbl_BankCD"
		Me.olbl_BankCD.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.olbl_BankCD.Size = New System.Drawing.Size(47, 24)
		Me.olbl_BankCD.TabIndex = 16
		'
		'Label1
		'
		Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label1.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label1.ForeColor = System.Drawing.Color.White
		Me.Label1.Location = New System.Drawing.Point(8, 40)
		Me.Label1.Name = "Label1"
		Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label1.Size = New System.Drawing.Size(388, 25)
		Me.Label1.TabIndex = 15
		Me.Label1.Text = "出金口座（返却資金入金口座）情報"
		Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'olbl_KozaNo
		'
		Me.olbl_KozaNo.BackColor = System.Drawing.SystemColors.Control
		Me.olbl_KozaNo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.olbl_KozaNo.Cursor = System.Windows.Forms.Cursors.Default
		Me.olbl_KozaNo.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.olbl_KozaNo.ForeColor = System.Drawing.SystemColors.ControlText
		Me.olbl_KozaNo.Location = New System.Drawing.Point(190, 168)
		Me.olbl_KozaNo.Name = "olbl_KozaNo"
		Me.olbl_KozaNo.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.olbl_KozaNo.Size = New System.Drawing.Size(92, 24)
		Me.olbl_KozaNo.TabIndex = 14
		Me.olbl_KozaNo.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'olbl_Kamoku
		'
		Me.olbl_Kamoku.BackColor = System.Drawing.SystemColors.Control
		Me.olbl_Kamoku.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.olbl_Kamoku.Cursor = System.Windows.Forms.Cursors.Default
		Me.olbl_Kamoku.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.olbl_Kamoku.ForeColor = System.Drawing.SystemColors.ControlText
		Me.olbl_Kamoku.Location = New System.Drawing.Point(190, 140)
		Me.olbl_Kamoku.Name = "olbl_Kamoku"
		Me.olbl_Kamoku.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.olbl_Kamoku.Size = New System.Drawing.Size(58, 24)
		Me.olbl_Kamoku.TabIndex = 13
		'
		'olbl_BankKJ
		'
		Me.olbl_BankKJ.BackColor = System.Drawing.SystemColors.Control
		Me.olbl_BankKJ.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.olbl_BankKJ.Cursor = System.Windows.Forms.Cursors.Default
		Me.olbl_BankKJ.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.olbl_BankKJ.ForeColor = System.Drawing.SystemColors.ControlText
		Me.olbl_BankKJ.Location = New System.Drawing.Point(190, 80)
		Me.olbl_BankKJ.Name = "olbl_BankKJ"
		Me.olbl_BankKJ.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.olbl_BankKJ.Size = New System.Drawing.Size(174, 24)
		Me.olbl_BankKJ.TabIndex = 12
		'
		'olbl_BranchKJ
		'
		Me.olbl_BranchKJ.BackColor = System.Drawing.SystemColors.Control
		Me.olbl_BranchKJ.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.olbl_BranchKJ.Cursor = System.Windows.Forms.Cursors.Default
		Me.olbl_BranchKJ.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.olbl_BranchKJ.ForeColor = System.Drawing.SystemColors.ControlText
		Me.olbl_BranchKJ.Location = New System.Drawing.Point(190, 110)
		Me.olbl_BranchKJ.Name = "olbl_BranchKJ"
		Me.olbl_BranchKJ.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.olbl_BranchKJ.Size = New System.Drawing.Size(174, 24)
		Me.olbl_BranchKJ.TabIndex = 11
		'
		'Label2_7
		'
		Me.Label2_7.AutoSize = True
		Me.Label2_7.BackColor = System.Drawing.Color.Transparent
		Me.Label2_7.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2_7.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label2_7.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2_7.Location = New System.Drawing.Point(118, 171)
		Me.Label2_7.Name = "Label2_7"
		Me.Label2_7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2_7.Size = New System.Drawing.Size(71, 15)
		Me.Label2_7.TabIndex = 10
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
		Me.Label2_8.Location = New System.Drawing.Point(133, 113)
		Me.Label2_8.Name = "Label2_8"
		Me.Label2_8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2_8.Size = New System.Drawing.Size(55, 15)
		Me.Label2_8.TabIndex = 9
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
		Me.Label2_9.Location = New System.Drawing.Point(86, 232)
		Me.Label2_9.Name = "Label2_9"
		Me.Label2_9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2_9.Size = New System.Drawing.Size(103, 15)
		Me.Label2_9.TabIndex = 8
		Me.Label2_9.Text = "振込依頼人名"
		Me.Label2_9.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Label2_10
		'
		Me.Label2_10.AutoSize = True
		Me.Label2_10.BackColor = System.Drawing.Color.Transparent
		Me.Label2_10.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2_10.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label2_10.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2_10.Location = New System.Drawing.Point(148, 143)
		Me.Label2_10.Name = "Label2_10"
		Me.Label2_10.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2_10.Size = New System.Drawing.Size(39, 15)
		Me.Label2_10.TabIndex = 7
		Me.Label2_10.Text = "科目"
		Me.Label2_10.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Label2_11
		'
		Me.Label2_11.AutoSize = True
		Me.Label2_11.BackColor = System.Drawing.Color.Transparent
		Me.Label2_11.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2_11.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label2_11.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2_11.Location = New System.Drawing.Point(133, 83)
		Me.Label2_11.Name = "Label2_11"
		Me.Label2_11.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2_11.Size = New System.Drawing.Size(55, 15)
		Me.Label2_11.TabIndex = 6
		Me.Label2_11.Text = "銀行名"
		Me.Label2_11.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'FM_IRS01
		'
		Me.AcceptButton = Me.ocsc_ToolButton_0
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.ClientSize = New System.Drawing.Size(553, 332)
		Me.ControlBox = False
		Me.Controls.Add(Me.olbl_BranchCD)
		Me.Controls.Add(Me.olbl_BankCD)
		Me.Controls.Add(Me.olbl_TohoCode)
		Me.Controls.Add(Me.otxt_TusinAnsyo)
		Me.Controls.Add(Me.otxt_KaisyaMemo)
		Me.Controls.Add(Me.otxt_KaisyaCode)
		Me.Controls.Add(Me.otxt_IraiName)
		Me.Controls.Add(Me.ocsc_ToolButton_1)
		Me.Controls.Add(Me.ocsc_ToolButton_0)
		Me.Controls.Add(Me.Label2_1)
		Me.Controls.Add(Me.Label2_4)
		Me.Controls.Add(Me.Label2_0)
		Me.Controls.Add(Me.Label2_23)
		Me.Controls.Add(Me.Label2_18)
		Me.Controls.Add(Me.Label2_14)
		Me.Controls.Add(Me.Label1)
		Me.Controls.Add(Me.olbl_KozaNo)
		Me.Controls.Add(Me.olbl_Kamoku)
		Me.Controls.Add(Me.olbl_BankKJ)
		Me.Controls.Add(Me.olbl_BranchKJ)
		Me.Controls.Add(Me.Label2_7)
		Me.Controls.Add(Me.Label2_8)
		Me.Controls.Add(Me.Label2_9)
		Me.Controls.Add(Me.Label2_10)
		Me.Controls.Add(Me.Label2_11)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.Location = New System.Drawing.Point(275, 114)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "FM_IRS01"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
		Me.Text = "振込らくらく訂正(総合振込）：出金口座情報"
		CType(Me.odat_Joho_S11, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
	Friend WithEvents odat_Joho_S11 As System.Windows.Forms.BindingSource
#End Region 
End Class
