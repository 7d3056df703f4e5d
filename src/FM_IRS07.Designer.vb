<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FM_IRS07
#Region "Windows フォーム デザイナは、継承元クラスの一部をサポートします。"
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub
    'メモ: 以下のプロシージャは、Windows フォーム デザイナで必要です。
    '     Windows フォーム デザイナを使用して変更を行えます。  
    'コード エディタを使って変更しないでください。
    Private components As System.ComponentModel.IContainer
    Public WithEvents ocsc_ToolButton_0 As System.Windows.Forms.Button
    Public WithEvents ocsc_ToolButton_1 As System.Windows.Forms.Button
    Public WithEvents ocsc_ToolButton_2 As System.Windows.Forms.Button
    Public WithEvents ocsc_ToolButton_3 As System.Windows.Forms.Button
    Public WithEvents Picture1 As System.Windows.Forms.Panel
    Public WithEvents olbl_KaisyaCD As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_IraiName As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents label2_1 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents label2_0 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_BranchCD As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_BranchName As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_KouzaNo As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents label2_5 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents label2_9 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_Kamoku As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents label2_12 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Frame1 As System.Windows.Forms.GroupBox
    Public WithEvents Label1 As PCBank.FBWCommon.Controls.ftrLabel
    Public ToolTip1 As System.Windows.Forms.ToolTip
    '注意: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FM_IRS07))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ocsc_ToolButton_0 = New System.Windows.Forms.Button
        Me.ocsc_ToolButton_1 = New System.Windows.Forms.Button
        Me.ocsc_ToolButton_2 = New System.Windows.Forms.Button
        Me.ocsc_ToolButton_3 = New System.Windows.Forms.Button
        Me.Picture1 = New System.Windows.Forms.Panel
        Me.odbg_SendData = New System.Windows.Forms.DataGridView
        Me.odat_SendData = New System.Windows.Forms.BindingSource(Me.components)
        Me.Frame1 = New System.Windows.Forms.GroupBox
        Me.olbl_KouzaNo = New PCBank.FBWCommon.Controls.ftrLabel
        Me.olbl_Kamoku = New PCBank.FBWCommon.Controls.ftrLabel
        Me.olbl_KaisyaCD = New PCBank.FBWCommon.Controls.ftrLabel
        Me.olbl_IraiName = New PCBank.FBWCommon.Controls.ftrLabel
        Me.label2_1 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.label2_0 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.olbl_BranchCD = New PCBank.FBWCommon.Controls.ftrLabel
        Me.olbl_BranchName = New PCBank.FBWCommon.Controls.ftrLabel
        Me.label2_5 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.label2_9 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.label2_12 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label1 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.ファイル内容 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.作成 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.状態 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.振込 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.送信件数 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.合計金額 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.送信HEAD_ID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.HEAD_ID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.送信状態 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.振込日 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.仕向銀行コード = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.仕向支店コード = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.口座番号 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.科目 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Picture1.SuspendLayout()
        CType(Me.odbg_SendData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.odat_SendData, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Frame1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ocsc_ToolButton_0
        '
        Me.ocsc_ToolButton_0.BackColor = System.Drawing.SystemColors.Control
        Me.ocsc_ToolButton_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocsc_ToolButton_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocsc_ToolButton_0.Image = CType(resources.GetObject("ocsc_ToolButton_0.Image"), System.Drawing.Image)
        Me.ocsc_ToolButton_0.Location = New System.Drawing.Point(454, 0)
        Me.ocsc_ToolButton_0.Name = "ocsc_ToolButton_0"
        Me.ocsc_ToolButton_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocsc_ToolButton_0.Size = New System.Drawing.Size(35, 35)
        Me.ocsc_ToolButton_0.TabIndex = 1
        Me.ocsc_ToolButton_0.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.ocsc_ToolButton_0, "解放")
        Me.ocsc_ToolButton_0.UseVisualStyleBackColor = False
        '
        'ocsc_ToolButton_1
        '
        Me.ocsc_ToolButton_1.BackColor = System.Drawing.SystemColors.Control
        Me.ocsc_ToolButton_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocsc_ToolButton_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocsc_ToolButton_1.Image = CType(resources.GetObject("ocsc_ToolButton_1.Image"), System.Drawing.Image)
        Me.ocsc_ToolButton_1.Location = New System.Drawing.Point(489, 0)
        Me.ocsc_ToolButton_1.Name = "ocsc_ToolButton_1"
        Me.ocsc_ToolButton_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocsc_ToolButton_1.Size = New System.Drawing.Size(35, 35)
        Me.ocsc_ToolButton_1.TabIndex = 2
        Me.ocsc_ToolButton_1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.ocsc_ToolButton_1, "明細確認")
        Me.ocsc_ToolButton_1.UseVisualStyleBackColor = False
        '
        'ocsc_ToolButton_2
        '
        Me.ocsc_ToolButton_2.BackColor = System.Drawing.SystemColors.Control
        Me.ocsc_ToolButton_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocsc_ToolButton_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocsc_ToolButton_2.Image = CType(resources.GetObject("ocsc_ToolButton_2.Image"), System.Drawing.Image)
        Me.ocsc_ToolButton_2.Location = New System.Drawing.Point(524, 0)
        Me.ocsc_ToolButton_2.Name = "ocsc_ToolButton_2"
        Me.ocsc_ToolButton_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocsc_ToolButton_2.Size = New System.Drawing.Size(35, 35)
        Me.ocsc_ToolButton_2.TabIndex = 3
        Me.ocsc_ToolButton_2.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.ocsc_ToolButton_2, "削除")
        Me.ocsc_ToolButton_2.UseVisualStyleBackColor = False
        '
        'ocsc_ToolButton_3
        '
        Me.ocsc_ToolButton_3.BackColor = System.Drawing.SystemColors.Control
        Me.ocsc_ToolButton_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocsc_ToolButton_3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ocsc_ToolButton_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocsc_ToolButton_3.Image = CType(resources.GetObject("ocsc_ToolButton_3.Image"), System.Drawing.Image)
        Me.ocsc_ToolButton_3.Location = New System.Drawing.Point(559, 0)
        Me.ocsc_ToolButton_3.Name = "ocsc_ToolButton_3"
        Me.ocsc_ToolButton_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocsc_ToolButton_3.Size = New System.Drawing.Size(35, 35)
        Me.ocsc_ToolButton_3.TabIndex = 4
        Me.ocsc_ToolButton_3.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.ocsc_ToolButton_3, "閉じる")
        Me.ocsc_ToolButton_3.UseVisualStyleBackColor = False
        '
        'Picture1
        '
        Me.Picture1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Picture1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Picture1.Controls.Add(Me.odbg_SendData)
        Me.Picture1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture1.Location = New System.Drawing.Point(32, 160)
        Me.Picture1.Name = "Picture1"
        Me.Picture1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture1.Size = New System.Drawing.Size(529, 241)
        Me.Picture1.TabIndex = 0
        '
        'odbg_SendData
        '
        Me.odbg_SendData.AllowUserToAddRows = False
        Me.odbg_SendData.AllowUserToDeleteRows = False
        Me.odbg_SendData.AllowUserToResizeRows = False
        Me.odbg_SendData.AutoGenerateColumns = False
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.odbg_SendData.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.odbg_SendData.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.odbg_SendData.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ファイル内容, Me.作成, Me.状態, Me.振込, Me.送信件数, Me.合計金額, Me.送信HEAD_ID, Me.HEAD_ID, Me.送信状態, Me.振込日, Me.仕向銀行コード, Me.仕向支店コード, Me.口座番号, Me.科目})
        Me.odbg_SendData.DataSource = Me.odat_SendData
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.odbg_SendData.DefaultCellStyle = DataGridViewCellStyle2
        Me.odbg_SendData.Location = New System.Drawing.Point(4, 4)
        Me.odbg_SendData.Name = "odbg_SendData"
        Me.odbg_SendData.ReadOnly = True
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.WindowText
        Me.odbg_SendData.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.odbg_SendData.RowHeadersWidth = 25
        Me.odbg_SendData.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle4.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.odbg_SendData.RowsDefaultCellStyle = DataGridViewCellStyle4
        Me.odbg_SendData.RowTemplate.Height = 21
        Me.odbg_SendData.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.odbg_SendData.Size = New System.Drawing.Size(517, 229)
        Me.odbg_SendData.StandardTab = True
        Me.odbg_SendData.TabIndex = 0
        '
        'odat_SendData
        '
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Frame1.Controls.Add(Me.olbl_KouzaNo)
        Me.Frame1.Controls.Add(Me.olbl_Kamoku)
        Me.Frame1.Controls.Add(Me.olbl_KaisyaCD)
        Me.Frame1.Controls.Add(Me.olbl_IraiName)
        Me.Frame1.Controls.Add(Me.label2_1)
        Me.Frame1.Controls.Add(Me.label2_0)
        Me.Frame1.Controls.Add(Me.olbl_BranchCD)
        Me.Frame1.Controls.Add(Me.olbl_BranchName)
        Me.Frame1.Controls.Add(Me.label2_5)
        Me.Frame1.Controls.Add(Me.label2_9)
        Me.Frame1.Controls.Add(Me.label2_12)
        Me.Frame1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Frame1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(20, 60)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(557, 93)
        Me.Frame1.TabIndex = 6
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "口座情報"
        '
        'olbl_KouzaNo
        '
        Me.olbl_KouzaNo.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_KouzaNo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_KouzaNo.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_KouzaNo.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_KouzaNo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_KouzaNo.Location = New System.Drawing.Point(447, 16)
        Me.olbl_KouzaNo.Name = "olbl_KouzaNo"
        Me.olbl_KouzaNo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_KouzaNo.Size = New System.Drawing.Size(94, 23)
        Me.olbl_KouzaNo.TabIndex = 11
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
        Me.olbl_Kamoku.Location = New System.Drawing.Point(306, 16)
        Me.olbl_Kamoku.Name = "olbl_Kamoku"
        Me.olbl_Kamoku.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_Kamoku.Size = New System.Drawing.Size(66, 23)
        Me.olbl_Kamoku.TabIndex = 8
        Me.olbl_Kamoku.Text = "別段"
        '
        'olbl_KaisyaCD
        '
        Me.olbl_KaisyaCD.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_KaisyaCD.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_KaisyaCD.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_KaisyaCD.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_KaisyaCD.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_KaisyaCD.Location = New System.Drawing.Point(116, 64)
        Me.olbl_KaisyaCD.Name = "olbl_KaisyaCD"
        Me.olbl_KaisyaCD.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_KaisyaCD.Size = New System.Drawing.Size(99, 19)
        Me.olbl_KaisyaCD.TabIndex = 18
        Me.olbl_KaisyaCD.Text = "1234567890"
        '
        'olbl_IraiName
        '
        Me.olbl_IraiName.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_IraiName.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_IraiName.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_IraiName.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_IraiName.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_IraiName.Location = New System.Drawing.Point(116, 40)
        Me.olbl_IraiName.Name = "olbl_IraiName"
        Me.olbl_IraiName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_IraiName.Size = New System.Drawing.Size(346, 19)
        Me.olbl_IraiName.TabIndex = 17
        Me.olbl_IraiName.Text = "ｶ) ﾃｽﾄｼﾖｳｶｲ"
        '
        'label2_1
        '
        Me.label2_1.AutoSize = True
        Me.label2_1.BackColor = System.Drawing.Color.Transparent
        Me.label2_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.label2_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.label2_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.label2_1.Location = New System.Drawing.Point(8, 66)
        Me.label2_1.Name = "label2_1"
        Me.label2_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.label2_1.Size = New System.Drawing.Size(87, 15)
        Me.label2_1.TabIndex = 16
        Me.label2_1.Text = "会社コード"
        '
        'label2_0
        '
        Me.label2_0.AutoSize = True
        Me.label2_0.BackColor = System.Drawing.Color.Transparent
        Me.label2_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.label2_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.label2_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.label2_0.Location = New System.Drawing.Point(8, 42)
        Me.label2_0.Name = "label2_0"
        Me.label2_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.label2_0.Size = New System.Drawing.Size(103, 15)
        Me.label2_0.TabIndex = 15
        Me.label2_0.Text = "振込依頼人名"
        '
        'olbl_BranchCD
        '
        Me.olbl_BranchCD.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_BranchCD.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_BranchCD.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_BranchCD.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_BranchCD.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_BranchCD.Location = New System.Drawing.Point(60, 16)
        Me.olbl_BranchCD.Name = "olbl_BranchCD"
        Me.olbl_BranchCD.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_BranchCD.Size = New System.Drawing.Size(43, 19)
        Me.olbl_BranchCD.TabIndex = 13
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
        Me.olbl_BranchName.Location = New System.Drawing.Point(116, 16)
        Me.olbl_BranchName.Name = "olbl_BranchName"
        Me.olbl_BranchName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_BranchName.Size = New System.Drawing.Size(139, 19)
        Me.olbl_BranchName.TabIndex = 12
        Me.olbl_BranchName.Text = "ｺｳｼﾕｳ"
        '
        'label2_5
        '
        Me.label2_5.AutoSize = True
        Me.label2_5.BackColor = System.Drawing.Color.Transparent
        Me.label2_5.Cursor = System.Windows.Forms.Cursors.Default
        Me.label2_5.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.label2_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.label2_5.Location = New System.Drawing.Point(12, 18)
        Me.label2_5.Name = "label2_5"
        Me.label2_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.label2_5.Size = New System.Drawing.Size(39, 15)
        Me.label2_5.TabIndex = 10
        Me.label2_5.Text = "支店"
        '
        'label2_9
        '
        Me.label2_9.AutoSize = True
        Me.label2_9.BackColor = System.Drawing.Color.Transparent
        Me.label2_9.Cursor = System.Windows.Forms.Cursors.Default
        Me.label2_9.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.label2_9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.label2_9.Location = New System.Drawing.Point(268, 18)
        Me.label2_9.Name = "label2_9"
        Me.label2_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.label2_9.Size = New System.Drawing.Size(39, 15)
        Me.label2_9.TabIndex = 9
        Me.label2_9.Text = "科目"
        Me.label2_9.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'label2_12
        '
        Me.label2_12.AutoSize = True
        Me.label2_12.BackColor = System.Drawing.Color.Transparent
        Me.label2_12.Cursor = System.Windows.Forms.Cursors.Default
        Me.label2_12.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.label2_12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.label2_12.Location = New System.Drawing.Point(376, 18)
        Me.label2_12.Name = "label2_12"
        Me.label2_12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.label2_12.Size = New System.Drawing.Size(71, 15)
        Me.label2_12.TabIndex = 7
        Me.label2_12.Text = "口座番号"
        Me.label2_12.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(12, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(167, 25)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "送信データ一覧"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'ファイル内容
        '
        Me.ファイル内容.DataPropertyName = "ファイル内容"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        Me.ファイル内容.DefaultCellStyle = DataGridViewCellStyle5
        Me.ファイル内容.HeaderText = "内容メモ"
        Me.ファイル内容.Name = "ファイル内容"
        Me.ファイル内容.ReadOnly = True
        Me.ファイル内容.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ファイル内容.Width = 108
        '
        '作成
        '
        Me.作成.DataPropertyName = "作成"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        Me.作成.DefaultCellStyle = DataGridViewCellStyle6
        Me.作成.HeaderText = "作成日"
        Me.作成.Name = "作成"
        Me.作成.ReadOnly = True
        Me.作成.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.作成.Width = 68
        '
        '状態
        '
        Me.状態.DataPropertyName = "状態"
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        Me.状態.DefaultCellStyle = DataGridViewCellStyle7
        Me.状態.HeaderText = "状態"
        Me.状態.Name = "状態"
        Me.状態.ReadOnly = True
        Me.状態.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.状態.Width = 78
        '
        '振込
        '
        Me.振込.DataPropertyName = "振込"
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        Me.振込.DefaultCellStyle = DataGridViewCellStyle8
        Me.振込.HeaderText = "振込日"
        Me.振込.Name = "振込"
        Me.振込.ReadOnly = True
        Me.振込.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.振込.Width = 68
        '
        '送信件数
        '
        Me.送信件数.DataPropertyName = "送信件数"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        DataGridViewCellStyle9.Format = "#,##0件"
        Me.送信件数.DefaultCellStyle = DataGridViewCellStyle9
        Me.送信件数.HeaderText = "件数"
        Me.送信件数.Name = "送信件数"
        Me.送信件数.ReadOnly = True
        Me.送信件数.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.送信件数.Width = 64
        '
        '合計金額
        '
        Me.合計金額.DataPropertyName = "合計金額"
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        DataGridViewCellStyle10.Format = "#,##0円"
        Me.合計金額.DefaultCellStyle = DataGridViewCellStyle10
        Me.合計金額.HeaderText = "合計金額"
        Me.合計金額.Name = "合計金額"
        Me.合計金額.ReadOnly = True
        Me.合計金額.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.合計金額.Width = 118
        '
        '送信HEAD_ID
        '
        Me.送信HEAD_ID.DataPropertyName = "送信HEAD_ID"
        Me.送信HEAD_ID.HeaderText = "送信HEAD_ID"
        Me.送信HEAD_ID.Name = "送信HEAD_ID"
        Me.送信HEAD_ID.ReadOnly = True
        Me.送信HEAD_ID.Visible = False
        '
        'HEAD_ID
        '
        Me.HEAD_ID.DataPropertyName = "HEAD_ID"
        Me.HEAD_ID.HeaderText = "HEAD_ID"
        Me.HEAD_ID.Name = "HEAD_ID"
        Me.HEAD_ID.ReadOnly = True
        Me.HEAD_ID.Visible = False
        '
        '送信状態
        '
        Me.送信状態.DataPropertyName = "送信状態"
        Me.送信状態.HeaderText = "送信状態"
        Me.送信状態.Name = "送信状態"
        Me.送信状態.ReadOnly = True
        Me.送信状態.Visible = False
        '
        '振込日
        '
        Me.振込日.DataPropertyName = "取組日"
        Me.振込日.HeaderText = "振込日"
        Me.振込日.Name = "振込日"
        Me.振込日.ReadOnly = True
        Me.振込日.Visible = False
        '
        '仕向銀行コード
        '
        Me.仕向銀行コード.DataPropertyName = "仕向銀行コード"
        Me.仕向銀行コード.HeaderText = "仕向銀行コード"
        Me.仕向銀行コード.Name = "仕向銀行コード"
        Me.仕向銀行コード.ReadOnly = True
        Me.仕向銀行コード.Visible = False
        '
        '仕向支店コード
        '
        Me.仕向支店コード.DataPropertyName = "仕向支店コード"
        Me.仕向支店コード.HeaderText = "仕向支店コード"
        Me.仕向支店コード.Name = "仕向支店コード"
        Me.仕向支店コード.ReadOnly = True
        Me.仕向支店コード.Visible = False
        '
        '口座番号
        '
        Me.口座番号.DataPropertyName = "口座番号"
        Me.口座番号.HeaderText = "口座番号"
        Me.口座番号.Name = "口座番号"
        Me.口座番号.ReadOnly = True
        Me.口座番号.Visible = False
        '
        '科目
        '
        Me.科目.DataPropertyName = "科目"
        Me.科目.HeaderText = "科目"
        Me.科目.Name = "科目"
        Me.科目.ReadOnly = True
        Me.科目.Visible = False
        '
        'FM_IRS07
        '
        Me.AcceptButton = Me.ocsc_ToolButton_3
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(591, 415)
        Me.ControlBox = False
        Me.Controls.Add(Me.ocsc_ToolButton_0)
        Me.Controls.Add(Me.ocsc_ToolButton_1)
        Me.Controls.Add(Me.ocsc_ToolButton_2)
        Me.Controls.Add(Me.ocsc_ToolButton_3)
        Me.Controls.Add(Me.Picture1)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.Label1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Location = New System.Drawing.Point(134, 246)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FM_IRS07"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "振込らくらく訂正（総合振込）：送信データ一覧"
        Me.Picture1.ResumeLayout(False)
        CType(Me.odbg_SendData, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.odat_SendData, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Frame1.ResumeLayout(False)
        Me.Frame1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents odbg_SendData As System.Windows.Forms.DataGridView
    Friend WithEvents odat_SendData As System.Windows.Forms.BindingSource
    Private ADOBind_odat_SendData As Microsoft.VisualBasic.Compatibility.VB6.MBindingCollection
    Friend WithEvents ファイル内容 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 作成 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 状態 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 振込 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 送信件数 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 合計金額 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 送信HEAD_ID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents HEAD_ID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 送信状態 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 振込日 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 仕向銀行コード As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 仕向支店コード As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 口座番号 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 科目 As System.Windows.Forms.DataGridViewTextBoxColumn
#End Region
End Class
