<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FM_IRS04
    Inherits PCBank.FBWCommon.BaseForm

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
    Private components As System.ComponentModel.IContainer
    Public ToolTip1 As System.Windows.Forms.ToolTip
	Private ADOBind_odat_Data As Microsoft.VisualBasic.Compatibility.VB6.MBindingCollection
	Public WithEvents ocsc_ToolButton_0 As System.Windows.Forms.Button
	Public WithEvents ocsc_ToolButton_1 As System.Windows.Forms.Button
	Public WithEvents Picture1 As System.Windows.Forms.Panel
	Public WithEvents Label1 As PCBank.FBWCommon.Controls.ftrLabel
	'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
	'Windows フォーム デザイナを使用して変更できます。  コード エディタを使って変更しないでください。
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FM_IRS04))
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ocsc_ToolButton_0 = New System.Windows.Forms.Button()
        Me.ocsc_ToolButton_1 = New System.Windows.Forms.Button()
        Me.Picture1 = New System.Windows.Forms.Panel()
        Me.odbg_Data = New System.Windows.Forms.DataGridView()
        Me.odat_Data = New System.Windows.Forms.BindingSource(Me.components)
        Me.Label1 = New PCBank.FBWCommon.Controls.ftrLabel()
        Me.ファイル内容 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.作成 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.送信状態 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.振込 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.送信件数 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.合計金額 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.HEAD_ID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Picture1.SuspendLayout()
        CType(Me.odbg_Data, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.odat_Data, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ocsc_ToolButton_0
        '
        Me.ocsc_ToolButton_0.BackColor = System.Drawing.SystemColors.Control
        Me.ocsc_ToolButton_0.Cursor = System.Windows.Forms.Cursors.Default
        Me.ocsc_ToolButton_0.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ocsc_ToolButton_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ocsc_ToolButton_0.Image = CType(resources.GetObject("ocsc_ToolButton_0.Image"), System.Drawing.Image)
        Me.ocsc_ToolButton_0.Location = New System.Drawing.Point(520, 0)
        Me.ocsc_ToolButton_0.Name = "ocsc_ToolButton_0"
        Me.ocsc_ToolButton_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocsc_ToolButton_0.Size = New System.Drawing.Size(35, 35)
        Me.ocsc_ToolButton_0.TabIndex = 1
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
        Me.ocsc_ToolButton_1.Location = New System.Drawing.Point(555, 0)
        Me.ocsc_ToolButton_1.Name = "ocsc_ToolButton_1"
        Me.ocsc_ToolButton_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ocsc_ToolButton_1.Size = New System.Drawing.Size(35, 35)
        Me.ocsc_ToolButton_1.TabIndex = 2
        Me.ocsc_ToolButton_1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.ocsc_ToolButton_1, "キャンセル")
        Me.ocsc_ToolButton_1.UseVisualStyleBackColor = False
        '
        'Picture1
        '
        Me.Picture1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Picture1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Picture1.Controls.Add(Me.odbg_Data)
        Me.Picture1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture1.Location = New System.Drawing.Point(32, 72)
        Me.Picture1.Name = "Picture1"
        Me.Picture1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture1.Size = New System.Drawing.Size(529, 329)
        Me.Picture1.TabIndex = 0
        '
        'odbg_Data
        '
        Me.odbg_Data.AllowUserToAddRows = False
        Me.odbg_Data.AllowUserToDeleteRows = False
        Me.odbg_Data.AllowUserToResizeRows = False
        Me.odbg_Data.AutoGenerateColumns = False
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle16.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle16.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle16.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle16.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle16.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle16.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.odbg_Data.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle16
        Me.odbg_Data.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.odbg_Data.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ファイル内容, Me.作成, Me.送信状態, Me.振込, Me.送信件数, Me.合計金額, Me.HEAD_ID})
        Me.odbg_Data.DataSource = Me.odat_Data
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle17.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle17.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle17.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle17.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle17.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle17.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.odbg_Data.DefaultCellStyle = DataGridViewCellStyle17
        Me.odbg_Data.Location = New System.Drawing.Point(4, 4)
        Me.odbg_Data.Name = "odbg_Data"
        Me.odbg_Data.ReadOnly = True
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle18.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle18.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle18.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle18.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle18.SelectionForeColor = System.Drawing.SystemColors.WindowText
        Me.odbg_Data.RowHeadersDefaultCellStyle = DataGridViewCellStyle18
        Me.odbg_Data.RowHeadersWidth = 25
        Me.odbg_Data.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle19.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.odbg_Data.RowsDefaultCellStyle = DataGridViewCellStyle19
        Me.odbg_Data.RowTemplate.Height = 21
        Me.odbg_Data.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.odbg_Data.Size = New System.Drawing.Size(517, 317)
        Me.odbg_Data.StandardTab = True
        Me.odbg_Data.TabIndex = 0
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
        Me.Label1.Size = New System.Drawing.Size(143, 25)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "データ一覧"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'ファイル内容
        '
        Me.ファイル内容.DataPropertyName = "ファイル内容"
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        Me.ファイル内容.DefaultCellStyle = DataGridViewCellStyle20
        Me.ファイル内容.HeaderText = "内容メモ"
        Me.ファイル内容.Name = "ファイル内容"
        Me.ファイル内容.ReadOnly = True
        Me.ファイル内容.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ファイル内容.Width = 108
        '
        '作成
        '
        Me.作成.DataPropertyName = "作成"
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        Me.作成.DefaultCellStyle = DataGridViewCellStyle13
        Me.作成.HeaderText = "作成日"
        Me.作成.Name = "作成"
        Me.作成.ReadOnly = True
        Me.作成.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.作成.Width = 68
        '
        '送信状態
        '
        Me.送信状態.DataPropertyName = "送信状態"
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        Me.送信状態.DefaultCellStyle = DataGridViewCellStyle14
        Me.送信状態.HeaderText = "状態"
        Me.送信状態.Name = "送信状態"
        Me.送信状態.ReadOnly = True
        Me.送信状態.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.送信状態.Width = 78
        '
        '振込
        '
        Me.振込.DataPropertyName = "振込"
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        Me.振込.DefaultCellStyle = DataGridViewCellStyle15
        Me.振込.HeaderText = "振込日"
        Me.振込.Name = "振込"
        Me.振込.ReadOnly = True
        Me.振込.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.振込.Width = 68
        '
        '送信件数
        '
        Me.送信件数.DataPropertyName = "送信件数"
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        DataGridViewCellStyle21.Format = "#,##0件"
        Me.送信件数.DefaultCellStyle = DataGridViewCellStyle21
        Me.送信件数.HeaderText = "件数"
        Me.送信件数.Name = "送信件数"
        Me.送信件数.ReadOnly = True
        Me.送信件数.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.送信件数.Width = 64
        '
        '合計金額
        '
        Me.合計金額.DataPropertyName = "合計金額"
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        DataGridViewCellStyle22.Format = "#,##0円"
        Me.合計金額.DefaultCellStyle = DataGridViewCellStyle22
        Me.合計金額.HeaderText = "合計金額"
        Me.合計金額.Name = "合計金額"
        Me.合計金額.ReadOnly = True
        Me.合計金額.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.合計金額.Width = 118
        '
        'HEAD_ID
        '
        Me.HEAD_ID.DataPropertyName = "HEAD_ID"
        Me.HEAD_ID.HeaderText = "HEAD_ID"
        Me.HEAD_ID.Name = "HEAD_ID"
        Me.HEAD_ID.ReadOnly = True
        Me.HEAD_ID.Visible = False
        '
        'FM_IRS04
        '
        Me.AcceptButton = Me.ocsc_ToolButton_0
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(591, 410)
        Me.ControlBox = False
        Me.Controls.Add(Me.ocsc_ToolButton_0)
        Me.Controls.Add(Me.ocsc_ToolButton_1)
        Me.Controls.Add(Me.Picture1)
        Me.Controls.Add(Me.Label1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Location = New System.Drawing.Point(222, 109)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FM_IRS04"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "外部保存"
        Me.Picture1.ResumeLayout(False)
        CType(Me.odbg_Data, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.odat_Data, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents odbg_Data As System.Windows.Forms.DataGridView
    Friend WithEvents odat_Data As System.Windows.Forms.BindingSource
    Friend WithEvents ファイル内容 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 作成 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 送信状態 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 振込 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 送信件数 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 合計金額 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents HEAD_ID As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
