<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class AR_IR008
    Inherits GrapeCity.ActiveReports.SectionReport

    'ActiveReport は Dispose をオーバーライドして、コンポーネント一覧をクリーンアップします。
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
        End If
        MyBase.Dispose(disposing)
    End Sub

    'ActiveReport デザイナで必要です。
    'ActiveReport デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AR_IR008))
        Me.Detail = New GrapeCity.ActiveReports.SectionReportModel.Detail
        Me.otxt_Num = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.otxt_FurikomiKuchi = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.otxt_FurikomiKin = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.Line18 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.Line19 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.Line20 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.Line21 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.Line22 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.PageHeader = New GrapeCity.ActiveReports.SectionReportModel.PageHeader
        Me.otxt_FurikomiDay = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.olbl_Title = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.olbl_001 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.olbl_PrintDate = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.otxt_CurPage = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.otxt_TotalPage = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.olbl_PageCount = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.olbl_Irai = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.otxt_Irai = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.otxt_KaisyaC = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.olbl_KaisyaC = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.olbl_Kouza = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.otxt_Ginko = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.Line1 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.Line2 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.Line3 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.Line4 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.Line5 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.Line6 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.Line7 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.Line8 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.Line9 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.otxt_Shiten = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.olbl_SoushinDay = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.olbl_FurikomiDay = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.Line10 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.Line11 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.olbl_GoukeiKuchi = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.olbl_GoukeiKin = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.otxt_SoushinDay = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.otxt_GoukeiKuchi = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.otxt_GoukeiKin = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.Line12 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.Line13 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.Line15 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.Line16 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.Line17 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.olbl_Num = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.olbl_FurikomiKuchi = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.olbl_FurikomiKin = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.otxt_Syumoku = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.otxt_KouzaNum = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.Line23 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.PageFooter = New GrapeCity.ActiveReports.SectionReportModel.PageFooter
        Me.GroupHeaderDmy = New GrapeCity.ActiveReports.SectionReportModel.GroupHeader
        Me.GroupFooterDmy = New GrapeCity.ActiveReports.SectionReportModel.GroupFooter
        Me.olbl_PrintEnd = New GrapeCity.ActiveReports.SectionReportModel.Label
        CType(Me.otxt_Num, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_FurikomiKuchi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_FurikomiKin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_FurikomiDay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_Title, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_001, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_PrintDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_CurPage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_TotalPage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_PageCount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_Irai, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_Irai, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_KaisyaC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_KaisyaC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_Kouza, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_Ginko, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_Shiten, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_SoushinDay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_FurikomiDay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_GoukeiKuchi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_GoukeiKin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_SoushinDay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_GoukeiKuchi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_GoukeiKin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_Num, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_FurikomiKuchi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_FurikomiKin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_Syumoku, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_KouzaNum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_PrintEnd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.CanGrow = False
        Me.Detail.ColumnSpacing = 0.0!
        Me.Detail.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.otxt_Num, Me.otxt_FurikomiKuchi, Me.otxt_FurikomiKin, Me.Line18, Me.Line19, Me.Line20, Me.Line21, Me.Line22})
        Me.Detail.Height = 0.244!
        Me.Detail.KeepTogether = True
        Me.Detail.Name = "Detail"
        '
        'otxt_Num
        '
        Me.otxt_Num.Border.BottomColor = System.Drawing.Color.Black
        Me.otxt_Num.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Num.Border.LeftColor = System.Drawing.Color.Black
        Me.otxt_Num.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Num.Border.RightColor = System.Drawing.Color.Black
        Me.otxt_Num.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Num.Border.TopColor = System.Drawing.Color.Black
        Me.otxt_Num.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Num.CanGrow = False
        Me.otxt_Num.Height = 0.1569444!
        Me.otxt_Num.Left = 0.0!
        Me.otxt_Num.MultiLine = False
        Me.otxt_Num.Name = "otxt_Num"
        Me.otxt_Num.Style = "text-align: center; font-family: 'ＭＳ ゴシック'; white-space: nowrap; "
        Me.otxt_Num.Text = "番号"
        Me.otxt_Num.Top = 0.03958333!
        Me.otxt_Num.Width = 1.259722!
        '
        'otxt_FurikomiKuchi
        '
        Me.otxt_FurikomiKuchi.Border.BottomColor = System.Drawing.Color.Black
        Me.otxt_FurikomiKuchi.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_FurikomiKuchi.Border.LeftColor = System.Drawing.Color.Black
        Me.otxt_FurikomiKuchi.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_FurikomiKuchi.Border.RightColor = System.Drawing.Color.Black
        Me.otxt_FurikomiKuchi.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_FurikomiKuchi.Border.TopColor = System.Drawing.Color.Black
        Me.otxt_FurikomiKuchi.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_FurikomiKuchi.Height = 0.1569444!
        Me.otxt_FurikomiKuchi.Left = 2.165278!
        Me.otxt_FurikomiKuchi.Name = "otxt_FurikomiKuchi"
        Me.otxt_FurikomiKuchi.Style = "text-align: right; font-family: 'ＭＳ ゴシック'; white-space: nowrap; "
        Me.otxt_FurikomiKuchi.Text = "振込口数"
        Me.otxt_FurikomiKuchi.Top = 0.03958333!
        Me.otxt_FurikomiKuchi.Width = 1.575!
        '
        'otxt_FurikomiKin
        '
        Me.otxt_FurikomiKin.Border.BottomColor = System.Drawing.Color.Black
        Me.otxt_FurikomiKin.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_FurikomiKin.Border.LeftColor = System.Drawing.Color.Black
        Me.otxt_FurikomiKin.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_FurikomiKin.Border.RightColor = System.Drawing.Color.Black
        Me.otxt_FurikomiKin.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_FurikomiKin.Border.TopColor = System.Drawing.Color.Black
        Me.otxt_FurikomiKin.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_FurikomiKin.Height = 0.1569444!
        Me.otxt_FurikomiKin.Left = 3.976389!
        Me.otxt_FurikomiKin.Name = "otxt_FurikomiKin"
        Me.otxt_FurikomiKin.Style = "text-align: right; font-family: 'ＭＳ ゴシック'; white-space: nowrap; "
        Me.otxt_FurikomiKin.Text = "振込金額"
        Me.otxt_FurikomiKin.Top = 0.03958333!
        Me.otxt_FurikomiKin.Width = 2.716667!
        '
        'Line18
        '
        Me.Line18.Border.BottomColor = System.Drawing.Color.Black
        Me.Line18.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line18.Border.LeftColor = System.Drawing.Color.Black
        Me.Line18.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line18.Border.RightColor = System.Drawing.Color.Black
        Me.Line18.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line18.Border.TopColor = System.Drawing.Color.Black
        Me.Line18.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line18.Height = 0.2430556!
        Me.Line18.Left = 1.259722!
        Me.Line18.LineWeight = 1.0!
        Me.Line18.Name = "Line18"
        Me.Line18.Top = 0.0!
        Me.Line18.Width = 0.0!
        Me.Line18.X1 = 1.259722!
        Me.Line18.X2 = 1.259722!
        Me.Line18.Y1 = 0.0!
        Me.Line18.Y2 = 0.2430556!
        '
        'Line19
        '
        Me.Line19.Border.BottomColor = System.Drawing.Color.Black
        Me.Line19.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line19.Border.LeftColor = System.Drawing.Color.Black
        Me.Line19.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line19.Border.RightColor = System.Drawing.Color.Black
        Me.Line19.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line19.Border.TopColor = System.Drawing.Color.Black
        Me.Line19.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line19.Height = 0.0!
        Me.Line19.Left = 0.0!
        Me.Line19.LineWeight = 1.0!
        Me.Line19.Name = "Line19"
        Me.Line19.Top = 0.2430556!
        Me.Line19.Width = 6.881945!
        Me.Line19.X1 = 0.0!
        Me.Line19.X2 = 6.881945!
        Me.Line19.Y1 = 0.2430556!
        Me.Line19.Y2 = 0.2430556!
        '
        'Line20
        '
        Me.Line20.Border.BottomColor = System.Drawing.Color.Black
        Me.Line20.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line20.Border.LeftColor = System.Drawing.Color.Black
        Me.Line20.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line20.Border.RightColor = System.Drawing.Color.Black
        Me.Line20.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line20.Border.TopColor = System.Drawing.Color.Black
        Me.Line20.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line20.Height = 0.2430556!
        Me.Line20.Left = 6.881945!
        Me.Line20.LineWeight = 1.0!
        Me.Line20.Name = "Line20"
        Me.Line20.Top = 0.0!
        Me.Line20.Width = 0.0!
        Me.Line20.X1 = 6.881945!
        Me.Line20.X2 = 6.881945!
        Me.Line20.Y1 = 0.0!
        Me.Line20.Y2 = 0.2430556!
        '
        'Line21
        '
        Me.Line21.Border.BottomColor = System.Drawing.Color.Black
        Me.Line21.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line21.Border.LeftColor = System.Drawing.Color.Black
        Me.Line21.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line21.Border.RightColor = System.Drawing.Color.Black
        Me.Line21.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line21.Border.TopColor = System.Drawing.Color.Black
        Me.Line21.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line21.Height = 0.2430556!
        Me.Line21.Left = 3.858333!
        Me.Line21.LineWeight = 1.0!
        Me.Line21.Name = "Line21"
        Me.Line21.Top = 0.0!
        Me.Line21.Width = 0.0!
        Me.Line21.X1 = 3.858333!
        Me.Line21.X2 = 3.858333!
        Me.Line21.Y1 = 0.0!
        Me.Line21.Y2 = 0.2430556!
        '
        'Line22
        '
        Me.Line22.Border.BottomColor = System.Drawing.Color.Black
        Me.Line22.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line22.Border.LeftColor = System.Drawing.Color.Black
        Me.Line22.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line22.Border.RightColor = System.Drawing.Color.Black
        Me.Line22.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line22.Border.TopColor = System.Drawing.Color.Black
        Me.Line22.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line22.Height = 0.2430556!
        Me.Line22.Left = 0.0!
        Me.Line22.LineWeight = 1.0!
        Me.Line22.Name = "Line22"
        Me.Line22.Top = 0.0!
        Me.Line22.Width = 0.0!
        Me.Line22.X1 = 0.0!
        Me.Line22.X2 = 0.0!
        Me.Line22.Y1 = 0.0!
        Me.Line22.Y2 = 0.2430556!
        '
        'PageHeader
        '
        Me.PageHeader.CanGrow = False
        Me.PageHeader.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.otxt_FurikomiDay, Me.olbl_Title, Me.olbl_001, Me.olbl_PrintDate, Me.otxt_CurPage, Me.otxt_TotalPage, Me.olbl_PageCount, Me.olbl_Irai, Me.otxt_Irai, Me.otxt_KaisyaC, Me.olbl_KaisyaC, Me.olbl_Kouza, Me.otxt_Ginko, Me.Line1, Me.Line2, Me.Line3, Me.Line4, Me.Line5, Me.Line6, Me.Line7, Me.Line8, Me.Line9, Me.otxt_Shiten, Me.olbl_SoushinDay, Me.olbl_FurikomiDay, Me.Line10, Me.Line11, Me.olbl_GoukeiKuchi, Me.olbl_GoukeiKin, Me.otxt_SoushinDay, Me.otxt_GoukeiKuchi, Me.otxt_GoukeiKin, Me.Line12, Me.Line13, Me.Line15, Me.Line16, Me.Line17, Me.olbl_Num, Me.olbl_FurikomiKuchi, Me.olbl_FurikomiKin, Me.otxt_Syumoku, Me.otxt_KouzaNum, Me.Line23})
        Me.PageHeader.Height = 3.19!
        Me.PageHeader.Name = "PageHeader"
        '
        'otxt_FurikomiDay
        '
        Me.otxt_FurikomiDay.Border.BottomColor = System.Drawing.Color.Black
        Me.otxt_FurikomiDay.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_FurikomiDay.Border.LeftColor = System.Drawing.Color.Black
        Me.otxt_FurikomiDay.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_FurikomiDay.Border.RightColor = System.Drawing.Color.Black
        Me.otxt_FurikomiDay.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_FurikomiDay.Border.TopColor = System.Drawing.Color.Black
        Me.otxt_FurikomiDay.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_FurikomiDay.Height = 0.2361111!
        Me.otxt_FurikomiDay.Left = 1.575!
        Me.otxt_FurikomiDay.Name = "otxt_FurikomiDay"
        Me.otxt_FurikomiDay.Style = "font-family: 'ＭＳ ゴシック'; white-space: nowrap; "
        Me.otxt_FurikomiDay.Text = "振込指定日"
        Me.otxt_FurikomiDay.Top = 2.322917!
        Me.otxt_FurikomiDay.Width = 0.8659722!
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
        Me.olbl_Title.Left = 0.39375!
        Me.olbl_Title.MultiLine = False
        Me.olbl_Title.Name = "olbl_Title"
        Me.olbl_Title.Style = "text-align: center; font-weight: bold; font-size: 14.5pt; font-family: 'ＭＳ ゴシック'; "
        Me.olbl_Title.Text = "Ａ４縦帳票タイトル"
        Me.olbl_Title.Top = 0.0!
        Me.olbl_Title.Width = 5.7875!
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
        Me.olbl_001.Height = 0.1965278!
        Me.olbl_001.HyperLink = Nothing
        Me.olbl_001.Left = 4.015972!
        Me.olbl_001.MultiLine = False
        Me.olbl_001.Name = "olbl_001"
        Me.olbl_001.Style = "text-align: right; font-family: 'ＭＳ ゴシック'; "
        Me.olbl_001.Text = "作成日時"
        Me.olbl_001.Top = 0.39375!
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
        Me.olbl_PrintDate.Height = 0.1965278!
        Me.olbl_PrintDate.HyperLink = Nothing
        Me.olbl_PrintDate.Left = 4.803472!
        Me.olbl_PrintDate.MultiLine = False
        Me.olbl_PrintDate.Name = "olbl_PrintDate"
        Me.olbl_PrintDate.Style = "font-family: 'ＭＳ ゴシック'; "
        Me.olbl_PrintDate.Text = "<作成日時>"
        Me.olbl_PrintDate.Top = 0.39375!
        Me.olbl_PrintDate.Width = 1.180556!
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
        Me.otxt_CurPage.Left = 5.827083!
        Me.otxt_CurPage.Name = "otxt_CurPage"
        Me.otxt_CurPage.Style = "font-family: 'ＭＳ ゴシック'; white-space: nowrap; "
        Me.otxt_CurPage.SummaryRunning = GrapeCity.ActiveReports.SectionReportModel.SummaryRunning.All
        Me.otxt_CurPage.SummaryType = GrapeCity.ActiveReports.SectionReportModel.SummaryType.PageCount
        Me.otxt_CurPage.Text = "PageNo"
        Me.otxt_CurPage.Top = 0.0!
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
        Me.otxt_TotalPage.Left = 6.338889!
        Me.otxt_TotalPage.Name = "otxt_TotalPage"
        Me.otxt_TotalPage.Style = "font-family: 'ＭＳ ゴシック'; white-space: nowrap; "
        Me.otxt_TotalPage.SummaryType = GrapeCity.ActiveReports.SectionReportModel.SummaryType.PageCount
        Me.otxt_TotalPage.Text = "PageCnt"
        Me.otxt_TotalPage.Top = 0.0!
        Me.otxt_TotalPage.Visible = False
        Me.otxt_TotalPage.Width = 0.5506945!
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
        Me.olbl_PageCount.Height = 0.1965278!
        Me.olbl_PageCount.HyperLink = Nothing
        Me.olbl_PageCount.Left = 5.984028!
        Me.olbl_PageCount.MultiLine = False
        Me.olbl_PageCount.Name = "olbl_PageCount"
        Me.olbl_PageCount.Style = "text-align: right; font-family: 'ＭＳ ゴシック'; "
        Me.olbl_PageCount.Text = "9999/9999頁"
        Me.olbl_PageCount.Top = 0.39375!
        Me.olbl_PageCount.Width = 0.9055555!
        '
        'olbl_Irai
        '
        Me.olbl_Irai.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_Irai.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Irai.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_Irai.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Irai.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_Irai.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Irai.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_Irai.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Irai.Height = 0.1576389!
        Me.olbl_Irai.HyperLink = Nothing
        Me.olbl_Irai.Left = 0.2083333!
        Me.olbl_Irai.MultiLine = False
        Me.olbl_Irai.Name = "olbl_Irai"
        Me.olbl_Irai.Style = "font-family: 'ＭＳ ゴシック'; "
        Me.olbl_Irai.Text = "振込依頼人名"
        Me.olbl_Irai.Top = 0.6298611!
        Me.olbl_Irai.Width = 0.9451389!
        '
        'otxt_Irai
        '
        Me.otxt_Irai.Border.BottomColor = System.Drawing.Color.Black
        Me.otxt_Irai.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Irai.Border.LeftColor = System.Drawing.Color.Black
        Me.otxt_Irai.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Irai.Border.RightColor = System.Drawing.Color.Black
        Me.otxt_Irai.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Irai.Border.TopColor = System.Drawing.Color.Black
        Me.otxt_Irai.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Irai.Height = 0.1972222!
        Me.otxt_Irai.Left = 1.575!
        Me.otxt_Irai.Name = "otxt_Irai"
        Me.otxt_Irai.Style = "font-family: 'ＭＳ ゴシック'; white-space: nowrap; "
        Me.otxt_Irai.Text = "振込依頼人名"
        Me.otxt_Irai.Top = 0.6298611!
        Me.otxt_Irai.Width = 4.645139!
        '
        'otxt_KaisyaC
        '
        Me.otxt_KaisyaC.Border.BottomColor = System.Drawing.Color.Black
        Me.otxt_KaisyaC.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_KaisyaC.Border.LeftColor = System.Drawing.Color.Black
        Me.otxt_KaisyaC.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_KaisyaC.Border.RightColor = System.Drawing.Color.Black
        Me.otxt_KaisyaC.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_KaisyaC.Border.TopColor = System.Drawing.Color.Black
        Me.otxt_KaisyaC.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_KaisyaC.Height = 0.1569444!
        Me.otxt_KaisyaC.Left = 1.575!
        Me.otxt_KaisyaC.Name = "otxt_KaisyaC"
        Me.otxt_KaisyaC.Style = "font-family: 'ＭＳ ゴシック'; white-space: nowrap; "
        Me.otxt_KaisyaC.Text = "会社コード"
        Me.otxt_KaisyaC.Top = 0.9451389!
        Me.otxt_KaisyaC.Width = 4.527083!
        '
        'olbl_KaisyaC
        '
        Me.olbl_KaisyaC.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_KaisyaC.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_KaisyaC.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_KaisyaC.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_KaisyaC.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_KaisyaC.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_KaisyaC.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_KaisyaC.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_KaisyaC.Height = 0.1965278!
        Me.olbl_KaisyaC.HyperLink = Nothing
        Me.olbl_KaisyaC.Left = 0.2083333!
        Me.olbl_KaisyaC.Name = "olbl_KaisyaC"
        Me.olbl_KaisyaC.Style = "font-family: 'ＭＳ ゴシック'; "
        Me.olbl_KaisyaC.Text = "会社コード"
        Me.olbl_KaisyaC.Top = 0.9451389!
        Me.olbl_KaisyaC.Width = 0.8659722!
        '
        'olbl_Kouza
        '
        Me.olbl_Kouza.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_Kouza.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Kouza.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_Kouza.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Kouza.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_Kouza.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Kouza.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_Kouza.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Kouza.Height = 0.2361111!
        Me.olbl_Kouza.HyperLink = Nothing
        Me.olbl_Kouza.Left = 0.2083333!
        Me.olbl_Kouza.Name = "olbl_Kouza"
        Me.olbl_Kouza.Style = "font-family: 'ＭＳ ゴシック'; "
        Me.olbl_Kouza.Text = "引落口座"
        Me.olbl_Kouza.Top = 1.299306!
        Me.olbl_Kouza.Width = 0.7479166!
        '
        'otxt_Ginko
        '
        Me.otxt_Ginko.Border.BottomColor = System.Drawing.Color.Black
        Me.otxt_Ginko.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Ginko.Border.LeftColor = System.Drawing.Color.Black
        Me.otxt_Ginko.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Ginko.Border.RightColor = System.Drawing.Color.Black
        Me.otxt_Ginko.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Ginko.Border.TopColor = System.Drawing.Color.Black
        Me.otxt_Ginko.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Ginko.Height = 0.1972222!
        Me.otxt_Ginko.Left = 1.575!
        Me.otxt_Ginko.Name = "otxt_Ginko"
        Me.otxt_Ginko.Style = "font-family: 'ＭＳ ゴシック'; white-space: nowrap; "
        Me.otxt_Ginko.Text = "銀行名"
        Me.otxt_Ginko.Top = 1.220139!
        Me.otxt_Ginko.Width = 1.968056!
        '
        'Line1
        '
        Me.Line1.Border.BottomColor = System.Drawing.Color.Black
        Me.Line1.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line1.Border.LeftColor = System.Drawing.Color.Black
        Me.Line1.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line1.Border.RightColor = System.Drawing.Color.Black
        Me.Line1.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line1.Border.TopColor = System.Drawing.Color.Black
        Me.Line1.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line1.Height = 0.0!
        Me.Line1.Left = 0.0!
        Me.Line1.LineWeight = 1.0!
        Me.Line1.Name = "Line1"
        Me.Line1.Top = 0.5513889!
        Me.Line1.Width = 6.881945!
        Me.Line1.X1 = 6.881945!
        Me.Line1.X2 = 0.0!
        Me.Line1.Y1 = 0.5513889!
        Me.Line1.Y2 = 0.5513889!
        '
        'Line2
        '
        Me.Line2.Border.BottomColor = System.Drawing.Color.Black
        Me.Line2.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line2.Border.LeftColor = System.Drawing.Color.Black
        Me.Line2.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line2.Border.RightColor = System.Drawing.Color.Black
        Me.Line2.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line2.Border.TopColor = System.Drawing.Color.Black
        Me.Line2.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line2.Height = 2.007639!
        Me.Line2.Left = 0.0!
        Me.Line2.LineWeight = 1.0!
        Me.Line2.Name = "Line2"
        Me.Line2.Top = 0.5513889!
        Me.Line2.Width = 0.0!
        Me.Line2.X1 = 0.0!
        Me.Line2.X2 = 0.0!
        Me.Line2.Y1 = 0.5513889!
        Me.Line2.Y2 = 2.559028!
        '
        'Line3
        '
        Me.Line3.Border.BottomColor = System.Drawing.Color.Black
        Me.Line3.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line3.Border.LeftColor = System.Drawing.Color.Black
        Me.Line3.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line3.Border.RightColor = System.Drawing.Color.Black
        Me.Line3.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line3.Border.TopColor = System.Drawing.Color.Black
        Me.Line3.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line3.Height = 2.007639!
        Me.Line3.Left = 1.417361!
        Me.Line3.LineWeight = 1.0!
        Me.Line3.Name = "Line3"
        Me.Line3.Top = 0.5513889!
        Me.Line3.Width = 0.0!
        Me.Line3.X1 = 1.417361!
        Me.Line3.X2 = 1.417361!
        Me.Line3.Y1 = 0.5513889!
        Me.Line3.Y2 = 2.559028!
        '
        'Line4
        '
        Me.Line4.Border.BottomColor = System.Drawing.Color.Black
        Me.Line4.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line4.Border.LeftColor = System.Drawing.Color.Black
        Me.Line4.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line4.Border.RightColor = System.Drawing.Color.Black
        Me.Line4.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line4.Border.TopColor = System.Drawing.Color.Black
        Me.Line4.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line4.Height = 2.007639!
        Me.Line4.Left = 6.881945!
        Me.Line4.LineWeight = 1.0!
        Me.Line4.Name = "Line4"
        Me.Line4.Top = 0.5513889!
        Me.Line4.Width = 0.0!
        Me.Line4.X1 = 6.881945!
        Me.Line4.X2 = 6.881945!
        Me.Line4.Y1 = 0.5513889!
        Me.Line4.Y2 = 2.559028!
        '
        'Line5
        '
        Me.Line5.Border.BottomColor = System.Drawing.Color.Black
        Me.Line5.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line5.Border.LeftColor = System.Drawing.Color.Black
        Me.Line5.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line5.Border.RightColor = System.Drawing.Color.Black
        Me.Line5.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line5.Border.TopColor = System.Drawing.Color.Black
        Me.Line5.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line5.Height = 0.0!
        Me.Line5.Left = 0.0!
        Me.Line5.LineWeight = 1.0!
        Me.Line5.Name = "Line5"
        Me.Line5.Top = 0.8270833!
        Me.Line5.Width = 6.881945!
        Me.Line5.X1 = 0.0!
        Me.Line5.X2 = 6.881945!
        Me.Line5.Y1 = 0.8270833!
        Me.Line5.Y2 = 0.8270833!
        '
        'Line6
        '
        Me.Line6.Border.BottomColor = System.Drawing.Color.Black
        Me.Line6.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line6.Border.LeftColor = System.Drawing.Color.Black
        Me.Line6.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line6.Border.RightColor = System.Drawing.Color.Black
        Me.Line6.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line6.Border.TopColor = System.Drawing.Color.Black
        Me.Line6.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line6.Height = 0.0!
        Me.Line6.Left = 0.0!
        Me.Line6.LineWeight = 1.0!
        Me.Line6.Name = "Line6"
        Me.Line6.Top = 1.18125!
        Me.Line6.Width = 6.881945!
        Me.Line6.X1 = 0.0!
        Me.Line6.X2 = 6.881945!
        Me.Line6.Y1 = 1.18125!
        Me.Line6.Y2 = 1.18125!
        '
        'Line7
        '
        Me.Line7.Border.BottomColor = System.Drawing.Color.Black
        Me.Line7.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line7.Border.LeftColor = System.Drawing.Color.Black
        Me.Line7.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line7.Border.RightColor = System.Drawing.Color.Black
        Me.Line7.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line7.Border.TopColor = System.Drawing.Color.Black
        Me.Line7.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line7.Height = 0.0!
        Me.Line7.Left = 0.0!
        Me.Line7.LineWeight = 1.0!
        Me.Line7.Name = "Line7"
        Me.Line7.Top = 1.850694!
        Me.Line7.Width = 6.881945!
        Me.Line7.X1 = 0.0!
        Me.Line7.X2 = 6.881945!
        Me.Line7.Y1 = 1.850694!
        Me.Line7.Y2 = 1.850694!
        '
        'Line8
        '
        Me.Line8.Border.BottomColor = System.Drawing.Color.Black
        Me.Line8.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line8.Border.LeftColor = System.Drawing.Color.Black
        Me.Line8.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line8.Border.RightColor = System.Drawing.Color.Black
        Me.Line8.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line8.Border.TopColor = System.Drawing.Color.Black
        Me.Line8.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line8.Height = 0.0!
        Me.Line8.Left = 0.0!
        Me.Line8.LineWeight = 1.0!
        Me.Line8.Name = "Line8"
        Me.Line8.Top = 2.204861!
        Me.Line8.Width = 6.881945!
        Me.Line8.X1 = 0.0!
        Me.Line8.X2 = 6.881945!
        Me.Line8.Y1 = 2.204861!
        Me.Line8.Y2 = 2.204861!
        '
        'Line9
        '
        Me.Line9.Border.BottomColor = System.Drawing.Color.Black
        Me.Line9.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line9.Border.LeftColor = System.Drawing.Color.Black
        Me.Line9.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line9.Border.RightColor = System.Drawing.Color.Black
        Me.Line9.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line9.Border.TopColor = System.Drawing.Color.Black
        Me.Line9.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line9.Height = 0.0!
        Me.Line9.Left = 0.0!
        Me.Line9.LineWeight = 1.0!
        Me.Line9.Name = "Line9"
        Me.Line9.Top = 2.559028!
        Me.Line9.Width = 6.881945!
        Me.Line9.X1 = 6.881945!
        Me.Line9.X2 = 0.0!
        Me.Line9.Y1 = 2.559028!
        Me.Line9.Y2 = 2.559028!
        '
        'otxt_Shiten
        '
        Me.otxt_Shiten.Border.BottomColor = System.Drawing.Color.Black
        Me.otxt_Shiten.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Shiten.Border.LeftColor = System.Drawing.Color.Black
        Me.otxt_Shiten.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Shiten.Border.RightColor = System.Drawing.Color.Black
        Me.otxt_Shiten.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Shiten.Border.TopColor = System.Drawing.Color.Black
        Me.otxt_Shiten.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Shiten.Height = 0.1965278!
        Me.otxt_Shiten.Left = 1.575!
        Me.otxt_Shiten.Name = "otxt_Shiten"
        Me.otxt_Shiten.Style = "font-family: 'ＭＳ ゴシック'; white-space: nowrap; "
        Me.otxt_Shiten.Text = "支店名"
        Me.otxt_Shiten.Top = 1.417361!
        Me.otxt_Shiten.Width = 2.204167!
        '
        'olbl_SoushinDay
        '
        Me.olbl_SoushinDay.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_SoushinDay.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_SoushinDay.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_SoushinDay.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_SoushinDay.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_SoushinDay.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_SoushinDay.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_SoushinDay.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_SoushinDay.Height = 0.1965278!
        Me.olbl_SoushinDay.HyperLink = Nothing
        Me.olbl_SoushinDay.Left = 0.1965278!
        Me.olbl_SoushinDay.Name = "olbl_SoushinDay"
        Me.olbl_SoushinDay.Style = "font-family: 'ＭＳ ゴシック'; "
        Me.olbl_SoushinDay.Text = "データ送信日"
        Me.olbl_SoushinDay.Top = 1.96875!
        Me.olbl_SoushinDay.Width = 0.8666667!
        '
        'olbl_FurikomiDay
        '
        Me.olbl_FurikomiDay.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_FurikomiDay.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_FurikomiDay.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_FurikomiDay.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_FurikomiDay.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_FurikomiDay.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_FurikomiDay.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_FurikomiDay.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_FurikomiDay.Height = 0.1576389!
        Me.olbl_FurikomiDay.HyperLink = Nothing
        Me.olbl_FurikomiDay.Left = 0.1965278!
        Me.olbl_FurikomiDay.Name = "olbl_FurikomiDay"
        Me.olbl_FurikomiDay.Style = "font-family: 'ＭＳ ゴシック'; "
        Me.olbl_FurikomiDay.Text = "振込指定日"
        Me.olbl_FurikomiDay.Top = 2.322917!
        Me.olbl_FurikomiDay.Width = 0.7875!
        '
        'Line10
        '
        Me.Line10.Border.BottomColor = System.Drawing.Color.Black
        Me.Line10.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line10.Border.LeftColor = System.Drawing.Color.Black
        Me.Line10.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line10.Border.RightColor = System.Drawing.Color.Black
        Me.Line10.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line10.Border.TopColor = System.Drawing.Color.Black
        Me.Line10.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line10.Height = 0.708334!
        Me.Line10.Left = 2.598611!
        Me.Line10.LineWeight = 1.0!
        Me.Line10.Name = "Line10"
        Me.Line10.Top = 1.850694!
        Me.Line10.Width = 0.0!
        Me.Line10.X1 = 2.598611!
        Me.Line10.X2 = 2.598611!
        Me.Line10.Y1 = 1.850694!
        Me.Line10.Y2 = 2.559028!
        '
        'Line11
        '
        Me.Line11.Border.BottomColor = System.Drawing.Color.Black
        Me.Line11.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line11.Border.LeftColor = System.Drawing.Color.Black
        Me.Line11.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line11.Border.RightColor = System.Drawing.Color.Black
        Me.Line11.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line11.Border.TopColor = System.Drawing.Color.Black
        Me.Line11.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line11.Height = 0.708334!
        Me.Line11.Left = 3.582639!
        Me.Line11.LineWeight = 1.0!
        Me.Line11.Name = "Line11"
        Me.Line11.Top = 1.850694!
        Me.Line11.Width = 0.0!
        Me.Line11.X1 = 3.582639!
        Me.Line11.X2 = 3.582639!
        Me.Line11.Y1 = 1.850694!
        Me.Line11.Y2 = 2.559028!
        '
        'olbl_GoukeiKuchi
        '
        Me.olbl_GoukeiKuchi.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_GoukeiKuchi.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_GoukeiKuchi.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_GoukeiKuchi.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_GoukeiKuchi.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_GoukeiKuchi.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_GoukeiKuchi.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_GoukeiKuchi.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_GoukeiKuchi.Height = 0.2361111!
        Me.olbl_GoukeiKuchi.HyperLink = Nothing
        Me.olbl_GoukeiKuchi.Left = 2.75625!
        Me.olbl_GoukeiKuchi.Name = "olbl_GoukeiKuchi"
        Me.olbl_GoukeiKuchi.Style = "font-family: 'ＭＳ ゴシック'; "
        Me.olbl_GoukeiKuchi.Text = "合計口数"
        Me.olbl_GoukeiKuchi.Top = 1.96875!
        Me.olbl_GoukeiKuchi.Width = 0.7479166!
        '
        'olbl_GoukeiKin
        '
        Me.olbl_GoukeiKin.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_GoukeiKin.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_GoukeiKin.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_GoukeiKin.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_GoukeiKin.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_GoukeiKin.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_GoukeiKin.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_GoukeiKin.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_GoukeiKin.Height = 0.2361111!
        Me.olbl_GoukeiKin.HyperLink = Nothing
        Me.olbl_GoukeiKin.Left = 2.75625!
        Me.olbl_GoukeiKin.Name = "olbl_GoukeiKin"
        Me.olbl_GoukeiKin.Style = "font-family: 'ＭＳ ゴシック'; "
        Me.olbl_GoukeiKin.Text = "合計金額"
        Me.olbl_GoukeiKin.Top = 2.322917!
        Me.olbl_GoukeiKin.Width = 0.7083333!
        '
        'otxt_SoushinDay
        '
        Me.otxt_SoushinDay.Border.BottomColor = System.Drawing.Color.Black
        Me.otxt_SoushinDay.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_SoushinDay.Border.LeftColor = System.Drawing.Color.Black
        Me.otxt_SoushinDay.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_SoushinDay.Border.RightColor = System.Drawing.Color.Black
        Me.otxt_SoushinDay.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_SoushinDay.Border.TopColor = System.Drawing.Color.Black
        Me.otxt_SoushinDay.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_SoushinDay.Height = 0.1965278!
        Me.otxt_SoushinDay.Left = 1.575!
        Me.otxt_SoushinDay.Name = "otxt_SoushinDay"
        Me.otxt_SoushinDay.Style = "font-family: 'ＭＳ ゴシック'; white-space: nowrap; "
        Me.otxt_SoushinDay.Text = "送信日"
        Me.otxt_SoushinDay.Top = 1.96875!
        Me.otxt_SoushinDay.Width = 0.9055555!
        '
        'otxt_GoukeiKuchi
        '
        Me.otxt_GoukeiKuchi.Border.BottomColor = System.Drawing.Color.Black
        Me.otxt_GoukeiKuchi.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_GoukeiKuchi.Border.LeftColor = System.Drawing.Color.Black
        Me.otxt_GoukeiKuchi.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_GoukeiKuchi.Border.RightColor = System.Drawing.Color.Black
        Me.otxt_GoukeiKuchi.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_GoukeiKuchi.Border.TopColor = System.Drawing.Color.Black
        Me.otxt_GoukeiKuchi.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_GoukeiKuchi.Height = 0.1965278!
        Me.otxt_GoukeiKuchi.Left = 3.700695!
        Me.otxt_GoukeiKuchi.Name = "otxt_GoukeiKuchi"
        Me.otxt_GoukeiKuchi.Style = "text-align: right; font-family: 'ＭＳ ゴシック'; white-space: nowrap; "
        Me.otxt_GoukeiKuchi.Text = "合計口数"
        Me.otxt_GoukeiKuchi.Top = 1.96875!
        Me.otxt_GoukeiKuchi.Width = 3.070833!
        '
        'otxt_GoukeiKin
        '
        Me.otxt_GoukeiKin.Border.BottomColor = System.Drawing.Color.Black
        Me.otxt_GoukeiKin.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_GoukeiKin.Border.LeftColor = System.Drawing.Color.Black
        Me.otxt_GoukeiKin.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_GoukeiKin.Border.RightColor = System.Drawing.Color.Black
        Me.otxt_GoukeiKin.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_GoukeiKin.Border.TopColor = System.Drawing.Color.Black
        Me.otxt_GoukeiKin.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_GoukeiKin.Height = 0.1576389!
        Me.otxt_GoukeiKin.Left = 3.700695!
        Me.otxt_GoukeiKin.MultiLine = False
        Me.otxt_GoukeiKin.Name = "otxt_GoukeiKin"
        Me.otxt_GoukeiKin.Style = "text-align: right; font-family: 'ＭＳ ゴシック'; white-space: nowrap; "
        Me.otxt_GoukeiKin.Text = "合計金額"
        Me.otxt_GoukeiKin.Top = 2.322917!
        Me.otxt_GoukeiKin.Width = 3.070833!
        '
        'Line12
        '
        Me.Line12.Border.BottomColor = System.Drawing.Color.Black
        Me.Line12.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line12.Border.LeftColor = System.Drawing.Color.Black
        Me.Line12.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line12.Border.RightColor = System.Drawing.Color.Black
        Me.Line12.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line12.Border.TopColor = System.Drawing.Color.Black
        Me.Line12.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line12.Height = 0.0!
        Me.Line12.Left = 0.0!
        Me.Line12.LineWeight = 1.0!
        Me.Line12.Name = "Line12"
        Me.Line12.Top = 2.874305!
        Me.Line12.Width = 6.881945!
        Me.Line12.X1 = 0.0!
        Me.Line12.X2 = 6.881945!
        Me.Line12.Y1 = 2.874305!
        Me.Line12.Y2 = 2.874305!
        '
        'Line13
        '
        Me.Line13.Border.BottomColor = System.Drawing.Color.Black
        Me.Line13.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line13.Border.LeftColor = System.Drawing.Color.Black
        Me.Line13.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line13.Border.RightColor = System.Drawing.Color.Black
        Me.Line13.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line13.Border.TopColor = System.Drawing.Color.Black
        Me.Line13.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line13.Height = 0.314584!
        Me.Line13.Left = 0.0!
        Me.Line13.LineWeight = 1.0!
        Me.Line13.Name = "Line13"
        Me.Line13.Top = 2.874305!
        Me.Line13.Width = 0.0!
        Me.Line13.X1 = 0.0!
        Me.Line13.X2 = 0.0!
        Me.Line13.Y1 = 2.874305!
        Me.Line13.Y2 = 3.188889!
        '
        'Line15
        '
        Me.Line15.Border.BottomColor = System.Drawing.Color.Black
        Me.Line15.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line15.Border.LeftColor = System.Drawing.Color.Black
        Me.Line15.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line15.Border.RightColor = System.Drawing.Color.Black
        Me.Line15.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line15.Border.TopColor = System.Drawing.Color.Black
        Me.Line15.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line15.Height = 0.314584!
        Me.Line15.Left = 6.881945!
        Me.Line15.LineWeight = 1.0!
        Me.Line15.Name = "Line15"
        Me.Line15.Top = 2.874305!
        Me.Line15.Width = 0.0!
        Me.Line15.X1 = 6.881945!
        Me.Line15.X2 = 6.881945!
        Me.Line15.Y1 = 2.874305!
        Me.Line15.Y2 = 3.188889!
        '
        'Line16
        '
        Me.Line16.Border.BottomColor = System.Drawing.Color.Black
        Me.Line16.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line16.Border.LeftColor = System.Drawing.Color.Black
        Me.Line16.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line16.Border.RightColor = System.Drawing.Color.Black
        Me.Line16.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line16.Border.TopColor = System.Drawing.Color.Black
        Me.Line16.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line16.Height = 0.314584!
        Me.Line16.Left = 1.259722!
        Me.Line16.LineWeight = 1.0!
        Me.Line16.Name = "Line16"
        Me.Line16.Top = 2.874305!
        Me.Line16.Width = 0.0!
        Me.Line16.X1 = 1.259722!
        Me.Line16.X2 = 1.259722!
        Me.Line16.Y1 = 2.874305!
        Me.Line16.Y2 = 3.188889!
        '
        'Line17
        '
        Me.Line17.Border.BottomColor = System.Drawing.Color.Black
        Me.Line17.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line17.Border.LeftColor = System.Drawing.Color.Black
        Me.Line17.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line17.Border.RightColor = System.Drawing.Color.Black
        Me.Line17.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line17.Border.TopColor = System.Drawing.Color.Black
        Me.Line17.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line17.Height = 0.314584!
        Me.Line17.Left = 3.858333!
        Me.Line17.LineWeight = 1.0!
        Me.Line17.Name = "Line17"
        Me.Line17.Top = 2.874305!
        Me.Line17.Width = 0.0!
        Me.Line17.X1 = 3.858333!
        Me.Line17.X2 = 3.858333!
        Me.Line17.Y1 = 2.874305!
        Me.Line17.Y2 = 3.188889!
        '
        'olbl_Num
        '
        Me.olbl_Num.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_Num.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Num.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_Num.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Num.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_Num.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Num.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_Num.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Num.Height = 0.1965278!
        Me.olbl_Num.HyperLink = Nothing
        Me.olbl_Num.Left = 0.0!
        Me.olbl_Num.Name = "olbl_Num"
        Me.olbl_Num.Style = "text-align: center; font-family: 'ＭＳ ゴシック'; "
        Me.olbl_Num.Text = "番号"
        Me.olbl_Num.Top = 2.952778!
        Me.olbl_Num.Width = 1.259722!
        '
        'olbl_FurikomiKuchi
        '
        Me.olbl_FurikomiKuchi.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_FurikomiKuchi.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_FurikomiKuchi.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_FurikomiKuchi.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_FurikomiKuchi.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_FurikomiKuchi.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_FurikomiKuchi.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_FurikomiKuchi.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_FurikomiKuchi.Height = 0.1965278!
        Me.olbl_FurikomiKuchi.HyperLink = Nothing
        Me.olbl_FurikomiKuchi.Left = 1.259722!
        Me.olbl_FurikomiKuchi.Name = "olbl_FurikomiKuchi"
        Me.olbl_FurikomiKuchi.Style = "text-align: center; font-family: 'ＭＳ ゴシック'; "
        Me.olbl_FurikomiKuchi.Text = "振込口数"
        Me.olbl_FurikomiKuchi.Top = 2.952778!
        Me.olbl_FurikomiKuchi.Width = 2.598611!
        '
        'olbl_FurikomiKin
        '
        Me.olbl_FurikomiKin.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_FurikomiKin.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_FurikomiKin.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_FurikomiKin.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_FurikomiKin.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_FurikomiKin.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_FurikomiKin.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_FurikomiKin.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_FurikomiKin.Height = 0.1965278!
        Me.olbl_FurikomiKin.HyperLink = Nothing
        Me.olbl_FurikomiKin.Left = 3.858333!
        Me.olbl_FurikomiKin.Name = "olbl_FurikomiKin"
        Me.olbl_FurikomiKin.Style = "text-align: center; font-family: 'ＭＳ ゴシック'; "
        Me.olbl_FurikomiKin.Text = "振込金額"
        Me.olbl_FurikomiKin.Top = 2.952778!
        Me.olbl_FurikomiKin.Width = 3.03125!
        '
        'otxt_Syumoku
        '
        Me.otxt_Syumoku.Border.BottomColor = System.Drawing.Color.Black
        Me.otxt_Syumoku.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Syumoku.Border.LeftColor = System.Drawing.Color.Black
        Me.otxt_Syumoku.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Syumoku.Border.RightColor = System.Drawing.Color.Black
        Me.otxt_Syumoku.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Syumoku.Border.TopColor = System.Drawing.Color.Black
        Me.otxt_Syumoku.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Syumoku.Height = 0.1576389!
        Me.otxt_Syumoku.Left = 1.575!
        Me.otxt_Syumoku.Name = "otxt_Syumoku"
        Me.otxt_Syumoku.Style = "font-family: 'ＭＳ ゴシック'; white-space: nowrap; "
        Me.otxt_Syumoku.Text = "預金種目"
        Me.otxt_Syumoku.Top = 1.653472!
        Me.otxt_Syumoku.Width = 0.66875!
        '
        'otxt_KouzaNum
        '
        Me.otxt_KouzaNum.Border.BottomColor = System.Drawing.Color.Black
        Me.otxt_KouzaNum.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_KouzaNum.Border.LeftColor = System.Drawing.Color.Black
        Me.otxt_KouzaNum.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_KouzaNum.Border.RightColor = System.Drawing.Color.Black
        Me.otxt_KouzaNum.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_KouzaNum.Border.TopColor = System.Drawing.Color.Black
        Me.otxt_KouzaNum.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_KouzaNum.Height = 0.1576389!
        Me.otxt_KouzaNum.Left = 2.24375!
        Me.otxt_KouzaNum.Name = "otxt_KouzaNum"
        Me.otxt_KouzaNum.Style = "font-family: 'ＭＳ ゴシック'; white-space: nowrap; "
        Me.otxt_KouzaNum.Text = "口座番号"
        Me.otxt_KouzaNum.Top = 1.653472!
        Me.otxt_KouzaNum.Width = 1.338889!
        '
        'Line23
        '
        Me.Line23.Border.BottomColor = System.Drawing.Color.Black
        Me.Line23.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line23.Border.LeftColor = System.Drawing.Color.Black
        Me.Line23.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line23.Border.RightColor = System.Drawing.Color.Black
        Me.Line23.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line23.Border.TopColor = System.Drawing.Color.Black
        Me.Line23.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line23.Height = 0.0!
        Me.Line23.Left = 0.0!
        Me.Line23.LineWeight = 1.0!
        Me.Line23.Name = "Line23"
        Me.Line23.Top = 3.188889!
        Me.Line23.Width = 6.881945!
        Me.Line23.X1 = 0.0!
        Me.Line23.X2 = 6.881945!
        Me.Line23.Y1 = 3.188889!
        Me.Line23.Y2 = 3.188889!
        '
        'PageFooter
        '
        Me.PageFooter.Height = 0.1354167!
        Me.PageFooter.Name = "PageFooter"
        '
        'GroupHeaderDmy
        '
        Me.GroupHeaderDmy.Height = 0.0!
        Me.GroupHeaderDmy.KeepTogether = True
        Me.GroupHeaderDmy.Name = "GroupHeaderDmy"
        '
        'GroupFooterDmy
        '
        Me.GroupFooterDmy.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.olbl_PrintEnd})
        Me.GroupFooterDmy.Height = 0.23!
        Me.GroupFooterDmy.KeepTogether = True
        Me.GroupFooterDmy.Name = "GroupFooterDmy"
        Me.GroupFooterDmy.NewPage = GrapeCity.ActiveReports.SectionReportModel.NewPage.After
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
        Me.olbl_PrintEnd.Height = 0.1972222!
        Me.olbl_PrintEnd.HyperLink = Nothing
        Me.olbl_PrintEnd.Left = 4.9375!
        Me.olbl_PrintEnd.MultiLine = False
        Me.olbl_PrintEnd.Name = "olbl_PrintEnd"
        Me.olbl_PrintEnd.Style = "text-align: right; font-family: 'ＭＳ ゴシック'; "
        Me.olbl_PrintEnd.Text = "＊＊＊ プリント終了 ＊＊＊"
        Me.olbl_PrintEnd.Top = 0.055!
        Me.olbl_PrintEnd.Width = 1.890278!
        '
        'AR_IR008
        '
        Me.MasterReport = False
        Me.PageSettings.Margins.Bottom = 0.5902778!
        Me.PageSettings.Margins.Left = 0.7875!
        Me.PageSettings.Margins.Right = 0.0!
        Me.PageSettings.Margins.Top = 0.5902778!
        Me.PageSettings.PaperHeight = 11.69!
        Me.PageSettings.PaperWidth = 8.27!
        Me.PrintWidth = 6.890972!
        Me.ScriptLanguage = "VB.NET"
        Me.Sections.Add(Me.PageHeader)
        Me.Sections.Add(Me.GroupHeaderDmy)
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.GroupFooterDmy)
        Me.Sections.Add(Me.PageFooter)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule(resources.GetString("$this.StyleSheet"), "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: 'inherit'; font-style: inherit; font-variant: inherit; font-weight: bol" & _
                    "d; font-size: 16pt; font-size-adjust: inherit; font-stretch: inherit; ", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: 'Times New Roman'; font-style: italic; font-variant: inherit; font-weig" & _
                    "ht: bold; font-size: 14pt; font-size-adjust: inherit; font-stretch: inherit; ", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: 'inherit'; font-style: inherit; font-variant: inherit; font-weight: bol" & _
                    "d; font-size: 13pt; font-size-adjust: inherit; font-stretch: inherit; ", "Heading3", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("", "Heading4", "Normal"))
        CType(Me.otxt_Num, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_FurikomiKuchi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_FurikomiKin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_FurikomiDay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_Title, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_001, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_PrintDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_CurPage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_TotalPage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_PageCount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_Irai, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_Irai, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_KaisyaC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_KaisyaC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_Kouza, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_Ginko, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_Shiten, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_SoushinDay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_FurikomiDay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_GoukeiKuchi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_GoukeiKin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_SoushinDay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_GoukeiKuchi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_GoukeiKin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_Num, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_FurikomiKuchi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_FurikomiKin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_Syumoku, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_KouzaNum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_PrintEnd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents Detail As GrapeCity.ActiveReports.SectionReportModel.Detail
    Friend WithEvents otxt_Num As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents otxt_FurikomiKuchi As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents otxt_FurikomiKin As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Line18 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line19 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line20 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line21 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line22 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents PageHeader As GrapeCity.ActiveReports.SectionReportModel.PageHeader
    Friend WithEvents otxt_FurikomiDay As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents olbl_Title As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents olbl_001 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents otxt_CurPage As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents otxt_TotalPage As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents olbl_PageCount As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents olbl_Irai As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents otxt_Irai As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents otxt_KaisyaC As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents olbl_KaisyaC As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents olbl_Kouza As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents otxt_Ginko As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Line1 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line2 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line3 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line4 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line5 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line6 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line7 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line8 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line9 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents otxt_Shiten As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents olbl_SoushinDay As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents olbl_FurikomiDay As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Line10 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line11 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents olbl_GoukeiKuchi As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents olbl_GoukeiKin As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents otxt_SoushinDay As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents otxt_GoukeiKuchi As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents otxt_GoukeiKin As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Line12 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line13 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line15 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line16 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line17 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents olbl_Num As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents olbl_FurikomiKuchi As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents olbl_FurikomiKin As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents otxt_Syumoku As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents otxt_KouzaNum As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Line23 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents PageFooter As GrapeCity.ActiveReports.SectionReportModel.PageFooter
    Friend WithEvents GroupHeaderDmy As GrapeCity.ActiveReports.SectionReportModel.GroupHeader
    Friend WithEvents GroupFooterDmy As GrapeCity.ActiveReports.SectionReportModel.GroupFooter
    Friend WithEvents olbl_PrintEnd As GrapeCity.ActiveReports.SectionReportModel.Label
    Public WithEvents olbl_PrintDate As GrapeCity.ActiveReports.SectionReportModel.Label
End Class
