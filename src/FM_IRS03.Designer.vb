<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FM_IRS03
#Region "Windows フォーム デザイナで生成されたコード "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form は Dispose をオーバーライドしてコンポーネント一覧をクリーンアップします。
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
	Public WithEvents ocsc_ToolButton_0 As System.Windows.Forms.Button
	Public WithEvents oopt_Keisiki_0 As System.Windows.Forms.RadioButton
	Public WithEvents oopt_Keisiki_1 As System.Windows.Forms.RadioButton
	Public WithEvents ocsc_ToolButton_1 As System.Windows.Forms.Button
	Public WithEvents olbl_txt2 As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents olbl_txt1 As PCBank.FBWCommon.Controls.ftrLabel
	Public WithEvents Label1 As PCBank.FBWCommon.Controls.ftrLabel
	'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
	'Windows フォーム デザイナを使用して変更できます。
	'コード エディタを使って変更しないでください。
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FM_IRS03))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.ocsc_ToolButton_0 = New System.Windows.Forms.Button
		Me.ocsc_ToolButton_1 = New System.Windows.Forms.Button
		Me.oopt_Keisiki_0 = New System.Windows.Forms.RadioButton
		Me.oopt_Keisiki_1 = New System.Windows.Forms.RadioButton
		Me.olbl_txt2 = New PCBank.FBWCommon.Controls.ftrLabel
		Me.olbl_txt1 = New PCBank.FBWCommon.Controls.ftrLabel
		Me.Label1 = New PCBank.FBWCommon.Controls.ftrLabel
		Me.SuspendLayout()
		'
		'ocsc_ToolButton_0
		'
		Me.ocsc_ToolButton_0.BackColor = System.Drawing.SystemColors.Control
		Me.ocsc_ToolButton_0.Cursor = System.Windows.Forms.Cursors.Default
		Me.ocsc_ToolButton_0.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ocsc_ToolButton_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ocsc_ToolButton_0.Image = CType(resources.GetObject("ocsc_ToolButton_0.Image"), System.Drawing.Image)
		Me.ocsc_ToolButton_0.Location = New System.Drawing.Point(296, 0)
		Me.ocsc_ToolButton_0.Name = "ocsc_ToolButton_0"
		Me.ocsc_ToolButton_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ocsc_ToolButton_0.Size = New System.Drawing.Size(35, 35)
		Me.ocsc_ToolButton_0.TabIndex = 2
		Me.ocsc_ToolButton_0.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.ToolTip1.SetToolTip(Me.ocsc_ToolButton_0, "確定")
		Me.ocsc_ToolButton_0.UseVisualStyleBackColor = False
		'
		'ocsc_ToolButton_1
		'
		Me.ocsc_ToolButton_1.BackColor = System.Drawing.SystemColors.Control
		Me.ocsc_ToolButton_1.Cursor = System.Windows.Forms.Cursors.Default
		Me.ocsc_ToolButton_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ocsc_ToolButton_1.Image = CType(resources.GetObject("ocsc_ToolButton_1.Image"), System.Drawing.Image)
		Me.ocsc_ToolButton_1.Location = New System.Drawing.Point(331, 0)
		Me.ocsc_ToolButton_1.Name = "ocsc_ToolButton_1"
		Me.ocsc_ToolButton_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ocsc_ToolButton_1.Size = New System.Drawing.Size(35, 35)
		Me.ocsc_ToolButton_1.TabIndex = 4
		Me.ocsc_ToolButton_1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		Me.ToolTip1.SetToolTip(Me.ocsc_ToolButton_1, "キャンセル")
		Me.ocsc_ToolButton_1.UseVisualStyleBackColor = False
		'
		'oopt_Keisiki_0
		'
		Me.oopt_Keisiki_0.BackColor = System.Drawing.Color.Transparent
		Me.oopt_Keisiki_0.Cursor = System.Windows.Forms.Cursors.Default
		Me.oopt_Keisiki_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.oopt_Keisiki_0.Location = New System.Drawing.Point(46, 64)
		Me.oopt_Keisiki_0.Name = "oopt_Keisiki_0"
		Me.oopt_Keisiki_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.oopt_Keisiki_0.Size = New System.Drawing.Size(17, 17)
		Me.oopt_Keisiki_0.TabIndex = 0
		Me.oopt_Keisiki_0.TabStop = True
		Me.oopt_Keisiki_0.UseVisualStyleBackColor = False
		'
		'oopt_Keisiki_1
		'
		Me.oopt_Keisiki_1.BackColor = System.Drawing.Color.Transparent
		Me.oopt_Keisiki_1.Cursor = System.Windows.Forms.Cursors.Default
		Me.oopt_Keisiki_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.oopt_Keisiki_1.Location = New System.Drawing.Point(46, 85)
		Me.oopt_Keisiki_1.Name = "oopt_Keisiki_1"
		Me.oopt_Keisiki_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.oopt_Keisiki_1.Size = New System.Drawing.Size(17, 25)
		Me.oopt_Keisiki_1.TabIndex = 1
		Me.oopt_Keisiki_1.TabStop = True
		Me.oopt_Keisiki_1.UseVisualStyleBackColor = False
		'
		'olbl_txt2
		'
		Me.olbl_txt2.AutoSize = True
		Me.olbl_txt2.BackColor = System.Drawing.Color.Transparent
		Me.olbl_txt2.Cursor = System.Windows.Forms.Cursors.Default
		Me.olbl_txt2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.olbl_txt2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.olbl_txt2.Location = New System.Drawing.Point(64, 88)
		Me.olbl_txt2.Name = "olbl_txt2"
		Me.olbl_txt2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.olbl_txt2.Size = New System.Drawing.Size(247, 15)
		Me.olbl_txt2.TabIndex = 6
		Me.olbl_txt2.Text = "ＣＳＶ形式（独自フォーマット）"
		'
		'olbl_txt1
		'
		Me.olbl_txt1.AutoSize = True
		Me.olbl_txt1.BackColor = System.Drawing.Color.Transparent
		Me.olbl_txt1.Cursor = System.Windows.Forms.Cursors.Default
		Me.olbl_txt1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.olbl_txt1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.olbl_txt1.Location = New System.Drawing.Point(64, 64)
		Me.olbl_txt1.Name = "olbl_txt1"
		Me.olbl_txt1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.olbl_txt1.Size = New System.Drawing.Size(103, 15)
		Me.olbl_txt1.TabIndex = 5
		Me.olbl_txt1.Text = "ＴＥＸＴ形式"
		'
		'Label1
		'
		Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label1.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label1.ForeColor = System.Drawing.Color.White
		Me.Label1.Location = New System.Drawing.Point(24, 16)
		Me.Label1.Name = "Label1"
		Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label1.Size = New System.Drawing.Size(109, 25)
		Me.Label1.TabIndex = 3
		Me.Label1.Text = "形式選択"
		Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'FM_IRS03
		'
		Me.AcceptButton = Me.ocsc_ToolButton_0
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.ClientSize = New System.Drawing.Size(366, 133)
		Me.ControlBox = False
		Me.Controls.Add(Me.ocsc_ToolButton_0)
		Me.Controls.Add(Me.oopt_Keisiki_0)
		Me.Controls.Add(Me.oopt_Keisiki_1)
		Me.Controls.Add(Me.ocsc_ToolButton_1)
		Me.Controls.Add(Me.olbl_txt2)
		Me.Controls.Add(Me.olbl_txt1)
		Me.Controls.Add(Me.Label1)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.KeyPreview = False
		Me.Location = New System.Drawing.Point(417, 565)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "FM_IRS03"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
		Me.Text = "外部保存"
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
#End Region
End Class
