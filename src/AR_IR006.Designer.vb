Partial Public Class AR_IR006
    Inherits GrapeCity.ActiveReports.SectionReport

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
        End If
        MyBase.Dispose(disposing)
    End Sub

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    'メモ: 以下のプロシージャは Component デザイナで必要です。
    'Component デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AR_IR006))
        Me.Detail = New GrapeCity.ActiveReports.SectionReportModel.Detail()
        Me.oshp_2 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.otxt_IraiPeopleCD = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.olin_5 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.olin_6 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.olin_8 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.otxt_IraipPeopleK = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.otxt_FurikomiMonth = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.otxt_MoneyTotal = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.olin_7 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.otxt_TotalCount = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.otxt_FurikomiDate = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.otxt_Furkomi = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.PageHeader = New GrapeCity.ActiveReports.SectionReportModel.PageHeader()
        Me.oshp_1 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.olbl_CompanyCD = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.olbl_Title = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.olbl_001 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.olbl_PrintDate = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.olbl_PageCount = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.olin_1 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.oin_2 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.olin_4 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.olbl_IraiPeople = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.olbl_FurikomiDate = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.olbl_MoneyTotal = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.olin_3 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.olbl_TotalCount = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.otxt_CurPage = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.otxt_TotalPage = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.PageFooter = New GrapeCity.ActiveReports.SectionReportModel.PageFooter()
        Me.GroupHeaderDmy = New GrapeCity.ActiveReports.SectionReportModel.GroupHeader()
        Me.GroupFooterDmy = New GrapeCity.ActiveReports.SectionReportModel.GroupFooter()
        Me.olbl_PrintEnd = New GrapeCity.ActiveReports.SectionReportModel.Label()
        CType(Me.otxt_IraiPeopleCD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_IraipPeopleK, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_FurikomiMonth, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_MoneyTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_TotalCount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_FurikomiDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_Furkomi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_CompanyCD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_Title, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_001, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_PrintDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_PageCount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_IraiPeople, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_FurikomiDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_MoneyTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_TotalCount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_CurPage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_TotalPage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_PrintEnd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.ColumnSpacing = 0!
        Me.Detail.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.oshp_2, Me.otxt_IraiPeopleCD, Me.olin_5, Me.olin_6, Me.olin_8, Me.otxt_IraipPeopleK, Me.otxt_FurikomiMonth, Me.otxt_MoneyTotal, Me.olin_7, Me.otxt_TotalCount, Me.otxt_FurikomiDate, Me.otxt_Furkomi})
        Me.Detail.Height = 0.2368056!
        Me.Detail.KeepTogether = True
        Me.Detail.Name = "Detail"
        '
        'oshp_2
        '
        Me.oshp_2.Border.BottomColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.oshp_2.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.oshp_2.Border.LeftColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.oshp_2.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.oshp_2.Border.RightColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.oshp_2.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.oshp_2.Border.TopColor = System.Drawing.Color.Black
        Me.oshp_2.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.oshp_2.Height = 0.2361111!
        Me.oshp_2.Left = 0.1145833!
        Me.oshp_2.LineStyle = GrapeCity.ActiveReports.SectionReportModel.LineStyle.Transparent
        Me.oshp_2.Name = "oshp_2"
        Me.oshp_2.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!)
        Me.oshp_2.Top = 0!
        Me.oshp_2.Width = 7.986111!
        '
        'otxt_IraiPeopleCD
        '
        Me.otxt_IraiPeopleCD.Border.BottomColor = System.Drawing.Color.Black
        Me.otxt_IraiPeopleCD.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_IraiPeopleCD.Border.LeftColor = System.Drawing.Color.Black
        Me.otxt_IraiPeopleCD.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_IraiPeopleCD.Border.RightColor = System.Drawing.Color.Black
        Me.otxt_IraiPeopleCD.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_IraiPeopleCD.Border.TopColor = System.Drawing.Color.Black
        Me.otxt_IraiPeopleCD.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_IraiPeopleCD.Height = 0.1722441!
        Me.otxt_IraiPeopleCD.Left = 3.100394!
        Me.otxt_IraiPeopleCD.Name = "otxt_IraiPeopleCD"
        Me.otxt_IraiPeopleCD.Style = "ddo-char-set: 1; text-align: center; font-family: 'ＭＳ ゴシック'; white-space: nowrap; "& _ 
    ""
        Me.otxt_IraiPeopleCD.Text = "依頼人コード"
        Me.otxt_IraiPeopleCD.Top = 0.0492126!
        Me.otxt_IraiPeopleCD.Width = 1.181102!
        '
        'olin_5
        '
        Me.olin_5.Border.BottomColor = System.Drawing.Color.Black
        Me.olin_5.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_5.Border.LeftColor = System.Drawing.Color.Black
        Me.olin_5.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_5.Border.RightColor = System.Drawing.Color.Black
        Me.olin_5.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_5.Border.TopColor = System.Drawing.Color.Black
        Me.olin_5.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_5.Height = 0.2361111!
        Me.olin_5.Left = 3.090278!
        Me.olin_5.LineWeight = 1.0!
        Me.olin_5.Name = "olin_5"
        Me.olin_5.Top = 0!
        Me.olin_5.Width = 0!
        Me.olin_5.X1 = 3.090278!
        Me.olin_5.X2 = 3.090278!
        Me.olin_5.Y1 = 0!
        Me.olin_5.Y2 = 0.2361111!
        '
        'olin_6
        '
        Me.olin_6.Border.BottomColor = System.Drawing.Color.Black
        Me.olin_6.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_6.Border.LeftColor = System.Drawing.Color.Black
        Me.olin_6.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_6.Border.RightColor = System.Drawing.Color.Black
        Me.olin_6.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_6.Border.TopColor = System.Drawing.Color.Black
        Me.olin_6.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_6.Height = 0.2361111!
        Me.olin_6.Left = 4.330555!
        Me.olin_6.LineWeight = 1.0!
        Me.olin_6.Name = "olin_6"
        Me.olin_6.Top = 0!
        Me.olin_6.Width = 0!
        Me.olin_6.X1 = 4.330555!
        Me.olin_6.X2 = 4.330555!
        Me.olin_6.Y1 = 0!
        Me.olin_6.Y2 = 0.2361111!
        '
        'olin_8
        '
        Me.olin_8.Border.BottomColor = System.Drawing.Color.Black
        Me.olin_8.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_8.Border.LeftColor = System.Drawing.Color.Black
        Me.olin_8.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_8.Border.RightColor = System.Drawing.Color.Black
        Me.olin_8.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_8.Border.TopColor = System.Drawing.Color.Black
        Me.olin_8.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_8.Height = 0.2361111!
        Me.olin_8.Left = 6.631945!
        Me.olin_8.LineWeight = 1.0!
        Me.olin_8.Name = "olin_8"
        Me.olin_8.Top = 0!
        Me.olin_8.Width = 0!
        Me.olin_8.X1 = 6.631945!
        Me.olin_8.X2 = 6.631945!
        Me.olin_8.Y1 = 0!
        Me.olin_8.Y2 = 0.2361111!
        '
        'otxt_IraipPeopleK
        '
        Me.otxt_IraipPeopleK.Border.BottomColor = System.Drawing.Color.Black
        Me.otxt_IraipPeopleK.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_IraipPeopleK.Border.LeftColor = System.Drawing.Color.Black
        Me.otxt_IraipPeopleK.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_IraipPeopleK.Border.RightColor = System.Drawing.Color.Black
        Me.otxt_IraipPeopleK.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_IraipPeopleK.Border.TopColor = System.Drawing.Color.Black
        Me.otxt_IraipPeopleK.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_IraipPeopleK.Height = 0.1722441!
        Me.otxt_IraipPeopleK.Left = 0.1476378!
        Me.otxt_IraipPeopleK.Name = "otxt_IraipPeopleK"
        Me.otxt_IraipPeopleK.Style = "ddo-char-set: 1; font-family: 'ＭＳ ゴシック'; white-space: nowrap; "
        Me.otxt_IraipPeopleK.Text = "依頼人名カナ"
        Me.otxt_IraipPeopleK.Top = 0.0492126!
        Me.otxt_IraipPeopleK.Width = 2.928149!
        '
        'otxt_FurikomiMonth
        '
        Me.otxt_FurikomiMonth.Border.BottomColor = System.Drawing.Color.Black
        Me.otxt_FurikomiMonth.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_FurikomiMonth.Border.LeftColor = System.Drawing.Color.Black
        Me.otxt_FurikomiMonth.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_FurikomiMonth.Border.RightColor = System.Drawing.Color.Black
        Me.otxt_FurikomiMonth.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_FurikomiMonth.Border.TopColor = System.Drawing.Color.Black
        Me.otxt_FurikomiMonth.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_FurikomiMonth.Height = 0.1576389!
        Me.otxt_FurikomiMonth.Left = 4.600695!
        Me.otxt_FurikomiMonth.Name = "otxt_FurikomiMonth"
        Me.otxt_FurikomiMonth.Style = "ddo-char-set: 1; font-family: 'ＭＳ ゴシック'; white-space: nowrap; "
        Me.otxt_FurikomiMonth.Text = "月"
        Me.otxt_FurikomiMonth.Top = 0.06041666!
        Me.otxt_FurikomiMonth.Width = 0.3548611!
        '
        'otxt_MoneyTotal
        '
        Me.otxt_MoneyTotal.Border.BottomColor = System.Drawing.Color.Black
        Me.otxt_MoneyTotal.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_MoneyTotal.Border.LeftColor = System.Drawing.Color.Black
        Me.otxt_MoneyTotal.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_MoneyTotal.Border.RightColor = System.Drawing.Color.Black
        Me.otxt_MoneyTotal.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_MoneyTotal.Border.TopColor = System.Drawing.Color.Black
        Me.otxt_MoneyTotal.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_MoneyTotal.Height = 0.1722441!
        Me.otxt_MoneyTotal.Left = 6.668307!
        Me.otxt_MoneyTotal.Name = "otxt_MoneyTotal"
        Me.otxt_MoneyTotal.Style = "ddo-char-set: 1; text-align: right; font-family: 'ＭＳ ゴシック'; white-space: no" & _ 
    "wrap; "
        Me.otxt_MoneyTotal.Text = "合計金額"
        Me.otxt_MoneyTotal.Top = 0.0492126!
        Me.otxt_MoneyTotal.Width = 1.304134!
        '
        'olin_7
        '
        Me.olin_7.Border.BottomColor = System.Drawing.Color.Black
        Me.olin_7.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_7.Border.LeftColor = System.Drawing.Color.Black
        Me.olin_7.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_7.Border.RightColor = System.Drawing.Color.Black
        Me.olin_7.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_7.Border.TopColor = System.Drawing.Color.Black
        Me.olin_7.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_7.Height = 0.2361111!
        Me.olin_7.Left = 5.3125!
        Me.olin_7.LineWeight = 1.0!
        Me.olin_7.Name = "olin_7"
        Me.olin_7.Top = 0!
        Me.olin_7.Width = 0!
        Me.olin_7.X1 = 5.3125!
        Me.olin_7.X2 = 5.3125!
        Me.olin_7.Y1 = 0!
        Me.olin_7.Y2 = 0.2361111!
        '
        'otxt_TotalCount
        '
        Me.otxt_TotalCount.Border.BottomColor = System.Drawing.Color.Black
        Me.otxt_TotalCount.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_TotalCount.Border.LeftColor = System.Drawing.Color.Black
        Me.otxt_TotalCount.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_TotalCount.Border.RightColor = System.Drawing.Color.Black
        Me.otxt_TotalCount.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_TotalCount.Border.TopColor = System.Drawing.Color.Black
        Me.otxt_TotalCount.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_TotalCount.Height = 0.1722441!
        Me.otxt_TotalCount.Left = 5.462599!
        Me.otxt_TotalCount.Name = "otxt_TotalCount"
        Me.otxt_TotalCount.Style = "ddo-char-set: 1; text-align: right; font-family: 'ＭＳ ゴシック'; white-space: no" & _ 
    "wrap; "
        Me.otxt_TotalCount.Text = "データ合計件数"
        Me.otxt_TotalCount.Top = 0.0492126!
        Me.otxt_TotalCount.Width = 1.058071!
        '
        'otxt_FurikomiDate
        '
        Me.otxt_FurikomiDate.Border.BottomColor = System.Drawing.Color.Black
        Me.otxt_FurikomiDate.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_FurikomiDate.Border.LeftColor = System.Drawing.Color.Black
        Me.otxt_FurikomiDate.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_FurikomiDate.Border.RightColor = System.Drawing.Color.Black
        Me.otxt_FurikomiDate.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_FurikomiDate.Border.TopColor = System.Drawing.Color.Black
        Me.otxt_FurikomiDate.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_FurikomiDate.Height = 0.1576389!
        Me.otxt_FurikomiDate.Left = 4.847222!
        Me.otxt_FurikomiDate.Name = "otxt_FurikomiDate"
        Me.otxt_FurikomiDate.Style = "ddo-char-set: 1; font-family: 'ＭＳ ゴシック'; white-space: nowrap; "
        Me.otxt_FurikomiDate.Text = "日"
        Me.otxt_FurikomiDate.Top = 0.06041666!
        Me.otxt_FurikomiDate.Width = 0.2361111!
        '
        'otxt_Furkomi
        '
        Me.otxt_Furkomi.Border.BottomColor = System.Drawing.Color.Black
        Me.otxt_Furkomi.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Furkomi.Border.LeftColor = System.Drawing.Color.Black
        Me.otxt_Furkomi.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Furkomi.Border.RightColor = System.Drawing.Color.Black
        Me.otxt_Furkomi.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Furkomi.Border.TopColor = System.Drawing.Color.Black
        Me.otxt_Furkomi.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Furkomi.Height = 0.1180556!
        Me.otxt_Furkomi.Left = 4.75!
        Me.otxt_Furkomi.Name = "otxt_Furkomi"
        Me.otxt_Furkomi.Style = "ddo-char-set: 1; font-family: 'ＭＳ ゴシック'; white-space: nowrap; "
        Me.otxt_Furkomi.Text = "/"
        Me.otxt_Furkomi.Top = 0.06041666!
        Me.otxt_Furkomi.Width = 0.11875!
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.oshp_1, Me.olbl_CompanyCD, Me.olbl_Title, Me.olbl_001, Me.olbl_PrintDate, Me.olbl_PageCount, Me.olin_1, Me.oin_2, Me.olin_4, Me.olbl_IraiPeople, Me.olbl_FurikomiDate, Me.olbl_MoneyTotal, Me.olin_3, Me.olbl_TotalCount, Me.otxt_CurPage, Me.otxt_TotalPage})
        Me.PageHeader.Height = 0.84375!
        Me.PageHeader.Name = "PageHeader"
        '
        'oshp_1
        '
        Me.oshp_1.Border.BottomColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.oshp_1.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.oshp_1.Border.LeftColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.oshp_1.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.oshp_1.Border.RightColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.oshp_1.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.oshp_1.Border.TopColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.oshp_1.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.oshp_1.Height = 0.3541667!
        Me.oshp_1.Left = 0.1145833!
        Me.oshp_1.LineStyle = GrapeCity.ActiveReports.SectionReportModel.LineStyle.Transparent
        Me.oshp_1.Name = "oshp_1"
        Me.oshp_1.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!)
        Me.oshp_1.Top = 0.5069444!
        Me.oshp_1.Width = 7.986111!
        '
        'olbl_CompanyCD
        '
        Me.olbl_CompanyCD.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_CompanyCD.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_CompanyCD.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_CompanyCD.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_CompanyCD.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_CompanyCD.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_CompanyCD.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_CompanyCD.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_CompanyCD.Height = 0.1576389!
        Me.olbl_CompanyCD.HyperLink = Nothing
        Me.olbl_CompanyCD.Left = 3.306944!
        Me.olbl_CompanyCD.Name = "olbl_CompanyCD"
        Me.olbl_CompanyCD.Style = "ddo-char-set: 1; font-family: 'ＭＳ ゴシック'; "
        Me.olbl_CompanyCD.Text = "会社コード"
        Me.olbl_CompanyCD.Top = 0.6055555!
        Me.olbl_CompanyCD.Width = 0.8270833!
        '
        'olbl_Title
        '
        Me.olbl_Title.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_Title.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Title.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_Title.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Title.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_Title.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Title.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_Title.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Title.Height = 0.2361111!
        Me.olbl_Title.HyperLink = Nothing
        Me.olbl_Title.Left = 0.01041667!
        Me.olbl_Title.MultiLine = False
        Me.olbl_Title.Name = "olbl_Title"
        Me.olbl_Title.Style = "text-align: center; font-weight: bold; font-size: 14.5pt; font-family: 'ＭＳ ゴシッ" & _ 
    "ク'; "
        Me.olbl_Title.Text = "Ａ４横帳票タイトル"
        Me.olbl_Title.Top = 0.0!
        Me.olbl_Title.Width = 7.3625!
        '
        'olbl_001
        '
        Me.olbl_001.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_001.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_001.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_001.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_001.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_001.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_001.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_001.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_001.Height = 0.1972222!
        Me.olbl_001.HyperLink = Nothing
        Me.olbl_001.Left = 5.039583!
        Me.olbl_001.MultiLine = False
        Me.olbl_001.Name = "olbl_001"
        Me.olbl_001.Style = "text-align: right; font-family: 'ＭＳ ゴシック'; "
        Me.olbl_001.Text = "作成日時"
        Me.olbl_001.Top = 0.2361111!
        Me.olbl_001.Width = 0.7083333!
        '
        'olbl_PrintDate
        '
        Me.olbl_PrintDate.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_PrintDate.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_PrintDate.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_PrintDate.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_PrintDate.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_PrintDate.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_PrintDate.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_PrintDate.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_PrintDate.Height = 0.1972222!
        Me.olbl_PrintDate.HyperLink = Nothing
        Me.olbl_PrintDate.Left = 5.7875!
        Me.olbl_PrintDate.MultiLine = False
        Me.olbl_PrintDate.Name = "olbl_PrintDate"
        Me.olbl_PrintDate.Style = "font-family: 'ＭＳ ゴシック'; "
        Me.olbl_PrintDate.Text = "<作成日時>"
        Me.olbl_PrintDate.Top = 0.2361111!
        Me.olbl_PrintDate.Width = 1.18125!
        '
        'olbl_PageCount
        '
        Me.olbl_PageCount.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_PageCount.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_PageCount.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_PageCount.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_PageCount.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_PageCount.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_PageCount.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_PageCount.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_PageCount.Height = 0.1972222!
        Me.olbl_PageCount.HyperLink = Nothing
        Me.olbl_PageCount.Left = 7.125694!
        Me.olbl_PageCount.MultiLine = False
        Me.olbl_PageCount.Name = "olbl_PageCount"
        Me.olbl_PageCount.Style = "text-align: right; font-family: 'ＭＳ ゴシック'; "
        Me.olbl_PageCount.Text = "9999/9999頁"
        Me.olbl_PageCount.Top = 0.2361111!
        Me.olbl_PageCount.Width = 0.9055555!
        '
        'olin_1
        '
        Me.olin_1.Border.BottomColor = System.Drawing.Color.Black
        Me.olin_1.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_1.Border.LeftColor = System.Drawing.Color.Black
        Me.olin_1.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_1.Border.RightColor = System.Drawing.Color.Black
        Me.olin_1.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_1.Border.TopColor = System.Drawing.Color.Black
        Me.olin_1.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_1.Height = 0.3541667!
        Me.olin_1.Left = 3.090278!
        Me.olin_1.LineWeight = 1.0!
        Me.olin_1.Name = "olin_1"
        Me.olin_1.Top = 0.5069444!
        Me.olin_1.Width = 0!
        Me.olin_1.X1 = 3.090278!
        Me.olin_1.X2 = 3.090278!
        Me.olin_1.Y1 = 0.5069444!
        Me.olin_1.Y2 = 0.8611111!
        '
        'oin_2
        '
        Me.oin_2.Border.BottomColor = System.Drawing.Color.Black
        Me.oin_2.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.oin_2.Border.LeftColor = System.Drawing.Color.Black
        Me.oin_2.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.oin_2.Border.RightColor = System.Drawing.Color.Black
        Me.oin_2.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.oin_2.Border.TopColor = System.Drawing.Color.Black
        Me.oin_2.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.oin_2.Height = 0.3541667!
        Me.oin_2.Left = 4.330555!
        Me.oin_2.LineWeight = 1.0!
        Me.oin_2.Name = "oin_2"
        Me.oin_2.Top = 0.5069444!
        Me.oin_2.Width = 0!
        Me.oin_2.X1 = 4.330555!
        Me.oin_2.X2 = 4.330555!
        Me.oin_2.Y1 = 0.5069444!
        Me.oin_2.Y2 = 0.8611111!
        '
        'olin_4
        '
        Me.olin_4.Border.BottomColor = System.Drawing.Color.Black
        Me.olin_4.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_4.Border.LeftColor = System.Drawing.Color.Black
        Me.olin_4.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_4.Border.RightColor = System.Drawing.Color.Black
        Me.olin_4.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_4.Border.TopColor = System.Drawing.Color.Black
        Me.olin_4.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_4.Height = 0.3541667!
        Me.olin_4.Left = 6.631945!
        Me.olin_4.LineWeight = 1.0!
        Me.olin_4.Name = "olin_4"
        Me.olin_4.Top = 0.5069444!
        Me.olin_4.Width = 0!
        Me.olin_4.X1 = 6.631945!
        Me.olin_4.X2 = 6.631945!
        Me.olin_4.Y1 = 0.5069444!
        Me.olin_4.Y2 = 0.8611111!
        '
        'olbl_IraiPeople
        '
        Me.olbl_IraiPeople.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_IraiPeople.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_IraiPeople.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_IraiPeople.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_IraiPeople.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_IraiPeople.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_IraiPeople.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_IraiPeople.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_IraiPeople.Height = 0.1576389!
        Me.olbl_IraiPeople.HyperLink = Nothing
        Me.olbl_IraiPeople.Left = 0.9451389!
        Me.olbl_IraiPeople.Name = "olbl_IraiPeople"
        Me.olbl_IraiPeople.Style = "ddo-char-set: 1; font-family: 'ＭＳ ゴシック'; "
        Me.olbl_IraiPeople.Text = "振込依頼人名"
        Me.olbl_IraiPeople.Top = 0.6055555!
        Me.olbl_IraiPeople.Width = 1.338194!
        '
        'olbl_FurikomiDate
        '
        Me.olbl_FurikomiDate.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_FurikomiDate.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_FurikomiDate.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_FurikomiDate.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_FurikomiDate.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_FurikomiDate.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_FurikomiDate.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_FurikomiDate.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_FurikomiDate.Height = 0.1576389!
        Me.olbl_FurikomiDate.HyperLink = Nothing
        Me.olbl_FurikomiDate.Left = 4.448611!
        Me.olbl_FurikomiDate.Name = "olbl_FurikomiDate"
        Me.olbl_FurikomiDate.Style = "ddo-char-set: 1; font-family: 'ＭＳ ゴシック'; "
        Me.olbl_FurikomiDate.Text = "振込指定日"
        Me.olbl_FurikomiDate.Top = 0.6055555!
        Me.olbl_FurikomiDate.Width = 0.7479166!
        '
        'olbl_MoneyTotal
        '
        Me.olbl_MoneyTotal.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_MoneyTotal.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_MoneyTotal.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_MoneyTotal.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_MoneyTotal.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_MoneyTotal.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_MoneyTotal.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_MoneyTotal.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_MoneyTotal.Height = 0.1576389!
        Me.olbl_MoneyTotal.HyperLink = Nothing
        Me.olbl_MoneyTotal.Left = 6.929167!
        Me.olbl_MoneyTotal.Name = "olbl_MoneyTotal"
        Me.olbl_MoneyTotal.Style = "ddo-char-set: 1; font-family: 'ＭＳ ゴシック'; "
        Me.olbl_MoneyTotal.Text = "合計振込金額"
        Me.olbl_MoneyTotal.Top = 0.6055555!
        Me.olbl_MoneyTotal.Width = 0.9451389!
        '
        'olin_3
        '
        Me.olin_3.Border.BottomColor = System.Drawing.Color.Black
        Me.olin_3.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_3.Border.LeftColor = System.Drawing.Color.Black
        Me.olin_3.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_3.Border.RightColor = System.Drawing.Color.Black
        Me.olin_3.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_3.Border.TopColor = System.Drawing.Color.Black
        Me.olin_3.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olin_3.Height = 0.3541667!
        Me.olin_3.Left = 5.3125!
        Me.olin_3.LineWeight = 1.0!
        Me.olin_3.Name = "olin_3"
        Me.olin_3.Top = 0.5069444!
        Me.olin_3.Width = 0!
        Me.olin_3.X1 = 5.3125!
        Me.olin_3.X2 = 5.3125!
        Me.olin_3.Y1 = 0.5069444!
        Me.olin_3.Y2 = 0.8611111!
        '
        'olbl_TotalCount
        '
        Me.olbl_TotalCount.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_TotalCount.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_TotalCount.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_TotalCount.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_TotalCount.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_TotalCount.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_TotalCount.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_TotalCount.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_TotalCount.Height = 0.1576389!
        Me.olbl_TotalCount.HyperLink = Nothing
        Me.olbl_TotalCount.Left = 5.708333!
        Me.olbl_TotalCount.Name = "olbl_TotalCount"
        Me.olbl_TotalCount.Style = "ddo-char-set: 1; font-family: 'ＭＳ ゴシック'; "
        Me.olbl_TotalCount.Text = "合計件数"
        Me.olbl_TotalCount.Top = 0.6055555!
        Me.olbl_TotalCount.Width = 0.6305556!
        '
        'otxt_CurPage
        '
        Me.otxt_CurPage.Border.BottomColor = System.Drawing.Color.Black
        Me.otxt_CurPage.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_CurPage.Border.LeftColor = System.Drawing.Color.Black
        Me.otxt_CurPage.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_CurPage.Border.RightColor = System.Drawing.Color.Black
        Me.otxt_CurPage.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_CurPage.Border.TopColor = System.Drawing.Color.Black
        Me.otxt_CurPage.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_CurPage.CanGrow = False
        Me.otxt_CurPage.Height = 0.1965278!
        Me.otxt_CurPage.Left = 9.409722!
        Me.otxt_CurPage.Name = "otxt_CurPage"
        Me.otxt_CurPage.Style = "font-family: 'ＭＳ ゴシック'; white-space: nowrap; "
        Me.otxt_CurPage.SummaryRunning = GrapeCity.ActiveReports.SectionReportModel.SummaryRunning.All
        Me.otxt_CurPage.SummaryType = GrapeCity.ActiveReports.SectionReportModel.SummaryType.PageCount
        Me.otxt_CurPage.Text = "PageNo"
        Me.otxt_CurPage.Top = 0!
        Me.otxt_CurPage.Visible = False
        Me.otxt_CurPage.Width = 0.4722222!
        '
        'otxt_TotalPage
        '
        Me.otxt_TotalPage.Border.BottomColor = System.Drawing.Color.Black
        Me.otxt_TotalPage.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_TotalPage.Border.LeftColor = System.Drawing.Color.Black
        Me.otxt_TotalPage.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_TotalPage.Border.RightColor = System.Drawing.Color.Black
        Me.otxt_TotalPage.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_TotalPage.Border.TopColor = System.Drawing.Color.Black
        Me.otxt_TotalPage.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_TotalPage.CanGrow = False
        Me.otxt_TotalPage.Height = 0.1965278!
        Me.otxt_TotalPage.Left = 9.921528!
        Me.otxt_TotalPage.Name = "otxt_TotalPage"
        Me.otxt_TotalPage.Style = "font-family: 'ＭＳ ゴシック'; white-space: nowrap; "
        Me.otxt_TotalPage.SummaryType = GrapeCity.ActiveReports.SectionReportModel.SummaryType.PageCount
        Me.otxt_TotalPage.Text = "PageCnt"
        Me.otxt_TotalPage.Top = 0!
        Me.otxt_TotalPage.Visible = False
        Me.otxt_TotalPage.Width = 0.5506945!
        '
        'PageFooter
        '
        Me.PageFooter.Height = 0.3020833!
        Me.PageFooter.Name = "PageFooter"
        '
        'GroupHeaderDmy
        '
        Me.GroupHeaderDmy.Height = 0!
        Me.GroupHeaderDmy.KeepTogether = True
        Me.GroupHeaderDmy.Name = "GroupHeaderDmy"
        '
        'GroupFooterDmy
        '
        Me.GroupFooterDmy.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.olbl_PrintEnd})
        Me.GroupFooterDmy.Height = 0.2708333!
        Me.GroupFooterDmy.KeepTogether = True
        Me.GroupFooterDmy.Name = "GroupFooterDmy"
        '
        'olbl_PrintEnd
        '
        Me.olbl_PrintEnd.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_PrintEnd.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_PrintEnd.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_PrintEnd.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_PrintEnd.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_PrintEnd.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_PrintEnd.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_PrintEnd.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_PrintEnd.Height = 0.1979167!
        Me.olbl_PrintEnd.HyperLink = Nothing
        Me.olbl_PrintEnd.Left = 6.215278!
        Me.olbl_PrintEnd.MultiLine = False
        Me.olbl_PrintEnd.Name = "olbl_PrintEnd"
        Me.olbl_PrintEnd.Style = "text-align: right; font-family: 'ＭＳ ゴシック'; "
        Me.olbl_PrintEnd.Text = "＊＊＊ プリント終了 ＊＊＊"
        Me.olbl_PrintEnd.Top = 0.03125!
        Me.olbl_PrintEnd.Width = 1.885417!
        '
        'AR_IR006
        '
        Me.PageSettings.Margins.Bottom = 0.5902778!
        Me.PageSettings.Margins.Left = 0.5902778!
        Me.PageSettings.Margins.Right = 0!
        Me.PageSettings.Margins.Top = 0.7875!
        Me.PageSettings.PaperHeight = 11.69!
        Me.PageSettings.PaperWidth = 8.27!
        Me.PrintWidth = 10.51389!
        Me.ScriptLanguage = "VB.NET"
        Me.Sections.Add(Me.PageHeader)
        Me.Sections.Add(Me.GroupHeaderDmy)
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.GroupFooterDmy)
        Me.Sections.Add(Me.PageFooter)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule(resources.GetString("$this.StyleSheet"), "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: 'inherit'; font-style: inherit; font-variant: inherit; font-weight: bold; font-size:" &
                    " 16pt; font-size-adjust: inherit; font-stretch: inherit; ", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: 'Times New Roman'; font-style: italic; font-variant: inherit; font-weight: bold; " &
                    "font-size: 14pt; font-size-adjust: inherit; font-stretch: inherit; ", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: 'inherit'; font-style: inherit; font-variant: inherit; font-weight: bold; font-siz" &
                    "e: 13pt; font-size-adjust: inherit; font-stretch: inherit; ", "Heading3", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("", "Heading4", "Normal"))
        CType(Me.otxt_IraiPeopleCD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_IraipPeopleK, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_FurikomiMonth, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_MoneyTotal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_TotalCount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_FurikomiDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_Furkomi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_CompanyCD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_Title, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_001, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_PrintDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_PageCount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_IraiPeople, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_FurikomiDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_MoneyTotal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_TotalCount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_CurPage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_TotalPage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_PrintEnd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

End Sub
    Friend WithEvents Detail As GrapeCity.ActiveReports.SectionReportModel.Detail
    Friend WithEvents oshp_2 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Friend WithEvents otxt_IraiPeopleCD As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents olin_5 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents olin_6 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents olin_8 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents otxt_IraipPeopleK As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents otxt_FurikomiMonth As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents otxt_MoneyTotal As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents olin_7 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents otxt_TotalCount As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents otxt_FurikomiDate As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents otxt_Furkomi As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents PageHeader As GrapeCity.ActiveReports.SectionReportModel.PageHeader
    Friend WithEvents oshp_1 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Friend WithEvents olbl_CompanyCD As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents olbl_Title As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents olbl_001 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents olbl_PageCount As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents olin_1 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents oin_2 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents olin_4 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents olbl_IraiPeople As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents olbl_FurikomiDate As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents olbl_MoneyTotal As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents olin_3 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents olbl_TotalCount As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents otxt_CurPage As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents otxt_TotalPage As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents PageFooter As GrapeCity.ActiveReports.SectionReportModel.PageFooter
    Friend WithEvents GroupHeaderDmy As GrapeCity.ActiveReports.SectionReportModel.GroupHeader
    Friend WithEvents GroupFooterDmy As GrapeCity.ActiveReports.SectionReportModel.GroupFooter
    Friend WithEvents olbl_PrintEnd As GrapeCity.ActiveReports.SectionReportModel.Label
    Public WithEvents olbl_PrintDate As GrapeCity.ActiveReports.SectionReportModel.Label
End Class
