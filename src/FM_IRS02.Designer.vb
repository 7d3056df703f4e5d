<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FM_IRS02
#Region "Windows フォーム デザイナによって生成されたコード "
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()

        InitializeComponent()
    End Sub

    'Form は Dispose をオーバーライドしてコンポーネントの一覧をクリーンアップします。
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

    Public WithEvents ocbo_Center As PCBank.FBWCommon.Controls.ftrComboBox
    Public WithEvents otxt_TsuushinPass As PCBank.FBWCommon.Controls.ftrTextBox
    Public WithEvents ocbo_TouCenter As PCBank.FBWCommon.Controls.ftrComboBox
    Public WithEvents ocsc_ToolButton_1 As System.Windows.Forms.Button
    Public WithEvents ocsc_ToolButton_0 As System.Windows.Forms.Button
    Public WithEvents Label3 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label2_0 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_CenterName As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_Call As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_GinCenter As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label2_11 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label2_10 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label2_8 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label2_4 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label2_3 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label2_2 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label2_1 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label1 As PCBank.FBWCommon.Controls.ftrLabel
    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FM_IRS02))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ocsc_ToolButton_1 = New System.Windows.Forms.Button()
        Me.ocsc_ToolButton_0 = New System.Windows.Forms.Button()
        Me.ocbo_Center = New PCBank.FBWCommon.Controls.ftrComboBox()
        Me.otxt_TsuushinPass = New PCBank.FBWCommon.Controls.ftrTextBox()
        Me.ocbo_TouCenter = New PCBank.FBWCommon.Controls.ftrComboBox()
        Me.Label3 = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.Label2_0 = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.olbl_CenterName = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.olbl_Call = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.olbl_GinCenter = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.Label2_11 = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.Label2_10 = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.Label2_8 = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.Label2_4 = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.Label2_3 = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.Label2_2 = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.Label2_1 = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.Label1 = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.SuspendLayout()
        '
        'ocsc_ToolButton_1
        '
        Me.ocsc_ToolButton_1.BackColor = System.Drawing.SystemColors.Control
        Me.ocsc_ToolButton_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocsc_ToolButton_1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ocsc_ToolButton_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocsc_ToolButton_1.Image = CType(resources.GetObject("ocsc_ToolButton_1.Image"), System.Drawing.Image)
        Me.ocsc_ToolButton_1.Location = New System.Drawing.Point(485, 0)
        Me.ocsc_ToolButton_1.Name = "ocsc_ToolButton_1"
        Me.ocsc_ToolButton_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocsc_ToolButton_1.Size = New System.Drawing.Size(35, 35)
        Me.ocsc_ToolButton_1.TabIndex = 4
        Me.ocsc_ToolButton_1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.ocsc_ToolButton_1, "戻る")
        Me.ocsc_ToolButton_1.UseVisualStyleBackColor = False
        '
        'ocsc_ToolButton_0
        '
        Me.ocsc_ToolButton_0.BackColor = System.Drawing.SystemColors.Control
        Me.ocsc_ToolButton_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocsc_ToolButton_0.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ocsc_ToolButton_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocsc_ToolButton_0.Image = CType(resources.GetObject("ocsc_ToolButton_0.Image"), System.Drawing.Image)
        Me.ocsc_ToolButton_0.Location = New System.Drawing.Point(450, 0)
        Me.ocsc_ToolButton_0.Name = "ocsc_ToolButton_0"
        Me.ocsc_ToolButton_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocsc_ToolButton_0.Size = New System.Drawing.Size(35, 35)
        Me.ocsc_ToolButton_0.TabIndex = 3
        Me.ocsc_ToolButton_0.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.ocsc_ToolButton_0, "通信開始")
        Me.ocsc_ToolButton_0.UseVisualStyleBackColor = False
        '
        'ocbo_Center
        '
        Me.ocbo_Center.BackColor = System.Drawing.SystemColors.Window
        Me.ocbo_Center.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocbo_Center.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ocbo_Center.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ocbo_Center.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ocbo_Center.Location = New System.Drawing.Point(216, 112)
        Me.ocbo_Center.Name = "ocbo_Center"
        Me.ocbo_Center.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocbo_Center.Size = New System.Drawing.Size(134, 24)
        Me.ocbo_Center.TabIndex = 0
        '
        'otxt_TsuushinPass
        '
        Me.otxt_TsuushinPass.AcceptsReturn = True
        Me.otxt_TsuushinPass.BackColor = System.Drawing.SystemColors.Window
        Me.otxt_TsuushinPass.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.otxt_TsuushinPass.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.otxt_TsuushinPass.ForeColor = System.Drawing.SystemColors.WindowText
        Me.otxt_TsuushinPass.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.otxt_TsuushinPass.Location = New System.Drawing.Point(216, 288)
        Me.otxt_TsuushinPass.MaxLength = 6
        Me.otxt_TsuushinPass.Name = "otxt_TsuushinPass"
        Me.otxt_TsuushinPass.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.otxt_TsuushinPass.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.otxt_TsuushinPass.Size = New System.Drawing.Size(57, 24)
        Me.otxt_TsuushinPass.TabIndex = 2
        '
        'ocbo_TouCenter
        '
        Me.ocbo_TouCenter.BackColor = System.Drawing.SystemColors.Window
        Me.ocbo_TouCenter.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocbo_TouCenter.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ocbo_TouCenter.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ocbo_TouCenter.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ocbo_TouCenter.Location = New System.Drawing.Point(216, 240)
        Me.ocbo_TouCenter.Name = "ocbo_TouCenter"
        Me.ocbo_TouCenter.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocbo_TouCenter.Size = New System.Drawing.Size(141, 24)
        Me.ocbo_TouCenter.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(216, 80)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(91, 24)
        Me.Label3.TabIndex = 17
        Me.Label3.Text = "総合振込"
        '
        'Label2_0
        '
        Me.Label2_0.AutoSize = True
        Me.Label2_0.BackColor = System.Drawing.Color.Transparent
        Me.Label2_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_0.Location = New System.Drawing.Point(360, 243)
        Me.Label2_0.Name = "Label2_0"
        Me.Label2_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_0.Size = New System.Drawing.Size(119, 15)
        Me.Label2_0.TabIndex = 16
        Me.Label2_0.Text = "（企業コード）"
        '
        'olbl_CenterName
        '
        Me.olbl_CenterName.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_CenterName.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_CenterName.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_CenterName.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_CenterName.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_CenterName.Location = New System.Drawing.Point(216, 144)
        Me.olbl_CenterName.Name = "olbl_CenterName"
        Me.olbl_CenterName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_CenterName.Size = New System.Drawing.Size(262, 24)
        Me.olbl_CenterName.TabIndex = 15
        '
        'olbl_Call
        '
        Me.olbl_Call.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_Call.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_Call.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_Call.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_Call.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_Call.Location = New System.Drawing.Point(216, 176)
        Me.olbl_Call.Name = "olbl_Call"
        Me.olbl_Call.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_Call.Size = New System.Drawing.Size(171, 24)
        Me.olbl_Call.TabIndex = 14
        '
        'olbl_GinCenter
        '
        Me.olbl_GinCenter.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_GinCenter.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_GinCenter.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_GinCenter.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_GinCenter.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_GinCenter.Location = New System.Drawing.Point(216, 208)
        Me.olbl_GinCenter.Name = "olbl_GinCenter"
        Me.olbl_GinCenter.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_GinCenter.Size = New System.Drawing.Size(127, 24)
        Me.olbl_GinCenter.TabIndex = 13
        '
        'Label2_11
        '
        Me.Label2_11.AutoSize = True
        Me.Label2_11.BackColor = System.Drawing.Color.Transparent
        Me.Label2_11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_11.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_11.Location = New System.Drawing.Point(32, 209)
        Me.Label2_11.Name = "Label2_11"
        Me.Label2_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_11.Size = New System.Drawing.Size(183, 15)
        Me.Label2_11.TabIndex = 12
        Me.Label2_11.Text = "銀行センター確認コード"
        Me.Label2_11.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2_10
        '
        Me.Label2_10.AutoSize = True
        Me.Label2_10.BackColor = System.Drawing.Color.Transparent
        Me.Label2_10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_10.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_10.Location = New System.Drawing.Point(142, 292)
        Me.Label2_10.Name = "Label2_10"
        Me.Label2_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_10.Size = New System.Drawing.Size(71, 15)
        Me.Label2_10.TabIndex = 11
        Me.Label2_10.Text = "通信暗証"
        Me.Label2_10.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2_8
        '
        Me.Label2_8.AutoSize = True
        Me.Label2_8.BackColor = System.Drawing.Color.Transparent
        Me.Label2_8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_8.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_8.Location = New System.Drawing.Point(32, 243)
        Me.Label2_8.Name = "Label2_8"
        Me.Label2_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_8.Size = New System.Drawing.Size(183, 15)
        Me.Label2_8.TabIndex = 10
        Me.Label2_8.Text = "当方センター確認コード"
        Me.Label2_8.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2_4
        '
        Me.Label2_4.AutoSize = True
        Me.Label2_4.BackColor = System.Drawing.Color.Transparent
        Me.Label2_4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_4.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_4.Location = New System.Drawing.Point(142, 179)
        Me.Label2_4.Name = "Label2_4"
        Me.Label2_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_4.Size = New System.Drawing.Size(71, 15)
        Me.Label2_4.TabIndex = 9
        Me.Label2_4.Text = "コール先"
        Me.Label2_4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2_3
        '
        Me.Label2_3.AutoSize = True
        Me.Label2_3.BackColor = System.Drawing.Color.Transparent
        Me.Label2_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_3.Location = New System.Drawing.Point(94, 147)
        Me.Label2_3.Name = "Label2_3"
        Me.Label2_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_3.Size = New System.Drawing.Size(119, 15)
        Me.Label2_3.TabIndex = 8
        Me.Label2_3.Text = "相手センター名"
        Me.Label2_3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2_2
        '
        Me.Label2_2.AutoSize = True
        Me.Label2_2.BackColor = System.Drawing.Color.Transparent
        Me.Label2_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_2.Location = New System.Drawing.Point(97, 117)
        Me.Label2_2.Name = "Label2_2"
        Me.Label2_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_2.Size = New System.Drawing.Size(119, 15)
        Me.Label2_2.TabIndex = 7
        Me.Label2_2.Text = "照会先センター"
        Me.Label2_2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2_1
        '
        Me.Label2_1.AutoSize = True
        Me.Label2_1.BackColor = System.Drawing.Color.Transparent
        Me.Label2_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_1.Location = New System.Drawing.Point(139, 85)
        Me.Label2_1.Name = "Label2_1"
        Me.Label2_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_1.Size = New System.Drawing.Size(71, 15)
        Me.Label2_1.TabIndex = 6
        Me.Label2_1.Text = "照会内容"
        Me.Label2_1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(16, 40)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(197, 25)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "振込不能明細照会"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'FM_IRS02
        '
        Me.AcceptButton = Me.ocsc_ToolButton_0
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(520, 349)
        Me.ControlBox = False
        Me.Controls.Add(Me.ocbo_Center)
        Me.Controls.Add(Me.otxt_TsuushinPass)
        Me.Controls.Add(Me.ocbo_TouCenter)
        Me.Controls.Add(Me.ocsc_ToolButton_1)
        Me.Controls.Add(Me.ocsc_ToolButton_0)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2_0)
        Me.Controls.Add(Me.olbl_CenterName)
        Me.Controls.Add(Me.olbl_Call)
        Me.Controls.Add(Me.olbl_GinCenter)
        Me.Controls.Add(Me.Label2_11)
        Me.Controls.Add(Me.Label2_10)
        Me.Controls.Add(Me.Label2_8)
        Me.Controls.Add(Me.Label2_4)
        Me.Controls.Add(Me.Label2_3)
        Me.Controls.Add(Me.Label2_2)
        Me.Controls.Add(Me.Label2_1)
        Me.Controls.Add(Me.Label1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Location = New System.Drawing.Point(79, 119)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FM_IRS02"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "振込らくらく訂正（総合振込）：振込不能明細照会"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region
End Class
