<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FM_IRS09
    Inherits PCBank.FBWCommon.BaseForm

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    Public ToolTip1 As System.Windows.Forms.ToolTip
    Private ADOBind_odat_Zan As Microsoft.VisualBasic.Compatibility.VB6.MBindingCollection
    Public WithEvents ocsc_ToolButton_0 As System.Windows.Forms.Button
    Public WithEvents ocsc_ToolButton_1 As System.Windows.Forms.Button
    Public WithEvents ocsc_ToolButton_2 As System.Windows.Forms.Button
    Public WithEvents Picture2 As System.Windows.Forms.Panel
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
    Public WithEvents ocsc_ToolButton_3 As System.Windows.Forms.Button
    Public WithEvents olbl_GinZandaka As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label5_2 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label2_0 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label2_13 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label5_0 As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents olbl_Futotugou As PCBank.FBWCommon.Controls.ftrLabel
    Public WithEvents Label1 As PCBank.FBWCommon.Controls.ftrLabel
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FM_IRS09))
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
        Me.Picture2 = New System.Windows.Forms.Panel
        Me.odbg_Zan = New System.Windows.Forms.DataGridView
        Me.日 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.金額種類 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ＰＣ件数 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ＰＣ残高 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.銀行残高 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.差額 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.HEAD_ID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.日付 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.金額種類コード = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.odat_Zan = New System.Windows.Forms.BindingSource(Me.components)
        Me.Frame1 = New System.Windows.Forms.GroupBox
        Me.olbl_KouzaNo = New PCBank.FBWCommon.Controls.ftrLabel
        Me.olbl_KaisyaCD = New PCBank.FBWCommon.Controls.ftrLabel
        Me.olbl_Kamoku = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label2_1 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.olbl_BranchCD = New PCBank.FBWCommon.Controls.ftrLabel
        Me.olbl_BranchName = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label2_5 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label2_9 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label2_12 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.olbl_GinZandaka = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label5_2 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label2_0 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label2_13 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label5_0 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.olbl_Futotugou = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Label1 = New PCBank.FBWCommon.Controls.ftrLabel
        Me.Picture2.SuspendLayout()
        CType(Me.odbg_Zan, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.odat_Zan, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Frame1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ocsc_ToolButton_0
        '
        Me.ocsc_ToolButton_0.BackColor = System.Drawing.SystemColors.Control
        Me.ocsc_ToolButton_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocsc_ToolButton_0.Font = New System.Drawing.Font("Arial", 3.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ocsc_ToolButton_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocsc_ToolButton_0.Image = CType(resources.GetObject("ocsc_ToolButton_0.Image"), System.Drawing.Image)
        Me.ocsc_ToolButton_0.Location = New System.Drawing.Point(461, 0)
        Me.ocsc_ToolButton_0.Name = "ocsc_ToolButton_0"
        Me.ocsc_ToolButton_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocsc_ToolButton_0.Size = New System.Drawing.Size(35, 35)
        Me.ocsc_ToolButton_0.TabIndex = 3
        Me.ocsc_ToolButton_0.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.ocsc_ToolButton_0, "削除")
        Me.ocsc_ToolButton_0.UseVisualStyleBackColor = False
        '
        'ocsc_ToolButton_1
        '
        Me.ocsc_ToolButton_1.BackColor = System.Drawing.SystemColors.Control
        Me.ocsc_ToolButton_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocsc_ToolButton_1.Font = New System.Drawing.Font("Arial", 1.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ocsc_ToolButton_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocsc_ToolButton_1.Image = CType(resources.GetObject("ocsc_ToolButton_1.Image"), System.Drawing.Image)
        Me.ocsc_ToolButton_1.Location = New System.Drawing.Point(496, 0)
        Me.ocsc_ToolButton_1.Name = "ocsc_ToolButton_1"
        Me.ocsc_ToolButton_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocsc_ToolButton_1.Size = New System.Drawing.Size(35, 35)
        Me.ocsc_ToolButton_1.TabIndex = 4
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
        Me.ocsc_ToolButton_2.Location = New System.Drawing.Point(531, 0)
        Me.ocsc_ToolButton_2.Name = "ocsc_ToolButton_2"
        Me.ocsc_ToolButton_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocsc_ToolButton_2.Size = New System.Drawing.Size(35, 35)
        Me.ocsc_ToolButton_2.TabIndex = 1
        Me.ocsc_ToolButton_2.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.ocsc_ToolButton_2, "出金照合表")
        Me.ocsc_ToolButton_2.UseVisualStyleBackColor = False
        '
        'ocsc_ToolButton_3
        '
        Me.ocsc_ToolButton_3.BackColor = System.Drawing.SystemColors.Control
        Me.ocsc_ToolButton_3.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocsc_ToolButton_3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ocsc_ToolButton_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocsc_ToolButton_3.Image = CType(resources.GetObject("ocsc_ToolButton_3.Image"), System.Drawing.Image)
        Me.ocsc_ToolButton_3.Location = New System.Drawing.Point(566, 0)
        Me.ocsc_ToolButton_3.Name = "ocsc_ToolButton_3"
        Me.ocsc_ToolButton_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocsc_ToolButton_3.Size = New System.Drawing.Size(35, 35)
        Me.ocsc_ToolButton_3.TabIndex = 2
        Me.ocsc_ToolButton_3.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.ocsc_ToolButton_3, "閉じる")
        Me.ocsc_ToolButton_3.UseVisualStyleBackColor = False
        '
        'Picture2
        '
        Me.Picture2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Picture2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Picture2.Controls.Add(Me.odbg_Zan)
        Me.Picture2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture2.Location = New System.Drawing.Point(14, 124)
        Me.Picture2.Name = "Picture2"
        Me.Picture2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture2.Size = New System.Drawing.Size(575, 273)
        Me.Picture2.TabIndex = 0
        Me.Picture2.TabStop = True
        '
        'odbg_Zan
        '
        Me.odbg_Zan.AllowUserToAddRows = False
        Me.odbg_Zan.AllowUserToDeleteRows = False
        Me.odbg_Zan.AllowUserToResizeRows = False
        Me.odbg_Zan.AutoGenerateColumns = False
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.odbg_Zan.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.odbg_Zan.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.odbg_Zan.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.日, Me.金額種類, Me.ＰＣ件数, Me.ＰＣ残高, Me.銀行残高, Me.差額, Me.ID, Me.HEAD_ID, Me.日付, Me.金額種類コード})
        Me.odbg_Zan.DataSource = Me.odat_Zan
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.odbg_Zan.DefaultCellStyle = DataGridViewCellStyle2
        Me.odbg_Zan.Location = New System.Drawing.Point(3, 5)
        Me.odbg_Zan.MultiSelect = False
        Me.odbg_Zan.Name = "odbg_Zan"
        Me.odbg_Zan.ReadOnly = True
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.WindowText
        Me.odbg_Zan.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.odbg_Zan.RowHeadersWidth = 25
        Me.odbg_Zan.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle4.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.odbg_Zan.RowsDefaultCellStyle = DataGridViewCellStyle4
        Me.odbg_Zan.RowTemplate.Height = 21
        Me.odbg_Zan.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.odbg_Zan.Size = New System.Drawing.Size(563, 261)
        Me.odbg_Zan.StandardTab = True
        Me.odbg_Zan.TabIndex = 0
        '
        '日
        '
        Me.日.DataPropertyName = "日"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        Me.日.DefaultCellStyle = DataGridViewCellStyle5
        Me.日.HeaderText = "指定日"
        Me.日.Name = "日"
        Me.日.ReadOnly = True
        Me.日.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.日.Width = 90
        '
        '金額種類
        '
        Me.金額種類.DataPropertyName = "金額種類"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        Me.金額種類.DefaultCellStyle = DataGridViewCellStyle6
        Me.金額種類.HeaderText = "金額種類"
        Me.金額種類.Name = "金額種類"
        Me.金額種類.ReadOnly = True
        Me.金額種類.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.金額種類.Width = 80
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
        'ＰＣ残高
        '
        Me.ＰＣ残高.DataPropertyName = "ＰＣ残高"
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        DataGridViewCellStyle8.Format = "#,##0円"
        Me.ＰＣ残高.DefaultCellStyle = DataGridViewCellStyle8
        Me.ＰＣ残高.HeaderText = "ＰＣ残高"
        Me.ＰＣ残高.Name = "ＰＣ残高"
        Me.ＰＣ残高.ReadOnly = True
        Me.ＰＣ残高.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ＰＣ残高.Width = 95
        '
        '銀行残高
        '
        Me.銀行残高.DataPropertyName = "銀行残高"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        DataGridViewCellStyle9.Format = "#,##0円"
        Me.銀行残高.DefaultCellStyle = DataGridViewCellStyle9
        Me.銀行残高.HeaderText = "銀行残高"
        Me.銀行残高.Name = "銀行残高"
        Me.銀行残高.ReadOnly = True
        Me.銀行残高.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.銀行残高.Width = 95
        '
        '差額
        '
        Me.差額.DataPropertyName = "差額"
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        DataGridViewCellStyle10.Format = "#,##0円"
        Me.差額.DefaultCellStyle = DataGridViewCellStyle10
        Me.差額.HeaderText = "差額"
        Me.差額.Name = "差額"
        Me.差額.ReadOnly = True
        Me.差額.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.差額.Width = 95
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
        '日付
        '
        Me.日付.DataPropertyName = "日付"
        Me.日付.HeaderText = "日付"
        Me.日付.Name = "日付"
        Me.日付.ReadOnly = True
        Me.日付.Visible = False
        '
        '金額種類コード
        '
        Me.金額種類コード.DataPropertyName = "金額種類コード"
        Me.金額種類コード.HeaderText = "金額種類コード"
        Me.金額種類コード.Name = "金額種類コード"
        Me.金額種類コード.ReadOnly = True
        Me.金額種類コード.Visible = False
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Frame1.Controls.Add(Me.olbl_KouzaNo)
        Me.Frame1.Controls.Add(Me.olbl_KaisyaCD)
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
        Me.Frame1.Location = New System.Drawing.Point(14, 48)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(577, 45)
        Me.Frame1.TabIndex = 6
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "返却資金入金口座情報"
        '
        'olbl_KouzaNo
        '
        Me.olbl_KouzaNo.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_KouzaNo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_KouzaNo.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_KouzaNo.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_KouzaNo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_KouzaNo.Location = New System.Drawing.Point(346, 15)
        Me.olbl_KouzaNo.Name = "olbl_KouzaNo"
        Me.olbl_KouzaNo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_KouzaNo.Size = New System.Drawing.Size(71, 23)
        Me.olbl_KouzaNo.TabIndex = 11
        Me.olbl_KouzaNo.Text = "999999"
        Me.olbl_KouzaNo.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'olbl_KaisyaCD
        '
        Me.olbl_KaisyaCD.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_KaisyaCD.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_KaisyaCD.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_KaisyaCD.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_KaisyaCD.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_KaisyaCD.Location = New System.Drawing.Point(479, 15)
        Me.olbl_KaisyaCD.Name = "olbl_KaisyaCD"
        Me.olbl_KaisyaCD.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_KaisyaCD.Size = New System.Drawing.Size(95, 23)
        Me.olbl_KaisyaCD.TabIndex = 14
        Me.olbl_KaisyaCD.Text = "1234567890"
        Me.olbl_KaisyaCD.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'olbl_Kamoku
        '
        Me.olbl_Kamoku.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_Kamoku.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_Kamoku.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_Kamoku.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_Kamoku.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_Kamoku.Location = New System.Drawing.Point(237, 15)
        Me.olbl_Kamoku.Name = "olbl_Kamoku"
        Me.olbl_Kamoku.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_Kamoku.Size = New System.Drawing.Size(47, 23)
        Me.olbl_Kamoku.TabIndex = 8
        Me.olbl_Kamoku.Text = "別段"
        '
        'Label2_1
        '
        Me.Label2_1.AutoSize = True
        Me.Label2_1.BackColor = System.Drawing.Color.Transparent
        Me.Label2_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_1.Location = New System.Drawing.Point(414, 18)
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
        Me.olbl_BranchCD.Location = New System.Drawing.Point(40, 17)
        Me.olbl_BranchCD.Name = "olbl_BranchCD"
        Me.olbl_BranchCD.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_BranchCD.Size = New System.Drawing.Size(33, 19)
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
        Me.olbl_BranchName.Location = New System.Drawing.Point(73, 17)
        Me.olbl_BranchName.Name = "olbl_BranchName"
        Me.olbl_BranchName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_BranchName.Size = New System.Drawing.Size(135, 19)
        Me.olbl_BranchName.TabIndex = 12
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
        Me.Label2_5.TabIndex = 10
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
        Me.Label2_9.Location = New System.Drawing.Point(205, 18)
        Me.Label2_9.Name = "Label2_9"
        Me.Label2_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_9.Size = New System.Drawing.Size(39, 15)
        Me.Label2_9.TabIndex = 9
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
        Me.Label2_12.Location = New System.Drawing.Point(281, 18)
        Me.Label2_12.Name = "Label2_12"
        Me.Label2_12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_12.Size = New System.Drawing.Size(71, 15)
        Me.Label2_12.TabIndex = 7
        Me.Label2_12.Text = "口座番号"
        Me.Label2_12.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'olbl_GinZandaka
        '
        Me.olbl_GinZandaka.BackColor = System.Drawing.SystemColors.Control
        Me.olbl_GinZandaka.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.olbl_GinZandaka.Cursor = System.Windows.Forms.Cursors.Default
        Me.olbl_GinZandaka.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.olbl_GinZandaka.ForeColor = System.Drawing.SystemColors.ControlText
        Me.olbl_GinZandaka.Location = New System.Drawing.Point(448, 100)
        Me.olbl_GinZandaka.Name = "olbl_GinZandaka"
        Me.olbl_GinZandaka.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.olbl_GinZandaka.Size = New System.Drawing.Size(99, 19)
        Me.olbl_GinZandaka.TabIndex = 22
        Me.olbl_GinZandaka.Text = "10/23 16:00"
        Me.olbl_GinZandaka.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label5_2
        '
        Me.Label5_2.AutoSize = True
        Me.Label5_2.BackColor = System.Drawing.Color.Transparent
        Me.Label5_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5_2.Location = New System.Drawing.Point(376, 102)
        Me.Label5_2.Name = "Label5_2"
        Me.Label5_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5_2.Size = New System.Drawing.Size(71, 15)
        Me.Label5_2.TabIndex = 21
        Me.Label5_2.Text = "銀行残高"
        Me.Label5_2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2_0
        '
        Me.Label2_0.AutoSize = True
        Me.Label2_0.BackColor = System.Drawing.Color.Transparent
        Me.Label2_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_0.Location = New System.Drawing.Point(550, 102)
        Me.Label2_0.Name = "Label2_0"
        Me.Label2_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_0.Size = New System.Drawing.Size(39, 15)
        Me.Label2_0.TabIndex = 20
        Me.Label2_0.Text = "現在"
        '
        'Label2_13
        '
        Me.Label2_13.BackColor = System.Drawing.Color.Transparent
        Me.Label2_13.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2_13.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2_13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2_13.Location = New System.Drawing.Point(243, 102)
        Me.Label2_13.Name = "Label2_13"
        Me.Label2_13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2_13.Size = New System.Drawing.Size(17, 17)
        Me.Label2_13.TabIndex = 19
        Me.Label2_13.Text = "円"
        '
        'Label5_0
        '
        Me.Label5_0.AutoSize = True
        Me.Label5_0.BackColor = System.Drawing.Color.Transparent
        Me.Label5_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5_0.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5_0.Location = New System.Drawing.Point(14, 102)
        Me.Label5_0.Name = "Label5_0"
        Me.Label5_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5_0.Size = New System.Drawing.Size(87, 15)
        Me.Label5_0.TabIndex = 18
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
        Me.olbl_Futotugou.TabIndex = 17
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
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "残高照合表"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'FM_IRS09
        '
        Me.AcceptButton = Me.ocsc_ToolButton_2
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(600, 406)
        Me.ControlBox = False
        Me.Controls.Add(Me.ocsc_ToolButton_0)
        Me.Controls.Add(Me.ocsc_ToolButton_1)
        Me.Controls.Add(Me.ocsc_ToolButton_2)
        Me.Controls.Add(Me.Picture2)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.ocsc_ToolButton_3)
        Me.Controls.Add(Me.olbl_GinZandaka)
        Me.Controls.Add(Me.Label5_2)
        Me.Controls.Add(Me.Label2_0)
        Me.Controls.Add(Me.Label2_13)
        Me.Controls.Add(Me.Label5_0)
        Me.Controls.Add(Me.olbl_Futotugou)
        Me.Controls.Add(Me.Label1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Location = New System.Drawing.Point(106, 156)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FM_IRS09"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "振込らくらく訂正（総合振込）：残高照合表"
        Me.Picture2.ResumeLayout(False)
        CType(Me.odbg_Zan, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.odat_Zan, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Frame1.ResumeLayout(False)
        Me.Frame1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents odbg_Zan As System.Windows.Forms.DataGridView
    Friend WithEvents odat_Zan As System.Windows.Forms.BindingSource
    Friend WithEvents 日 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 金額種類 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ＰＣ件数 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ＰＣ残高 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 銀行残高 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 差額 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents HEAD_ID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 日付 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 金額種類コード As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
