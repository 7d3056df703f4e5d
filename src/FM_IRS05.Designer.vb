<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FM_IRS05
#Region "Windows フォーム デザイナで生成されたコード "
    <System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
        MyBase.New()
        'この呼び出しは Windows フォーム デザイナで必要です。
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
    Public WithEvents oopt_Size_0 As System.Windows.Forms.RadioButton
    Public WithEvents oopt_Size_1 As System.Windows.Forms.RadioButton
    Public WithEvents ofrm_Size As System.Windows.Forms.GroupBox
    Public WithEvents ochk_Kubun_3 As System.Windows.Forms.CheckBox
    Public WithEvents ochk_Kubun_2 As System.Windows.Forms.CheckBox
    Public WithEvents ochk_Kubun_1 As System.Windows.Forms.CheckBox
    Public WithEvents ochk_Kubun_0 As System.Windows.Forms.CheckBox
    Public WithEvents ofrm_Kubun As System.Windows.Forms.GroupBox
    Public WithEvents ocsc_ToolButton_2 As System.Windows.Forms.Button
    Public WithEvents otxt_Date_2 As PCBank.FBWCommon.Controls.ftrTextBox
    Public WithEvents otxt_Date_1 As PCBank.FBWCommon.Controls.ftrTextBox
    Public WithEvents otxt_Date_0 As PCBank.FBWCommon.Controls.ftrTextBox
    Public WithEvents oopt_target_3 As System.Windows.Forms.RadioButton
    Public WithEvents oopt_target_2 As System.Windows.Forms.RadioButton
    Public WithEvents oopt_target_1 As System.Windows.Forms.RadioButton
    Public WithEvents oopt_target_0 As System.Windows.Forms.RadioButton
    Public WithEvents ofrm_Target As System.Windows.Forms.GroupBox
    Public WithEvents ocsc_ToolButton_0 As System.Windows.Forms.Button
    Public WithEvents ocsc_ToolButton_1 As System.Windows.Forms.Button
    Public WithEvents olbl_Date_4 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_SQL As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_Select As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_Date_3 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_Date_2 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_Date_1 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_Date_0 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label1 As PCBank.FBWCommon.Controls.ftrLabel
    'メモ: 以下のプロシージャは、Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更可能です。  
    'コード エディタを使って変更しないで下さい。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FM_IRS05))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ocsc_ToolButton_2 = New System.Windows.Forms.Button()
        Me.ocsc_ToolButton_0 = New System.Windows.Forms.Button()
        Me.ocsc_ToolButton_1 = New System.Windows.Forms.Button()
        Me.ofrm_Size = New System.Windows.Forms.GroupBox()
        Me.oopt_Size_0 = New System.Windows.Forms.RadioButton()
        Me.oopt_Size_1 = New System.Windows.Forms.RadioButton()
        Me.ofrm_Kubun = New System.Windows.Forms.GroupBox()
        Me.ochk_Kubun_3 = New System.Windows.Forms.CheckBox()
        Me.ochk_Kubun_2 = New System.Windows.Forms.CheckBox()
        Me.ochk_Kubun_1 = New System.Windows.Forms.CheckBox()
        Me.ochk_Kubun_0 = New System.Windows.Forms.CheckBox()
        Me.otxt_Date_2 = New PCBank.FBWCommon.Controls.ftrTextBox()
        Me.otxt_Date_1 = New PCBank.FBWCommon.Controls.ftrTextBox()
        Me.otxt_Date_0 = New PCBank.FBWCommon.Controls.ftrTextBox()
        Me.ofrm_Target = New System.Windows.Forms.GroupBox()
        Me.oopt_target_3 = New System.Windows.Forms.RadioButton()
        Me.oopt_target_2 = New System.Windows.Forms.RadioButton()
        Me.oopt_target_1 = New System.Windows.Forms.RadioButton()
        Me.oopt_target_0 = New System.Windows.Forms.RadioButton()
        Me.olbl_Date_4 = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.olbl_SQL = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.olbl_Select = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.olbl_Date_3 = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.olbl_Date_2 = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.olbl_Date_1 = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.olbl_Date_0 = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.Label1 = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.ofrm_Size.SuspendLayout()
        Me.ofrm_Kubun.SuspendLayout()
        Me.ofrm_Target.SuspendLayout()
        Me.SuspendLayout()
        '
        'ocsc_ToolButton_2
        '
        Me.ocsc_ToolButton_2.BackColor = System.Drawing.SystemColors.Control
        Me.ocsc_ToolButton_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocsc_ToolButton_2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ocsc_ToolButton_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocsc_ToolButton_2.Image = CType(resources.GetObject("ocsc_ToolButton_2.Image"), System.Drawing.Image)
        Me.ocsc_ToolButton_2.Location = New System.Drawing.Point(328, 116)
        Me.ocsc_ToolButton_2.Name = "ocsc_ToolButton_2"
        Me.ocsc_ToolButton_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocsc_ToolButton_2.Size = New System.Drawing.Size(35, 35)
        Me.ocsc_ToolButton_2.TabIndex = 4
        Me.ocsc_ToolButton_2.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.ocsc_ToolButton_2, "カレンダー")
        Me.ocsc_ToolButton_2.UseVisualStyleBackColor = False
        '
        'ocsc_ToolButton_0
        '
        Me.ocsc_ToolButton_0.BackColor = System.Drawing.SystemColors.Control
        Me.ocsc_ToolButton_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocsc_ToolButton_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocsc_ToolButton_0.Image = CType(resources.GetObject("ocsc_ToolButton_0.Image"), System.Drawing.Image)
        Me.ocsc_ToolButton_0.Location = New System.Drawing.Point(368, 0)
        Me.ocsc_ToolButton_0.Name = "ocsc_ToolButton_0"
        Me.ocsc_ToolButton_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocsc_ToolButton_0.Size = New System.Drawing.Size(35, 35)
        Me.ocsc_ToolButton_0.TabIndex = 14
        Me.ocsc_ToolButton_0.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.ocsc_ToolButton_0, "開始")
        Me.ocsc_ToolButton_0.UseVisualStyleBackColor = False
        '
        'ocsc_ToolButton_1
        '
        Me.ocsc_ToolButton_1.BackColor = System.Drawing.SystemColors.Control
        Me.ocsc_ToolButton_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocsc_ToolButton_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocsc_ToolButton_1.Image = CType(resources.GetObject("ocsc_ToolButton_1.Image"), System.Drawing.Image)
        Me.ocsc_ToolButton_1.Location = New System.Drawing.Point(402, 0)
        Me.ocsc_ToolButton_1.Name = "ocsc_ToolButton_1"
        Me.ocsc_ToolButton_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocsc_ToolButton_1.Size = New System.Drawing.Size(35, 35)
        Me.ocsc_ToolButton_1.TabIndex = 16
        Me.ocsc_ToolButton_1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.ocsc_ToolButton_1, "キャンセル")
        Me.ocsc_ToolButton_1.UseVisualStyleBackColor = False
        '
        'ofrm_Size
        '
        Me.ofrm_Size.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ofrm_Size.Controls.Add(Me.oopt_Size_0)
        Me.ofrm_Size.Controls.Add(Me.oopt_Size_1)
        Me.ofrm_Size.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ofrm_Size.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ofrm_Size.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ofrm_Size.Location = New System.Drawing.Point(24, 224)
        Me.ofrm_Size.Name = "ofrm_Size"
        Me.ofrm_Size.Padding = New System.Windows.Forms.Padding(0)
        Me.ofrm_Size.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ofrm_Size.Size = New System.Drawing.Size(145, 49)
        Me.ofrm_Size.TabIndex = 12
        Me.ofrm_Size.TabStop = False
        Me.ofrm_Size.Text = "用紙サイズ"
        '
        'oopt_Size_0
        '
        Me.oopt_Size_0.AutoSize = True
        Me.oopt_Size_0.BackColor = System.Drawing.Color.Transparent
        Me.oopt_Size_0.Checked = True
        Me.oopt_Size_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.oopt_Size_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.oopt_Size_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.oopt_Size_0.Location = New System.Drawing.Point(8, 24)
        Me.oopt_Size_0.Name = "oopt_Size_0"
        Me.oopt_Size_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.oopt_Size_0.Size = New System.Drawing.Size(57, 19)
        Me.oopt_Size_0.TabIndex = 12
        Me.oopt_Size_0.TabStop = True
        Me.oopt_Size_0.Text = "Ａ４"
        Me.oopt_Size_0.UseVisualStyleBackColor = False
        '
        'oopt_Size_1
        '
        Me.oopt_Size_1.AutoSize = True
        Me.oopt_Size_1.BackColor = System.Drawing.Color.Transparent
        Me.oopt_Size_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.oopt_Size_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.oopt_Size_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.oopt_Size_1.Location = New System.Drawing.Point(80, 24)
        Me.oopt_Size_1.Name = "oopt_Size_1"
        Me.oopt_Size_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.oopt_Size_1.Size = New System.Drawing.Size(57, 19)
        Me.oopt_Size_1.TabIndex = 13
        Me.oopt_Size_1.Text = "Ｂ４"
        Me.oopt_Size_1.UseVisualStyleBackColor = False
        '
        'ofrm_Kubun
        '
        Me.ofrm_Kubun.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ofrm_Kubun.Controls.Add(Me.ochk_Kubun_3)
        Me.ofrm_Kubun.Controls.Add(Me.ochk_Kubun_2)
        Me.ofrm_Kubun.Controls.Add(Me.ochk_Kubun_1)
        Me.ofrm_Kubun.Controls.Add(Me.ochk_Kubun_0)
        Me.ofrm_Kubun.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ofrm_Kubun.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ofrm_Kubun.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ofrm_Kubun.Location = New System.Drawing.Point(24, 160)
        Me.ofrm_Kubun.Name = "ofrm_Kubun"
        Me.ofrm_Kubun.Padding = New System.Windows.Forms.Padding(0)
        Me.ofrm_Kubun.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ofrm_Kubun.Size = New System.Drawing.Size(329, 49)
        Me.ofrm_Kubun.TabIndex = 8
        Me.ofrm_Kubun.TabStop = False
        Me.ofrm_Kubun.Text = "データ処理区分"
        '
        'ochk_Kubun_3
        '
        Me.ochk_Kubun_3.AutoSize = True
        Me.ochk_Kubun_3.BackColor = System.Drawing.Color.Transparent
        Me.ochk_Kubun_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.ochk_Kubun_3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ochk_Kubun_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ochk_Kubun_3.Location = New System.Drawing.Point(248, 24)
        Me.ochk_Kubun_3.Name = "ochk_Kubun_3"
        Me.ochk_Kubun_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ochk_Kubun_3.Size = New System.Drawing.Size(74, 19)
        Me.ochk_Kubun_3.TabIndex = 11
        Me.ochk_Kubun_3.Text = "手作業"
        Me.ochk_Kubun_3.UseVisualStyleBackColor = False
        '
        'ochk_Kubun_2
        '
        Me.ochk_Kubun_2.AutoSize = True
        Me.ochk_Kubun_2.BackColor = System.Drawing.Color.Transparent
        Me.ochk_Kubun_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.ochk_Kubun_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ochk_Kubun_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ochk_Kubun_2.Location = New System.Drawing.Point(168, 24)
        Me.ochk_Kubun_2.Name = "ochk_Kubun_2"
        Me.ochk_Kubun_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ochk_Kubun_2.Size = New System.Drawing.Size(74, 19)
        Me.ochk_Kubun_2.TabIndex = 10
        Me.ochk_Kubun_2.Text = "組戻し"
        Me.ochk_Kubun_2.UseVisualStyleBackColor = False
        '
        'ochk_Kubun_1
        '
        Me.ochk_Kubun_1.AutoSize = True
        Me.ochk_Kubun_1.BackColor = System.Drawing.Color.Transparent
        Me.ochk_Kubun_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.ochk_Kubun_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ochk_Kubun_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ochk_Kubun_1.Location = New System.Drawing.Point(88, 24)
        Me.ochk_Kubun_1.Name = "ochk_Kubun_1"
        Me.ochk_Kubun_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ochk_Kubun_1.Size = New System.Drawing.Size(74, 19)
        Me.ochk_Kubun_1.TabIndex = 9
        Me.ochk_Kubun_1.Text = "再振込"
        Me.ochk_Kubun_1.UseVisualStyleBackColor = False
        '
        'ochk_Kubun_0
        '
        Me.ochk_Kubun_0.AutoSize = True
        Me.ochk_Kubun_0.BackColor = System.Drawing.Color.Transparent
        Me.ochk_Kubun_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.ochk_Kubun_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ochk_Kubun_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ochk_Kubun_0.Location = New System.Drawing.Point(16, 24)
        Me.ochk_Kubun_0.Name = "ochk_Kubun_0"
        Me.ochk_Kubun_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ochk_Kubun_0.Size = New System.Drawing.Size(58, 19)
        Me.ochk_Kubun_0.TabIndex = 8
        Me.ochk_Kubun_0.Text = "保留"
        Me.ochk_Kubun_0.UseVisualStyleBackColor = False
        '
        'otxt_Date_2
        '
        Me.otxt_Date_2.AcceptsReturn = True
        Me.otxt_Date_2.BackColor = System.Drawing.SystemColors.Window
        Me.otxt_Date_2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.otxt_Date_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.otxt_Date_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.otxt_Date_2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.otxt_Date_2.Location = New System.Drawing.Point(256, 120)
        Me.otxt_Date_2.MaxLength = 2
        Me.otxt_Date_2.Name = "otxt_Date_2"
        Me.otxt_Date_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.otxt_Date_2.Size = New System.Drawing.Size(25, 23)
        Me.otxt_Date_2.TabIndex = 7
        Me.otxt_Date_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'otxt_Date_1
        '
        Me.otxt_Date_1.AcceptsReturn = True
        Me.otxt_Date_1.BackColor = System.Drawing.SystemColors.Window
        Me.otxt_Date_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.otxt_Date_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.otxt_Date_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.otxt_Date_1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.otxt_Date_1.Location = New System.Drawing.Point(200, 120)
        Me.otxt_Date_1.MaxLength = 2
        Me.otxt_Date_1.Name = "otxt_Date_1"
        Me.otxt_Date_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.otxt_Date_1.Size = New System.Drawing.Size(25, 23)
        Me.otxt_Date_1.TabIndex = 6
        Me.otxt_Date_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'otxt_Date_0
        '
        Me.otxt_Date_0.AcceptsReturn = True
        Me.otxt_Date_0.BackColor = System.Drawing.SystemColors.Window
        Me.otxt_Date_0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.otxt_Date_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.otxt_Date_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.otxt_Date_0.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.otxt_Date_0.Location = New System.Drawing.Point(128, 120)
        Me.otxt_Date_0.MaxLength = 4
        Me.otxt_Date_0.Name = "otxt_Date_0"
        Me.otxt_Date_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.otxt_Date_0.Size = New System.Drawing.Size(41, 23)
        Me.otxt_Date_0.TabIndex = 5
        Me.otxt_Date_0.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ofrm_Target
        '
        Me.ofrm_Target.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ofrm_Target.Controls.Add(Me.oopt_target_3)
        Me.ofrm_Target.Controls.Add(Me.oopt_target_2)
        Me.ofrm_Target.Controls.Add(Me.oopt_target_1)
        Me.ofrm_Target.Controls.Add(Me.oopt_target_0)
        Me.ofrm_Target.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ofrm_Target.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ofrm_Target.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ofrm_Target.Location = New System.Drawing.Point(24, 56)
        Me.ofrm_Target.Name = "ofrm_Target"
        Me.ofrm_Target.Padding = New System.Windows.Forms.Padding(0)
        Me.ofrm_Target.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ofrm_Target.Size = New System.Drawing.Size(393, 49)
        Me.ofrm_Target.TabIndex = 0
        Me.ofrm_Target.TabStop = False
        Me.ofrm_Target.Text = "印刷対象"
        '
        'oopt_target_3
        '
        Me.oopt_target_3.AutoSize = True
        Me.oopt_target_3.BackColor = System.Drawing.Color.Transparent
        Me.oopt_target_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.oopt_target_3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.oopt_target_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.oopt_target_3.Location = New System.Drawing.Point(284, 22)
        Me.oopt_target_3.Name = "oopt_target_3"
        Me.oopt_target_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.oopt_target_3.Size = New System.Drawing.Size(105, 19)
        Me.oopt_target_3.TabIndex = 3
        Me.oopt_target_3.Text = "送信データ"
        Me.oopt_target_3.UseVisualStyleBackColor = False
        '
        'oopt_target_2
        '
        Me.oopt_target_2.AutoSize = True
        Me.oopt_target_2.BackColor = System.Drawing.Color.Transparent
        Me.oopt_target_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.oopt_target_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.oopt_target_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.oopt_target_2.Location = New System.Drawing.Point(200, 22)
        Me.oopt_target_2.Name = "oopt_target_2"
        Me.oopt_target_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.oopt_target_2.Size = New System.Drawing.Size(73, 19)
        Me.oopt_target_2.TabIndex = 2
        Me.oopt_target_2.Text = "未処理"
        Me.oopt_target_2.UseVisualStyleBackColor = False
        '
        'oopt_target_1
        '
        Me.oopt_target_1.AutoSize = True
        Me.oopt_target_1.BackColor = System.Drawing.Color.Transparent
        Me.oopt_target_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.oopt_target_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.oopt_target_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.oopt_target_1.Location = New System.Drawing.Point(116, 22)
        Me.oopt_target_1.Name = "oopt_target_1"
        Me.oopt_target_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.oopt_target_1.Size = New System.Drawing.Size(73, 19)
        Me.oopt_target_1.TabIndex = 1
        Me.oopt_target_1.Text = "訂正前"
        Me.oopt_target_1.UseVisualStyleBackColor = False
        '
        'oopt_target_0
        '
        Me.oopt_target_0.AutoSize = True
        Me.oopt_target_0.BackColor = System.Drawing.Color.Transparent
        Me.oopt_target_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.oopt_target_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.oopt_target_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.oopt_target_0.Location = New System.Drawing.Point(8, 22)
        Me.oopt_target_0.Name = "oopt_target_0"
        Me.oopt_target_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.oopt_target_0.Size = New System.Drawing.Size(89, 19)
        Me.oopt_target_0.TabIndex = 0
        Me.oopt_target_0.Text = "訂正前後"
        Me.oopt_target_0.UseVisualStyleBackColor = False
        '
        'olbl_Date_4
        '
        Me.olbl_Date_4.AutoSize = True
        Me.olbl_Date_4.BackColor = System.Drawing.Color.Transparent
        Me.olbl_Date_4.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_Date_4.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_Date_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_Date_4.Location = New System.Drawing.Point(32, 125)
        Me.olbl_Date_4.Name = "olbl_Date_4"
        Me.olbl_Date_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_Date_4.Size = New System.Drawing.Size(87, 15)
        Me.olbl_Date_4.TabIndex = 26
        Me.olbl_Date_4.Text = "振込指定日"
        '
        'olbl_SQL
        '
        Me.olbl_SQL.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_SQL.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_SQL.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_SQL.Location = New System.Drawing.Point(320, 248)
        Me.olbl_SQL.Name = "olbl_SQL"
        Me.olbl_SQL.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_SQL.Size = New System.Drawing.Size(41, 25)
        Me.olbl_SQL.TabIndex = 25
        Me.olbl_SQL.Visible = False
        '
        'olbl_Select
        '
        Me.olbl_Select.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_Select.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_Select.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_Select.Location = New System.Drawing.Point(264, 248)
        Me.olbl_Select.Name = "olbl_Select"
        Me.olbl_Select.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_Select.Size = New System.Drawing.Size(41, 25)
        Me.olbl_Select.TabIndex = 24
        Me.olbl_Select.Visible = False
        '
        'olbl_Date_3
        '
        Me.olbl_Date_3.BackColor = System.Drawing.Color.Transparent
        Me.olbl_Date_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_Date_3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_Date_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_Date_3.Location = New System.Drawing.Point(288, 125)
        Me.olbl_Date_3.Name = "olbl_Date_3"
        Me.olbl_Date_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_Date_3.Size = New System.Drawing.Size(19, 17)
        Me.olbl_Date_3.TabIndex = 21
        Me.olbl_Date_3.Text = "日"
        '
        'olbl_Date_2
        '
        Me.olbl_Date_2.BackColor = System.Drawing.Color.Transparent
        Me.olbl_Date_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_Date_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_Date_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_Date_2.Location = New System.Drawing.Point(232, 125)
        Me.olbl_Date_2.Name = "olbl_Date_2"
        Me.olbl_Date_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_Date_2.Size = New System.Drawing.Size(19, 17)
        Me.olbl_Date_2.TabIndex = 20
        Me.olbl_Date_2.Text = "月"
        '
        'olbl_Date_1
        '
        Me.olbl_Date_1.BackColor = System.Drawing.Color.Transparent
        Me.olbl_Date_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_Date_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_Date_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_Date_1.Location = New System.Drawing.Point(176, 125)
        Me.olbl_Date_1.Name = "olbl_Date_1"
        Me.olbl_Date_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_Date_1.Size = New System.Drawing.Size(19, 17)
        Me.olbl_Date_1.TabIndex = 19
        Me.olbl_Date_1.Text = "年"
        '
        'olbl_Date_0
        '
        Me.olbl_Date_0.BackColor = System.Drawing.Color.Transparent
        Me.olbl_Date_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_Date_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_Date_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_Date_0.Location = New System.Drawing.Point(24, 125)
        Me.olbl_Date_0.Name = "olbl_Date_0"
        Me.olbl_Date_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_Date_0.Size = New System.Drawing.Size(59, 17)
        Me.olbl_Date_0.TabIndex = 18
        Me.olbl_Date_0.Text = "入金日"
        Me.olbl_Date_0.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(16, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(164, 25)
        Me.Label1.TabIndex = 15
        Me.Label1.Text = "印刷条件入力"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'FM_IRS05
        '
        Me.AcceptButton = Me.ocsc_ToolButton_0
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(437, 289)
        Me.ControlBox = False
        Me.Controls.Add(Me.ofrm_Size)
        Me.Controls.Add(Me.ofrm_Kubun)
        Me.Controls.Add(Me.ocsc_ToolButton_2)
        Me.Controls.Add(Me.otxt_Date_2)
        Me.Controls.Add(Me.otxt_Date_1)
        Me.Controls.Add(Me.otxt_Date_0)
        Me.Controls.Add(Me.ofrm_Target)
        Me.Controls.Add(Me.ocsc_ToolButton_0)
        Me.Controls.Add(Me.ocsc_ToolButton_1)
        Me.Controls.Add(Me.olbl_Date_4)
        Me.Controls.Add(Me.olbl_SQL)
        Me.Controls.Add(Me.olbl_Select)
        Me.Controls.Add(Me.olbl_Date_3)
        Me.Controls.Add(Me.olbl_Date_2)
        Me.Controls.Add(Me.olbl_Date_1)
        Me.Controls.Add(Me.olbl_Date_0)
        Me.Controls.Add(Me.Label1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Location = New System.Drawing.Point(119, 143)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FM_IRS05"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "振込らくらく訂正(総合振込）：印刷"
        Me.ofrm_Size.ResumeLayout(False)
        Me.ofrm_Size.PerformLayout()
        Me.ofrm_Kubun.ResumeLayout(False)
        Me.ofrm_Kubun.PerformLayout()
        Me.ofrm_Target.ResumeLayout(False)
        Me.ofrm_Target.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region 

End Class
