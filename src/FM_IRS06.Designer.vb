<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FM_IRS06
	Inherits PCBank.FBWCommon.BaseForm

	<System.Diagnostics.DebuggerNonUserCode()> _
	Public Sub New()
		MyBase.New()
		InitializeComponent()
	End Sub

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

	'Windows フォーム デザイナーで必要です。
	Private components As System.ComponentModel.IContainer

	Private ADOBind_odat_SosinHead As Microsoft.VisualBasic.Compatibility.VB6.MBindingCollection
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents otxt_FurikomiNaiyo As PCBank.FBWCommon.Controls.ftrTextBox
	Public WithEvents otxt_ShiteiM As PCBank.FBWCommon.Controls.ftrTextBox
	Public WithEvents otxt_ShiteiD As PCBank.FBWCommon.Controls.ftrTextBox
	Public WithEvents ocsc_ToolButton_1 As System.Windows.Forms.Button
	Public WithEvents ocsc_ToolButton_0 As System.Windows.Forms.Button
	Public WithEvents ocsc_ToolButton_2 As System.Windows.Forms.Button
	Public WithEvents olbl_SakuseiM As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents Label2_6 As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents Label2_5 As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents Label2_1 As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents olbl_SakuseiD As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents Label1 As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents Label2_11 As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents Label2_13 As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents Label2_16 As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents Label2_17 As PCBank.FBWCommon.Controls.ftrLabel
	'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
	'Windows フォーム デザイナーを使用して変更できます。  
	'コード エディタを使って変更しないでください。
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FM_IRS06))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
		Me.ocsc_ToolButton_1 = New System.Windows.Forms.Button
		Me.ocsc_ToolButton_0 = New System.Windows.Forms.Button
		Me.ocsc_ToolButton_2 = New System.Windows.Forms.Button
		Me.otxt_FurikomiNaiyo = New PCBank.FBWCommon.Controls.ftrTextBox
		Me.otxt_ShiteiM = New PCBank.FBWCommon.Controls.ftrTextBox
		Me.otxt_ShiteiD = New PCBank.FBWCommon.Controls.ftrTextBox
		Me.olbl_SakuseiM = New PCBank.FBWCommon.Controls.ftrLabel
		Me.Label2_6 = New PCBank.FBWCommon.Controls.ftrLabel
		Me.Label2_5 = New PCBank.FBWCommon.Controls.ftrLabel
		Me.Label2_1 = New PCBank.FBWCommon.Controls.ftrLabel
		Me.olbl_SakuseiD = New PCBank.FBWCommon.Controls.ftrLabel
		Me.Label1 = New PCBank.FBWCommon.Controls.ftrLabel
		Me.Label2_11 = New PCBank.FBWCommon.Controls.ftrLabel
		Me.Label2_13 = New PCBank.FBWCommon.Controls.ftrLabel
		Me.Label2_16 = New PCBank.FBWCommon.Controls.ftrLabel
		Me.Label2_17 = New PCBank.FBWCommon.Controls.ftrLabel
		Me.odat_SosinHead = New System.Windows.Forms.BindingSource(Me.components)
		CType(Me.odat_SosinHead, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'ocsc_ToolButton_1
		'
		Me.ocsc_ToolButton_1.BackColor = System.Drawing.SystemColors.Control
		Me.ocsc_ToolButton_1.Cursor = System.Windows.Forms.Cursors.Default
		Me.ocsc_ToolButton_1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ocsc_ToolButton_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ocsc_ToolButton_1.Image = CType(resources.GetObject("ocsc_ToolButton_1.Image"), System.Drawing.Image)
		Me.ocsc_ToolButton_1.Location = New System.Drawing.Point(318, 0)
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
		Me.ocsc_ToolButton_0.Location = New System.Drawing.Point(284, 0)
		Me.ocsc_ToolButton_0.Name = "ocsc_ToolButton_0"
		Me.ocsc_ToolButton_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ocsc_ToolButton_0.Size = New System.Drawing.Size(35, 35)
		Me.ocsc_ToolButton_0.TabIndex = 4
		Me.ocsc_ToolButton_0.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.ToolTip1.SetToolTip(Me.ocsc_ToolButton_0, "確定")
		Me.ocsc_ToolButton_0.UseVisualStyleBackColor = False
		'
		'ocsc_ToolButton_2
		'
		Me.ocsc_ToolButton_2.BackColor = System.Drawing.SystemColors.Control
		Me.ocsc_ToolButton_2.Cursor = System.Windows.Forms.Cursors.Default
		Me.ocsc_ToolButton_2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ocsc_ToolButton_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ocsc_ToolButton_2.Image = CType(resources.GetObject("ocsc_ToolButton_2.Image"), System.Drawing.Image)
		Me.ocsc_ToolButton_2.Location = New System.Drawing.Point(251, 104)
		Me.ocsc_ToolButton_2.Name = "ocsc_ToolButton_2"
		Me.ocsc_ToolButton_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ocsc_ToolButton_2.Size = New System.Drawing.Size(35, 35)
		Me.ocsc_ToolButton_2.TabIndex = 2
		Me.ocsc_ToolButton_2.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.ToolTip1.SetToolTip(Me.ocsc_ToolButton_2, "カレンダー")
		Me.ocsc_ToolButton_2.UseVisualStyleBackColor = False
		'
		'otxt_FurikomiNaiyo
		'
		Me.otxt_FurikomiNaiyo.AcceptsReturn = True
		Me.otxt_FurikomiNaiyo.BackColor = System.Drawing.SystemColors.Window
		Me.otxt_FurikomiNaiyo.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.otxt_FurikomiNaiyo.DisabledChangeColor = True
		Me.otxt_FurikomiNaiyo.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.otxt_FurikomiNaiyo.ForeColor = System.Drawing.Color.Black
		Me.otxt_FurikomiNaiyo.ImeMode = System.Windows.Forms.ImeMode.Hiragana
		Me.otxt_FurikomiNaiyo.Location = New System.Drawing.Point(140, 145)
		Me.otxt_FurikomiNaiyo.MaxLength = 20
		Me.otxt_FurikomiNaiyo.Name = "otxt_FurikomiNaiyo"
		Me.otxt_FurikomiNaiyo.Offset = New System.Drawing.Point(0, 0)
		Me.otxt_FurikomiNaiyo.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.otxt_FurikomiNaiyo.Size = New System.Drawing.Size(172, 23)
		Me.otxt_FurikomiNaiyo.TabIndex = 3
		Me.otxt_FurikomiNaiyo.Text = "２６日振込分"
		'
		'otxt_ShiteiM
		'
		Me.otxt_ShiteiM.AcceptsReturn = True
		Me.otxt_ShiteiM.BackColor = System.Drawing.SystemColors.Window
		Me.otxt_ShiteiM.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.otxt_ShiteiM.DisabledChangeColor = True
		Me.otxt_ShiteiM.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.otxt_ShiteiM.ForeColor = System.Drawing.SystemColors.WindowText
		Me.otxt_ShiteiM.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.otxt_ShiteiM.Location = New System.Drawing.Point(140, 109)
		Me.otxt_ShiteiM.MaxLength = 2
		Me.otxt_ShiteiM.Name = "otxt_ShiteiM"
		Me.otxt_ShiteiM.Offset = New System.Drawing.Point(0, 0)
		Me.otxt_ShiteiM.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.otxt_ShiteiM.Size = New System.Drawing.Size(25, 23)
		Me.otxt_ShiteiM.TabIndex = 0
		Me.otxt_ShiteiM.Text = "10" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
		Me.otxt_ShiteiM.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'otxt_ShiteiD
		'
		Me.otxt_ShiteiD.AcceptsReturn = True
		Me.otxt_ShiteiD.BackColor = System.Drawing.SystemColors.Window
		Me.otxt_ShiteiD.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.otxt_ShiteiD.DisabledChangeColor = True
		Me.otxt_ShiteiD.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.otxt_ShiteiD.ForeColor = System.Drawing.SystemColors.WindowText
		Me.otxt_ShiteiD.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.otxt_ShiteiD.Location = New System.Drawing.Point(188, 109)
		Me.otxt_ShiteiD.MaxLength = 2
		Me.otxt_ShiteiD.Name = "otxt_ShiteiD"
		Me.otxt_ShiteiD.Offset = New System.Drawing.Point(0, 0)
		Me.otxt_ShiteiD.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.otxt_ShiteiD.Size = New System.Drawing.Size(25, 23)
		Me.otxt_ShiteiD.TabIndex = 1
		Me.otxt_ShiteiD.Text = "26" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
		Me.otxt_ShiteiD.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'olbl_SakuseiM
		'
		Me.olbl_SakuseiM.BackColor = System.Drawing.SystemColors.Control
		Me.olbl_SakuseiM.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.olbl_SakuseiM.Cursor = System.Windows.Forms.Cursors.Default
		Me.olbl_SakuseiM.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.olbl_SakuseiM.ForeColor = System.Drawing.SystemColors.ControlText
		Me.olbl_SakuseiM.Location = New System.Drawing.Point(140, 75)
		Me.olbl_SakuseiM.Name = "olbl_SakuseiM"
		Me.olbl_SakuseiM.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.olbl_SakuseiM.Size = New System.Drawing.Size(27, 24)
		Me.olbl_SakuseiM.TabIndex = 15
		Me.olbl_SakuseiM.Text = "10"
		Me.olbl_SakuseiM.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'Label2_6
		'
		Me.Label2_6.BackColor = System.Drawing.Color.Transparent
		Me.Label2_6.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2_6.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label2_6.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2_6.Location = New System.Drawing.Point(219, 77)
		Me.Label2_6.Name = "Label2_6"
		Me.Label2_6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2_6.Size = New System.Drawing.Size(17, 20)
		Me.Label2_6.TabIndex = 14
		Me.Label2_6.Text = "日"
		'
		'Label2_5
		'
		Me.Label2_5.BackColor = System.Drawing.Color.Transparent
		Me.Label2_5.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2_5.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label2_5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2_5.Location = New System.Drawing.Point(166, 77)
		Me.Label2_5.Name = "Label2_5"
		Me.Label2_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2_5.Size = New System.Drawing.Size(17, 20)
		Me.Label2_5.TabIndex = 13
		Me.Label2_5.Text = "月"
		'
		'Label2_1
		'
		Me.Label2_1.AutoSize = True
		Me.Label2_1.BackColor = System.Drawing.Color.Transparent
		Me.Label2_1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label2_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2_1.Location = New System.Drawing.Point(32, 147)
		Me.Label2_1.Name = "Label2_1"
		Me.Label2_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2_1.Size = New System.Drawing.Size(103, 15)
		Me.Label2_1.TabIndex = 12
		Me.Label2_1.Text = "振込内容メモ"
		Me.Label2_1.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'olbl_SakuseiD
		'
		Me.olbl_SakuseiD.BackColor = System.Drawing.SystemColors.Control
		Me.olbl_SakuseiD.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.olbl_SakuseiD.Cursor = System.Windows.Forms.Cursors.Default
		Me.olbl_SakuseiD.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.olbl_SakuseiD.ForeColor = System.Drawing.SystemColors.ControlText
		Me.olbl_SakuseiD.Location = New System.Drawing.Point(187, 75)
		Me.olbl_SakuseiD.Name = "olbl_SakuseiD"
		Me.olbl_SakuseiD.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.olbl_SakuseiD.Size = New System.Drawing.Size(27, 24)
		Me.olbl_SakuseiD.TabIndex = 11
		Me.olbl_SakuseiD.Text = "23"
		Me.olbl_SakuseiD.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'Label1
		'
		Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label1.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label1.ForeColor = System.Drawing.Color.White
		Me.Label1.Location = New System.Drawing.Point(20, 21)
		Me.Label1.Name = "Label1"
		Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label1.Size = New System.Drawing.Size(164, 25)
		Me.Label1.TabIndex = 10
		Me.Label1.Text = "抽出情報入力"
		Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'Label2_11
		'
		Me.Label2_11.BackColor = System.Drawing.Color.Transparent
		Me.Label2_11.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2_11.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label2_11.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2_11.Location = New System.Drawing.Point(80, 77)
		Me.Label2_11.Name = "Label2_11"
		Me.Label2_11.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2_11.Size = New System.Drawing.Size(54, 17)
		Me.Label2_11.TabIndex = 9
		Me.Label2_11.Text = "作成日"
		Me.Label2_11.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Label2_13
		'
		Me.Label2_13.BackColor = System.Drawing.Color.Transparent
		Me.Label2_13.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2_13.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label2_13.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2_13.Location = New System.Drawing.Point(80, 111)
		Me.Label2_13.Name = "Label2_13"
		Me.Label2_13.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2_13.Size = New System.Drawing.Size(54, 17)
		Me.Label2_13.TabIndex = 8
		Me.Label2_13.Text = "振込日"
		Me.Label2_13.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Label2_16
		'
		Me.Label2_16.BackColor = System.Drawing.Color.Transparent
		Me.Label2_16.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2_16.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label2_16.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2_16.Location = New System.Drawing.Point(166, 111)
		Me.Label2_16.Name = "Label2_16"
		Me.Label2_16.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2_16.Size = New System.Drawing.Size(17, 15)
		Me.Label2_16.TabIndex = 7
		Me.Label2_16.Text = "月"
		'
		'Label2_17
		'
		Me.Label2_17.BackColor = System.Drawing.Color.Transparent
		Me.Label2_17.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2_17.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label2_17.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2_17.Location = New System.Drawing.Point(219, 111)
		Me.Label2_17.Name = "Label2_17"
		Me.Label2_17.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2_17.Size = New System.Drawing.Size(17, 15)
		Me.Label2_17.TabIndex = 6
		Me.Label2_17.Text = "日"
		'
		'FM_IRS06
		'
		Me.AcceptButton = Me.ocsc_ToolButton_0
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.ClientSize = New System.Drawing.Size(354, 190)
		Me.ControlBox = False
		Me.Controls.Add(Me.otxt_FurikomiNaiyo)
		Me.Controls.Add(Me.otxt_ShiteiM)
		Me.Controls.Add(Me.otxt_ShiteiD)
		Me.Controls.Add(Me.ocsc_ToolButton_1)
		Me.Controls.Add(Me.ocsc_ToolButton_0)
		Me.Controls.Add(Me.ocsc_ToolButton_2)
		Me.Controls.Add(Me.olbl_SakuseiM)
		Me.Controls.Add(Me.Label2_6)
		Me.Controls.Add(Me.Label2_5)
		Me.Controls.Add(Me.Label2_1)
		Me.Controls.Add(Me.olbl_SakuseiD)
		Me.Controls.Add(Me.Label1)
		Me.Controls.Add(Me.Label2_11)
		Me.Controls.Add(Me.Label2_13)
		Me.Controls.Add(Me.Label2_16)
		Me.Controls.Add(Me.Label2_17)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.Location = New System.Drawing.Point(481, 117)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "FM_IRS06"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
		Me.Text = "振込らくらく訂正（総合振込）：抽出情報入力"
		CType(Me.odat_SosinHead, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
	Friend WithEvents odat_SosinHead As System.Windows.Forms.BindingSource
End Class
