Partial Public Class AR_IR001
    Inherits GrapeCity.ActiveReports.SectionReport

    'メモ: 以下のプロシージャは GrapeCity.ActiveReports デザイナで必要です。
    'GrapeCity.ActiveReports デザイナを使用して変更できます。
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AR_IR001))
        Me.Detail = New GrapeCity.ActiveReports.SectionReportModel.Detail
        Me.otxt_UketoriBefore = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.otxt_UketoriAfter = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.Line9 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.otxt_GinkouNumBefore = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.otxt_GinkouNumAfter = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.otxt_GinkouBefore = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.otxt_GinkouAfter = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.Line10 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.otxt_ShitenNumBefore = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.otxt_ShitenNumAfter = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.otxt_ShitenBefore = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.otxt_ShitenAfter = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.Line11 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.otxt_KamokuBefore = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.otxt_KamokuAfter = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.Line12 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.otxt_FurikomiKin = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.otxt_Uketori1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.Line13 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.Line14 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.otxt_Uketori2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.Line15 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.otxt_FunouJiyu = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.otxt_Syori = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.Line16 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.otxt_FurikomiBi = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.Line17 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.Line18 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.Line19 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.otxt_KozaNumBefore = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.otxt_KozaNumAfter = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.Line20 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.PageHeader = New GrapeCity.ActiveReports.SectionReportModel.PageHeader
        Me.olbl_Title = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.olbl_001 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.olbl_PrintDate = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.otxt_CurPage = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.otxt_TotalPage = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.olbl_PageCount = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.olbl_Kouza = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.olbl_Irai = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.olbl_KaisyaCode = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.Shape1 = New GrapeCity.ActiveReports.SectionReportModel.Shape
        Me.olbl_UketoriBefore = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.olbl_UketoriAfter = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.olbl_GinkouBefore = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.olbl_GinkouAfter = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.olbl_ShitenBefore = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.olbl_ShitenAfter = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.olbl_KamokuBefore = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.olbl_KamokuAfter = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.olbl_KouzaNumBefore = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.olbl_KouzaNumAfter = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.olbl_FurikomiKin = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.olbl_UketoriNum = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.olbl_FunouJiyu = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.olbl_Syori = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.olbl_FurikomiBi = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.Line1 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.Line2 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.Line3 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.Line4 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.Line5 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.Line6 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.Line7 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.Line8 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.otxt_GinkouCode = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.otxt_Ginkou = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.otxt_ShitenCode = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.otxt_Shiten = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.otxt_Irai = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.otxt_Kamoku = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.otxt_KozaNum = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.otxt_KaisyaCode = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.PageFooter = New GrapeCity.ActiveReports.SectionReportModel.PageFooter
        Me.Shape3 = New GrapeCity.ActiveReports.SectionReportModel.Shape
        Me.olbl_MeisaiKen = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.olbl_GoukeiKin = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.otxt_MeisaiKen = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.otxt_GoukeiKin = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.GroupHeaderDmy = New GrapeCity.ActiveReports.SectionReportModel.GroupHeader
        Me.GroupFooterDmy = New GrapeCity.ActiveReports.SectionReportModel.GroupFooter
        Me.olbl_PrintEnd = New GrapeCity.ActiveReports.SectionReportModel.Label
        CType(Me.otxt_UketoriBefore, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_UketoriAfter, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_GinkouNumBefore, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_GinkouNumAfter, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_GinkouBefore, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_GinkouAfter, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_ShitenNumBefore, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_ShitenNumAfter, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_ShitenBefore, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_ShitenAfter, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_KamokuBefore, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_KamokuAfter, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_FurikomiKin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_Uketori1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_Uketori2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_FunouJiyu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_Syori, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_FurikomiBi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_KozaNumBefore, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_KozaNumAfter, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_Title, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_001, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_PrintDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_CurPage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_TotalPage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_PageCount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_Kouza, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_Irai, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_KaisyaCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_UketoriBefore, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_UketoriAfter, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_GinkouBefore, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_GinkouAfter, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_ShitenBefore, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_ShitenAfter, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_KamokuBefore, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_KamokuAfter, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_KouzaNumBefore, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_KouzaNumAfter, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_FurikomiKin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_UketoriNum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_FunouJiyu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_Syori, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_FurikomiBi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_GinkouCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_Ginkou, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_ShitenCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_Shiten, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_Irai, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_Kamoku, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_KozaNum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_KaisyaCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_MeisaiKen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_GoukeiKin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_MeisaiKen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_GoukeiKin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_PrintEnd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.ColumnSpacing = 0.0!
        Me.Detail.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.otxt_UketoriBefore, Me.otxt_UketoriAfter, Me.Line9, Me.otxt_GinkouNumBefore, Me.otxt_GinkouNumAfter, Me.otxt_GinkouBefore, Me.otxt_GinkouAfter, Me.Line10, Me.otxt_ShitenNumBefore, Me.otxt_ShitenNumAfter, Me.otxt_ShitenBefore, Me.otxt_ShitenAfter, Me.Line11, Me.otxt_KamokuBefore, Me.otxt_KamokuAfter, Me.Line12, Me.otxt_FurikomiKin, Me.otxt_Uketori1, Me.Line13, Me.Line14, Me.otxt_Uketori2, Me.Line15, Me.otxt_FunouJiyu, Me.otxt_Syori, Me.Line16, Me.otxt_FurikomiBi, Me.Line17, Me.Line18, Me.Line19, Me.otxt_KozaNumBefore, Me.otxt_KozaNumAfter, Me.Line20})
        Me.Detail.Height = 0.3543307!
        Me.Detail.KeepTogether = True
        Me.Detail.Name = "Detail"
        '
        'otxt_UketoriBefore
        '
        Me.otxt_UketoriBefore.Border.BottomColor = System.Drawing.Color.Black
        Me.otxt_UketoriBefore.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_UketoriBefore.Border.LeftColor = System.Drawing.Color.Black
        Me.otxt_UketoriBefore.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_UketoriBefore.Border.RightColor = System.Drawing.Color.Black
        Me.otxt_UketoriBefore.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_UketoriBefore.Border.TopColor = System.Drawing.Color.Black
        Me.otxt_UketoriBefore.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_UketoriBefore.CanGrow = False
        Me.otxt_UketoriBefore.DataField = "当初受取人名カナ"
        Me.otxt_UketoriBefore.Height = 0.1576389!
        Me.otxt_UketoriBefore.Left = 0.0!
        Me.otxt_UketoriBefore.MultiLine = False
        Me.otxt_UketoriBefore.Name = "otxt_UketoriBefore"
        Me.otxt_UketoriBefore.Style = "font-family: 'ＭＳ ゴシック'; white-space: nowrap; "
        Me.otxt_UketoriBefore.Text = "123456789112345678921234567893"
        Me.otxt_UketoriBefore.Top = 0.03472222!
        Me.otxt_UketoriBefore.Width = 2.165278!
        '
        'otxt_UketoriAfter
        '
        Me.otxt_UketoriAfter.Border.BottomColor = System.Drawing.Color.Black
        Me.otxt_UketoriAfter.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_UketoriAfter.Border.LeftColor = System.Drawing.Color.Black
        Me.otxt_UketoriAfter.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_UketoriAfter.Border.RightColor = System.Drawing.Color.Black
        Me.otxt_UketoriAfter.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_UketoriAfter.Border.TopColor = System.Drawing.Color.Black
        Me.otxt_UketoriAfter.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_UketoriAfter.CanGrow = False
        Me.otxt_UketoriAfter.DataField = "受取人名カナ"
        Me.otxt_UketoriAfter.Height = 0.1576389!
        Me.otxt_UketoriAfter.Left = 0.0!
        Me.otxt_UketoriAfter.MultiLine = False
        Me.otxt_UketoriAfter.Name = "otxt_UketoriAfter"
        Me.otxt_UketoriAfter.Style = "font-family: 'ＭＳ ゴシック'; white-space: nowrap; "
        Me.otxt_UketoriAfter.Text = "12/31"
        Me.otxt_UketoriAfter.Top = 0.1805556!
        Me.otxt_UketoriAfter.Width = 2.165278!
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
        Me.Line9.Height = 0.354!
        Me.Line9.Left = 2.165278!
        Me.Line9.LineWeight = 1.0!
        Me.Line9.Name = "Line9"
        Me.Line9.Top = 0.0!
        Me.Line9.Width = 0.0!
        Me.Line9.X1 = 2.165278!
        Me.Line9.X2 = 2.165278!
        Me.Line9.Y1 = 0.0!
        Me.Line9.Y2 = 0.354!
        '
        'otxt_GinkouNumBefore
        '
        Me.otxt_GinkouNumBefore.Border.BottomColor = System.Drawing.Color.Black
        Me.otxt_GinkouNumBefore.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_GinkouNumBefore.Border.LeftColor = System.Drawing.Color.Black
        Me.otxt_GinkouNumBefore.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_GinkouNumBefore.Border.RightColor = System.Drawing.Color.Black
        Me.otxt_GinkouNumBefore.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_GinkouNumBefore.Border.TopColor = System.Drawing.Color.Black
        Me.otxt_GinkouNumBefore.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_GinkouNumBefore.CanGrow = False
        Me.otxt_GinkouNumBefore.DataField = "当初被仕向銀行コード"
        Me.otxt_GinkouNumBefore.Height = 0.1576389!
        Me.otxt_GinkouNumBefore.Left = 2.204861!
        Me.otxt_GinkouNumBefore.MultiLine = False
        Me.otxt_GinkouNumBefore.Name = "otxt_GinkouNumBefore"
        Me.otxt_GinkouNumBefore.Style = "font-family: 'ＭＳ ゴシック'; white-space: nowrap; "
        Me.otxt_GinkouNumBefore.Text = "1234"
        Me.otxt_GinkouNumBefore.Top = 0.03472222!
        Me.otxt_GinkouNumBefore.Width = 0.3145833!
        '
        'otxt_GinkouNumAfter
        '
        Me.otxt_GinkouNumAfter.Border.BottomColor = System.Drawing.Color.Black
        Me.otxt_GinkouNumAfter.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_GinkouNumAfter.Border.LeftColor = System.Drawing.Color.Black
        Me.otxt_GinkouNumAfter.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_GinkouNumAfter.Border.RightColor = System.Drawing.Color.Black
        Me.otxt_GinkouNumAfter.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_GinkouNumAfter.Border.TopColor = System.Drawing.Color.Black
        Me.otxt_GinkouNumAfter.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_GinkouNumAfter.CanGrow = False
        Me.otxt_GinkouNumAfter.DataField = "被仕向銀行コード"
        Me.otxt_GinkouNumAfter.Height = 0.1576389!
        Me.otxt_GinkouNumAfter.Left = 2.204861!
        Me.otxt_GinkouNumAfter.MultiLine = False
        Me.otxt_GinkouNumAfter.Name = "otxt_GinkouNumAfter"
        Me.otxt_GinkouNumAfter.Style = "font-family: 'ＭＳ ゴシック'; white-space: nowrap; "
        Me.otxt_GinkouNumAfter.Text = "12/31"
        Me.otxt_GinkouNumAfter.Top = 0.1805556!
        Me.otxt_GinkouNumAfter.Width = 0.3145833!
        '
        'otxt_GinkouBefore
        '
        Me.otxt_GinkouBefore.Border.BottomColor = System.Drawing.Color.Black
        Me.otxt_GinkouBefore.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_GinkouBefore.Border.LeftColor = System.Drawing.Color.Black
        Me.otxt_GinkouBefore.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_GinkouBefore.Border.RightColor = System.Drawing.Color.Black
        Me.otxt_GinkouBefore.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_GinkouBefore.Border.TopColor = System.Drawing.Color.Black
        Me.otxt_GinkouBefore.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_GinkouBefore.CanGrow = False
        Me.otxt_GinkouBefore.DataField = "当初被仕向銀行名カナ"
        Me.otxt_GinkouBefore.Height = 0.1576389!
        Me.otxt_GinkouBefore.Left = 2.519444!
        Me.otxt_GinkouBefore.MultiLine = False
        Me.otxt_GinkouBefore.Name = "otxt_GinkouBefore"
        Me.otxt_GinkouBefore.Style = "font-family: 'ＭＳ ゴシック'; white-space: nowrap; "
        Me.otxt_GinkouBefore.Text = "123456789012345"
        Me.otxt_GinkouBefore.Top = 0.03472222!
        Me.otxt_GinkouBefore.Width = 0.7086614!
        '
        'otxt_GinkouAfter
        '
        Me.otxt_GinkouAfter.Border.BottomColor = System.Drawing.Color.Black
        Me.otxt_GinkouAfter.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_GinkouAfter.Border.LeftColor = System.Drawing.Color.Black
        Me.otxt_GinkouAfter.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_GinkouAfter.Border.RightColor = System.Drawing.Color.Black
        Me.otxt_GinkouAfter.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_GinkouAfter.Border.TopColor = System.Drawing.Color.Black
        Me.otxt_GinkouAfter.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_GinkouAfter.CanGrow = False
        Me.otxt_GinkouAfter.DataField = "被仕向銀行名カナ"
        Me.otxt_GinkouAfter.Height = 0.1576389!
        Me.otxt_GinkouAfter.Left = 2.519444!
        Me.otxt_GinkouAfter.MultiLine = False
        Me.otxt_GinkouAfter.Name = "otxt_GinkouAfter"
        Me.otxt_GinkouAfter.Style = "font-family: 'ＭＳ ゴシック'; white-space: nowrap; "
        Me.otxt_GinkouAfter.Text = "12/31"
        Me.otxt_GinkouAfter.Top = 0.1805556!
        Me.otxt_GinkouAfter.Width = 0.7086614!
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
        Me.Line10.Height = 0.354!
        Me.Line10.Left = 3.306944!
        Me.Line10.LineWeight = 1.0!
        Me.Line10.Name = "Line10"
        Me.Line10.Top = 0.0!
        Me.Line10.Width = 0.0!
        Me.Line10.X1 = 3.306944!
        Me.Line10.X2 = 3.306944!
        Me.Line10.Y1 = 0.0!
        Me.Line10.Y2 = 0.354!
        '
        'otxt_ShitenNumBefore
        '
        Me.otxt_ShitenNumBefore.Border.BottomColor = System.Drawing.Color.Black
        Me.otxt_ShitenNumBefore.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_ShitenNumBefore.Border.LeftColor = System.Drawing.Color.Black
        Me.otxt_ShitenNumBefore.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_ShitenNumBefore.Border.RightColor = System.Drawing.Color.Black
        Me.otxt_ShitenNumBefore.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_ShitenNumBefore.Border.TopColor = System.Drawing.Color.Black
        Me.otxt_ShitenNumBefore.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_ShitenNumBefore.CanGrow = False
        Me.otxt_ShitenNumBefore.DataField = "当初被仕向支店コード"
        Me.otxt_ShitenNumBefore.Height = 0.1576389!
        Me.otxt_ShitenNumBefore.Left = 3.346528!
        Me.otxt_ShitenNumBefore.MultiLine = False
        Me.otxt_ShitenNumBefore.Name = "otxt_ShitenNumBefore"
        Me.otxt_ShitenNumBefore.Style = "font-family: 'ＭＳ ゴシック'; white-space: nowrap; "
        Me.otxt_ShitenNumBefore.Text = "123"
        Me.otxt_ShitenNumBefore.Top = 0.03472222!
        Me.otxt_ShitenNumBefore.Width = 0.2756944!
        '
        'otxt_ShitenNumAfter
        '
        Me.otxt_ShitenNumAfter.Border.BottomColor = System.Drawing.Color.Black
        Me.otxt_ShitenNumAfter.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_ShitenNumAfter.Border.LeftColor = System.Drawing.Color.Black
        Me.otxt_ShitenNumAfter.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_ShitenNumAfter.Border.RightColor = System.Drawing.Color.Black
        Me.otxt_ShitenNumAfter.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_ShitenNumAfter.Border.TopColor = System.Drawing.Color.Black
        Me.otxt_ShitenNumAfter.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_ShitenNumAfter.CanGrow = False
        Me.otxt_ShitenNumAfter.DataField = "被仕向支店コード"
        Me.otxt_ShitenNumAfter.Height = 0.1576389!
        Me.otxt_ShitenNumAfter.Left = 3.346528!
        Me.otxt_ShitenNumAfter.MultiLine = False
        Me.otxt_ShitenNumAfter.Name = "otxt_ShitenNumAfter"
        Me.otxt_ShitenNumAfter.Style = "font-family: 'ＭＳ ゴシック'; white-space: nowrap; "
        Me.otxt_ShitenNumAfter.Text = "12/31"
        Me.otxt_ShitenNumAfter.Top = 0.1805556!
        Me.otxt_ShitenNumAfter.Width = 0.2756944!
        '
        'otxt_ShitenBefore
        '
        Me.otxt_ShitenBefore.Border.BottomColor = System.Drawing.Color.Black
        Me.otxt_ShitenBefore.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_ShitenBefore.Border.LeftColor = System.Drawing.Color.Black
        Me.otxt_ShitenBefore.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_ShitenBefore.Border.RightColor = System.Drawing.Color.Black
        Me.otxt_ShitenBefore.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_ShitenBefore.Border.TopColor = System.Drawing.Color.Black
        Me.otxt_ShitenBefore.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_ShitenBefore.CanGrow = False
        Me.otxt_ShitenBefore.DataField = "当初被仕向支店名カナ"
        Me.otxt_ShitenBefore.Height = 0.1576389!
        Me.otxt_ShitenBefore.Left = 3.622222!
        Me.otxt_ShitenBefore.MultiLine = False
        Me.otxt_ShitenBefore.Name = "otxt_ShitenBefore"
        Me.otxt_ShitenBefore.Style = "font-family: 'ＭＳ ゴシック'; white-space: nowrap; "
        Me.otxt_ShitenBefore.Text = "123456789012345"
        Me.otxt_ShitenBefore.Top = 0.03472222!
        Me.otxt_ShitenBefore.Width = 0.7086614!
        '
        'otxt_ShitenAfter
        '
        Me.otxt_ShitenAfter.Border.BottomColor = System.Drawing.Color.Black
        Me.otxt_ShitenAfter.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_ShitenAfter.Border.LeftColor = System.Drawing.Color.Black
        Me.otxt_ShitenAfter.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_ShitenAfter.Border.RightColor = System.Drawing.Color.Black
        Me.otxt_ShitenAfter.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_ShitenAfter.Border.TopColor = System.Drawing.Color.Black
        Me.otxt_ShitenAfter.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_ShitenAfter.CanGrow = False
        Me.otxt_ShitenAfter.DataField = "被仕向支店名カナ"
        Me.otxt_ShitenAfter.Height = 0.1576389!
        Me.otxt_ShitenAfter.Left = 3.622222!
        Me.otxt_ShitenAfter.MultiLine = False
        Me.otxt_ShitenAfter.Name = "otxt_ShitenAfter"
        Me.otxt_ShitenAfter.Style = "font-family: 'ＭＳ ゴシック'; white-space: nowrap; "
        Me.otxt_ShitenAfter.Text = "12/31"
        Me.otxt_ShitenAfter.Top = 0.1805556!
        Me.otxt_ShitenAfter.Width = 0.7086614!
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
        Me.Line11.Height = 0.354!
        Me.Line11.Left = 4.448611!
        Me.Line11.LineWeight = 1.0!
        Me.Line11.Name = "Line11"
        Me.Line11.Top = 0.0!
        Me.Line11.Width = 0.0!
        Me.Line11.X1 = 4.448611!
        Me.Line11.X2 = 4.448611!
        Me.Line11.Y1 = 0.0!
        Me.Line11.Y2 = 0.354!
        '
        'otxt_KamokuBefore
        '
        Me.otxt_KamokuBefore.Border.BottomColor = System.Drawing.Color.Black
        Me.otxt_KamokuBefore.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_KamokuBefore.Border.LeftColor = System.Drawing.Color.Black
        Me.otxt_KamokuBefore.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_KamokuBefore.Border.RightColor = System.Drawing.Color.Black
        Me.otxt_KamokuBefore.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_KamokuBefore.Border.TopColor = System.Drawing.Color.Black
        Me.otxt_KamokuBefore.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_KamokuBefore.CanGrow = False
        Me.otxt_KamokuBefore.DataField = "CSらくらく科目（振込先）.内容"
        Me.otxt_KamokuBefore.Height = 0.1576389!
        Me.otxt_KamokuBefore.Left = 4.527778!
        Me.otxt_KamokuBefore.MultiLine = False
        Me.otxt_KamokuBefore.Name = "otxt_KamokuBefore"
        Me.otxt_KamokuBefore.Style = "font-family: 'ＭＳ ゴシック'; white-space: nowrap; "
        Me.otxt_KamokuBefore.Text = "預金種目"
        Me.otxt_KamokuBefore.Top = 0.03472222!
        Me.otxt_KamokuBefore.Width = 0.5118055!
        '
        'otxt_KamokuAfter
        '
        Me.otxt_KamokuAfter.Border.BottomColor = System.Drawing.Color.Black
        Me.otxt_KamokuAfter.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_KamokuAfter.Border.LeftColor = System.Drawing.Color.Black
        Me.otxt_KamokuAfter.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_KamokuAfter.Border.RightColor = System.Drawing.Color.Black
        Me.otxt_KamokuAfter.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_KamokuAfter.Border.TopColor = System.Drawing.Color.Black
        Me.otxt_KamokuAfter.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_KamokuAfter.CanGrow = False
        Me.otxt_KamokuAfter.DataField = "科目.内容"
        Me.otxt_KamokuAfter.Height = 0.1576389!
        Me.otxt_KamokuAfter.Left = 4.527778!
        Me.otxt_KamokuAfter.MultiLine = False
        Me.otxt_KamokuAfter.Name = "otxt_KamokuAfter"
        Me.otxt_KamokuAfter.Style = "font-family: 'ＭＳ ゴシック'; white-space: nowrap; "
        Me.otxt_KamokuAfter.Text = "12/31"
        Me.otxt_KamokuAfter.Top = 0.1805556!
        Me.otxt_KamokuAfter.Width = 0.5118055!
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
        Me.Line12.Height = 0.354!
        Me.Line12.Left = 5.118055!
        Me.Line12.LineWeight = 1.0!
        Me.Line12.Name = "Line12"
        Me.Line12.Top = 0.0!
        Me.Line12.Width = 0.0!
        Me.Line12.X1 = 5.118055!
        Me.Line12.X2 = 5.118055!
        Me.Line12.Y1 = 0.0!
        Me.Line12.Y2 = 0.354!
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
        Me.otxt_FurikomiKin.CanGrow = False
        Me.otxt_FurikomiKin.DataField = "振込金額"
        Me.otxt_FurikomiKin.Height = 0.1576389!
        Me.otxt_FurikomiKin.Left = 6.063194!
        Me.otxt_FurikomiKin.MultiLine = False
        Me.otxt_FurikomiKin.Name = "otxt_FurikomiKin"
        Me.otxt_FurikomiKin.Style = "text-align: right; font-family: 'ＭＳ ゴシック'; white-space: nowrap; "
        Me.otxt_FurikomiKin.Text = "1,234,567,890円"
        Me.otxt_FurikomiKin.Top = 0.03472222!
        Me.otxt_FurikomiKin.Width = 1.141667!
        '
        'otxt_Uketori1
        '
        Me.otxt_Uketori1.Border.BottomColor = System.Drawing.Color.Black
        Me.otxt_Uketori1.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Uketori1.Border.LeftColor = System.Drawing.Color.Black
        Me.otxt_Uketori1.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Uketori1.Border.RightColor = System.Drawing.Color.Black
        Me.otxt_Uketori1.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Uketori1.Border.TopColor = System.Drawing.Color.Black
        Me.otxt_Uketori1.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Uketori1.CanGrow = False
        Me.otxt_Uketori1.DataField = "受取人番号１"
        Me.otxt_Uketori1.Height = 0.1576389!
        Me.otxt_Uketori1.Left = 7.283333!
        Me.otxt_Uketori1.MultiLine = False
        Me.otxt_Uketori1.Name = "otxt_Uketori1"
        Me.otxt_Uketori1.Style = "font-family: 'ＭＳ ゴシック'; white-space: nowrap; "
        Me.otxt_Uketori1.Text = "1234567890"
        Me.otxt_Uketori1.Top = 0.03472222!
        Me.otxt_Uketori1.Width = 0.7479166!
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
        Me.Line13.Height = 0.354!
        Me.Line13.Left = 7.24375!
        Me.Line13.LineWeight = 1.0!
        Me.Line13.Name = "Line13"
        Me.Line13.Top = 0.0!
        Me.Line13.Width = 0.0!
        Me.Line13.X1 = 7.24375!
        Me.Line13.X2 = 7.24375!
        Me.Line13.Y1 = 0.0!
        Me.Line13.Y2 = 0.354!
        '
        'Line14
        '
        Me.Line14.Border.BottomColor = System.Drawing.Color.Black
        Me.Line14.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line14.Border.LeftColor = System.Drawing.Color.Black
        Me.Line14.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line14.Border.RightColor = System.Drawing.Color.Black
        Me.Line14.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line14.Border.TopColor = System.Drawing.Color.Black
        Me.Line14.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line14.Height = 0.354!
        Me.Line14.Left = 8.070833!
        Me.Line14.LineWeight = 1.0!
        Me.Line14.Name = "Line14"
        Me.Line14.Top = 0.0!
        Me.Line14.Width = 0.0!
        Me.Line14.X1 = 8.070833!
        Me.Line14.X2 = 8.070833!
        Me.Line14.Y1 = 0.0!
        Me.Line14.Y2 = 0.354!
        '
        'otxt_Uketori2
        '
        Me.otxt_Uketori2.Border.BottomColor = System.Drawing.Color.Black
        Me.otxt_Uketori2.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Uketori2.Border.LeftColor = System.Drawing.Color.Black
        Me.otxt_Uketori2.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Uketori2.Border.RightColor = System.Drawing.Color.Black
        Me.otxt_Uketori2.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Uketori2.Border.TopColor = System.Drawing.Color.Black
        Me.otxt_Uketori2.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Uketori2.CanGrow = False
        Me.otxt_Uketori2.DataField = "受取人番号２"
        Me.otxt_Uketori2.Height = 0.1576389!
        Me.otxt_Uketori2.Left = 8.110416!
        Me.otxt_Uketori2.MultiLine = False
        Me.otxt_Uketori2.Name = "otxt_Uketori2"
        Me.otxt_Uketori2.Style = "font-family: 'ＭＳ ゴシック'; white-space: nowrap; "
        Me.otxt_Uketori2.Text = "1234567890"
        Me.otxt_Uketori2.Top = 0.03472222!
        Me.otxt_Uketori2.Width = 0.7479166!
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
        Me.Line15.Height = 0.354!
        Me.Line15.Left = 8.897917!
        Me.Line15.LineWeight = 1.0!
        Me.Line15.Name = "Line15"
        Me.Line15.Top = 0.0!
        Me.Line15.Width = 0.0!
        Me.Line15.X1 = 8.897917!
        Me.Line15.X2 = 8.897917!
        Me.Line15.Y1 = 0.0!
        Me.Line15.Y2 = 0.354!
        '
        'otxt_FunouJiyu
        '
        Me.otxt_FunouJiyu.Border.BottomColor = System.Drawing.Color.Black
        Me.otxt_FunouJiyu.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_FunouJiyu.Border.LeftColor = System.Drawing.Color.Black
        Me.otxt_FunouJiyu.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_FunouJiyu.Border.RightColor = System.Drawing.Color.Black
        Me.otxt_FunouJiyu.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_FunouJiyu.Border.TopColor = System.Drawing.Color.Black
        Me.otxt_FunouJiyu.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_FunouJiyu.CanGrow = False
        Me.otxt_FunouJiyu.DataField = "CS振込不能事由.内容"
        Me.otxt_FunouJiyu.Height = 0.1576389!
        Me.otxt_FunouJiyu.Left = 8.936806!
        Me.otxt_FunouJiyu.MultiLine = False
        Me.otxt_FunouJiyu.Name = "otxt_FunouJiyu"
        Me.otxt_FunouJiyu.Style = "font-family: 'ＭＳ ゴシック'; white-space: nowrap; "
        Me.otxt_FunouJiyu.Text = "口座名義人相違"
        Me.otxt_FunouJiyu.Top = 0.03472222!
        Me.otxt_FunouJiyu.Width = 1.023611!
        '
        'otxt_Syori
        '
        Me.otxt_Syori.Border.BottomColor = System.Drawing.Color.Black
        Me.otxt_Syori.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Syori.Border.LeftColor = System.Drawing.Color.Black
        Me.otxt_Syori.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Syori.Border.RightColor = System.Drawing.Color.Black
        Me.otxt_Syori.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Syori.Border.TopColor = System.Drawing.Color.Black
        Me.otxt_Syori.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Syori.CanGrow = False
        Me.otxt_Syori.DataField = "CS訂正方法.内容"
        Me.otxt_Syori.Height = 0.1576389!
        Me.otxt_Syori.Left = 10.0!
        Me.otxt_Syori.MultiLine = False
        Me.otxt_Syori.Name = "otxt_Syori"
        Me.otxt_Syori.Style = "font-family: 'ＭＳ ゴシック'; white-space: nowrap; "
        Me.otxt_Syori.Text = "再振込"
        Me.otxt_Syori.Top = 0.03472222!
        Me.otxt_Syori.Width = 0.4722222!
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
        Me.Line16.Height = 0.354!
        Me.Line16.Left = 9.960417!
        Me.Line16.LineWeight = 1.0!
        Me.Line16.Name = "Line16"
        Me.Line16.Top = 0.0!
        Me.Line16.Width = 0.0!
        Me.Line16.X1 = 9.960417!
        Me.Line16.X2 = 9.960417!
        Me.Line16.Y1 = 0.0!
        Me.Line16.Y2 = 0.354!
        '
        'otxt_FurikomiBi
        '
        Me.otxt_FurikomiBi.Border.BottomColor = System.Drawing.Color.Black
        Me.otxt_FurikomiBi.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_FurikomiBi.Border.LeftColor = System.Drawing.Color.Black
        Me.otxt_FurikomiBi.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_FurikomiBi.Border.RightColor = System.Drawing.Color.Black
        Me.otxt_FurikomiBi.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_FurikomiBi.Border.TopColor = System.Drawing.Color.Black
        Me.otxt_FurikomiBi.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_FurikomiBi.CanGrow = False
        Me.otxt_FurikomiBi.DataField = "振込日"
        Me.otxt_FurikomiBi.Height = 0.1722441!
        Me.otxt_FurikomiBi.Left = 9.990157!
        Me.otxt_FurikomiBi.MultiLine = False
        Me.otxt_FurikomiBi.Name = "otxt_FurikomiBi"
        Me.otxt_FurikomiBi.Style = "font-family: 'ＭＳ ゴシック'; white-space: nowrap; "
        Me.otxt_FurikomiBi.Text = "12/31"
        Me.otxt_FurikomiBi.Top = 0.1722441!
        Me.otxt_FurikomiBi.Width = 0.5167326!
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
        Me.Line17.Height = 0.3506944!
        Me.Line17.Left = 0.004!
        Me.Line17.LineWeight = 1.0!
        Me.Line17.Name = "Line17"
        Me.Line17.Top = 0.0!
        Me.Line17.Width = 0.0!
        Me.Line17.X1 = 0.004!
        Me.Line17.X2 = 0.004!
        Me.Line17.Y1 = 0.0!
        Me.Line17.Y2 = 0.3506944!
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
        Me.Line18.Height = 0.0!
        Me.Line18.Left = 0.0!
        Me.Line18.LineWeight = 1.0!
        Me.Line18.Name = "Line18"
        Me.Line18.Top = 0.3506944!
        Me.Line18.Width = 10.51181!
        Me.Line18.X1 = 0.0!
        Me.Line18.X2 = 10.51181!
        Me.Line18.Y1 = 0.3506944!
        Me.Line18.Y2 = 0.3506944!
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
        Me.Line19.Height = 0.354!
        Me.Line19.Left = 10.508!
        Me.Line19.LineWeight = 1.0!
        Me.Line19.Name = "Line19"
        Me.Line19.Top = 0.0!
        Me.Line19.Width = 0.0!
        Me.Line19.X1 = 10.508!
        Me.Line19.X2 = 10.508!
        Me.Line19.Y1 = 0.0!
        Me.Line19.Y2 = 0.354!
        '
        'otxt_KozaNumBefore
        '
        Me.otxt_KozaNumBefore.Border.BottomColor = System.Drawing.Color.Black
        Me.otxt_KozaNumBefore.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_KozaNumBefore.Border.LeftColor = System.Drawing.Color.Black
        Me.otxt_KozaNumBefore.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_KozaNumBefore.Border.RightColor = System.Drawing.Color.Black
        Me.otxt_KozaNumBefore.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_KozaNumBefore.Border.TopColor = System.Drawing.Color.Black
        Me.otxt_KozaNumBefore.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_KozaNumBefore.DataField = "当初口座番号"
        Me.otxt_KozaNumBefore.Height = 0.1569444!
        Me.otxt_KozaNumBefore.Left = 5.275694!
        Me.otxt_KozaNumBefore.Name = "otxt_KozaNumBefore"
        Me.otxt_KozaNumBefore.Style = "text-align: right; font-family: 'ＭＳ ゴシック'; white-space: nowrap; "
        Me.otxt_KozaNumBefore.Text = "1234567"
        Me.otxt_KozaNumBefore.Top = 0.03472222!
        Me.otxt_KozaNumBefore.Width = 0.5513889!
        '
        'otxt_KozaNumAfter
        '
        Me.otxt_KozaNumAfter.Border.BottomColor = System.Drawing.Color.Black
        Me.otxt_KozaNumAfter.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_KozaNumAfter.Border.LeftColor = System.Drawing.Color.Black
        Me.otxt_KozaNumAfter.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_KozaNumAfter.Border.RightColor = System.Drawing.Color.Black
        Me.otxt_KozaNumAfter.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_KozaNumAfter.Border.TopColor = System.Drawing.Color.Black
        Me.otxt_KozaNumAfter.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_KozaNumAfter.DataField = "口座番号"
        Me.otxt_KozaNumAfter.Height = 0.1576389!
        Me.otxt_KozaNumAfter.Left = 5.275694!
        Me.otxt_KozaNumAfter.Name = "otxt_KozaNumAfter"
        Me.otxt_KozaNumAfter.Style = "text-align: right; font-family: 'ＭＳ ゴシック'; white-space: nowrap; "
        Me.otxt_KozaNumAfter.Text = "12/31"
        Me.otxt_KozaNumAfter.Top = 0.1805556!
        Me.otxt_KozaNumAfter.Width = 0.5513889!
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
        Me.Line20.Height = 0.354!
        Me.Line20.Left = 6.023611!
        Me.Line20.LineWeight = 1.0!
        Me.Line20.Name = "Line20"
        Me.Line20.Top = 0.0!
        Me.Line20.Width = 0.0!
        Me.Line20.X1 = 6.023611!
        Me.Line20.X2 = 6.023611!
        Me.Line20.Y1 = 0.0!
        Me.Line20.Y2 = 0.354!
        '
        'PageHeader
        '
        Me.PageHeader.CanGrow = False
        Me.PageHeader.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.olbl_Title, Me.olbl_001, Me.olbl_PrintDate, Me.otxt_CurPage, Me.otxt_TotalPage, Me.olbl_PageCount, Me.olbl_Kouza, Me.olbl_Irai, Me.olbl_KaisyaCode, Me.Shape1, Me.olbl_UketoriBefore, Me.olbl_UketoriAfter, Me.olbl_GinkouBefore, Me.olbl_GinkouAfter, Me.olbl_ShitenBefore, Me.olbl_ShitenAfter, Me.olbl_KamokuBefore, Me.olbl_KamokuAfter, Me.olbl_KouzaNumBefore, Me.olbl_KouzaNumAfter, Me.olbl_FurikomiKin, Me.olbl_UketoriNum, Me.olbl_FunouJiyu, Me.olbl_Syori, Me.olbl_FurikomiBi, Me.Line1, Me.Line2, Me.Line3, Me.Line4, Me.Line5, Me.Line6, Me.Line7, Me.Line8, Me.otxt_GinkouCode, Me.otxt_Ginkou, Me.otxt_ShitenCode, Me.otxt_Shiten, Me.otxt_Irai, Me.otxt_Kamoku, Me.otxt_KozaNum, Me.otxt_KaisyaCode})
        Me.PageHeader.Height = 1.2975!
        Me.PageHeader.Name = "PageHeader"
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
        Me.olbl_Title.Left = 1.18125!
        Me.olbl_Title.MultiLine = False
        Me.olbl_Title.Name = "olbl_Title"
        Me.olbl_Title.Style = "text-align: center; font-weight: bold; font-size: 14.5pt; font-family: 'ＭＳ ゴシック'; "
        Me.olbl_Title.Text = "Ａ４横帳票タイトル"
        Me.olbl_Title.Top = 0.0!
        Me.olbl_Title.Width = 8.149305!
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
        Me.olbl_001.Left = 7.6375!
        Me.olbl_001.MultiLine = False
        Me.olbl_001.Name = "olbl_001"
        Me.olbl_001.Style = "text-align: right; font-family: 'ＭＳ ゴシック'; "
        Me.olbl_001.Text = "作成日時"
        Me.olbl_001.Top = 0.2361111!
        Me.olbl_001.Width = 0.7090278!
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
        Me.olbl_PrintDate.Left = 8.425!
        Me.olbl_PrintDate.MultiLine = False
        Me.olbl_PrintDate.Name = "olbl_PrintDate"
        Me.olbl_PrintDate.Style = "font-family: 'ＭＳ ゴシック'; "
        Me.olbl_PrintDate.Text = "<作成日時>"
        Me.olbl_PrintDate.Top = 0.2361111!
        Me.olbl_PrintDate.Width = 1.18125!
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
        Me.otxt_TotalPage.Left = 9.921528!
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
        Me.olbl_PageCount.Height = 0.1972222!
        Me.olbl_PageCount.HyperLink = Nothing
        Me.olbl_PageCount.Left = 9.60625!
        Me.olbl_PageCount.MultiLine = False
        Me.olbl_PageCount.Name = "olbl_PageCount"
        Me.olbl_PageCount.Style = "text-align: right; font-family: 'ＭＳ ゴシック'; "
        Me.olbl_PageCount.Text = "9999/9999頁"
        Me.olbl_PageCount.Top = 0.2361111!
        Me.olbl_PageCount.Width = 0.9055555!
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
        Me.olbl_Kouza.Height = 0.1569444!
        Me.olbl_Kouza.HyperLink = Nothing
        Me.olbl_Kouza.Left = 0.2756944!
        Me.olbl_Kouza.MultiLine = False
        Me.olbl_Kouza.Name = "olbl_Kouza"
        Me.olbl_Kouza.Style = "font-family: 'ＭＳ ゴシック'; "
        Me.olbl_Kouza.Text = "出金口座："
        Me.olbl_Kouza.Top = 0.4333333!
        Me.olbl_Kouza.Width = 0.7479166!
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
        Me.olbl_Irai.Left = 0.0!
        Me.olbl_Irai.MultiLine = False
        Me.olbl_Irai.Name = "olbl_Irai"
        Me.olbl_Irai.Style = "font-family: 'ＭＳ ゴシック'; "
        Me.olbl_Irai.Text = "振込依頼人名："
        Me.olbl_Irai.Top = 0.6694444!
        Me.olbl_Irai.Width = 1.023611!
        '
        'olbl_KaisyaCode
        '
        Me.olbl_KaisyaCode.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_KaisyaCode.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_KaisyaCode.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_KaisyaCode.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_KaisyaCode.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_KaisyaCode.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_KaisyaCode.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_KaisyaCode.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_KaisyaCode.Height = 0.1576389!
        Me.olbl_KaisyaCode.HyperLink = Nothing
        Me.olbl_KaisyaCode.Left = 4.291667!
        Me.olbl_KaisyaCode.MultiLine = False
        Me.olbl_KaisyaCode.Name = "olbl_KaisyaCode"
        Me.olbl_KaisyaCode.Style = "font-family: 'ＭＳ ゴシック'; "
        Me.olbl_KaisyaCode.Text = "会社コード："
        Me.olbl_KaisyaCode.Top = 0.6694444!
        Me.olbl_KaisyaCode.Width = 0.9048611!
        '
        'Shape1
        '
        Me.Shape1.Border.BottomColor = System.Drawing.Color.Black
        Me.Shape1.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Shape1.Border.LeftColor = System.Drawing.Color.Black
        Me.Shape1.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Shape1.Border.RightColor = System.Drawing.Color.Black
        Me.Shape1.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Shape1.Border.TopColor = System.Drawing.Color.Black
        Me.Shape1.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Shape1.Height = 0.4333333!
        Me.Shape1.Left = 0.0!
        Me.Shape1.Name = "Shape1"
        Me.Shape1.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!)
        Me.Shape1.Top = 0.8659722!
        Me.Shape1.Width = 10.51181!
        '
        'olbl_UketoriBefore
        '
        Me.olbl_UketoriBefore.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_UketoriBefore.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_UketoriBefore.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_UketoriBefore.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_UketoriBefore.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_UketoriBefore.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_UketoriBefore.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_UketoriBefore.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_UketoriBefore.Height = 0.1569444!
        Me.olbl_UketoriBefore.HyperLink = Nothing
        Me.olbl_UketoriBefore.Left = 0.0!
        Me.olbl_UketoriBefore.MultiLine = False
        Me.olbl_UketoriBefore.Name = "olbl_UketoriBefore"
        Me.olbl_UketoriBefore.Style = "text-align: center; font-family: 'ＭＳ ゴシック'; "
        Me.olbl_UketoriBefore.Text = "受取人名（訂正前）"
        Me.olbl_UketoriBefore.Top = 0.9451389!
        Me.olbl_UketoriBefore.Width = 2.165278!
        '
        'olbl_UketoriAfter
        '
        Me.olbl_UketoriAfter.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_UketoriAfter.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_UketoriAfter.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_UketoriAfter.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_UketoriAfter.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_UketoriAfter.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_UketoriAfter.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_UketoriAfter.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_UketoriAfter.Height = 0.1576389!
        Me.olbl_UketoriAfter.HyperLink = Nothing
        Me.olbl_UketoriAfter.Left = 0.0!
        Me.olbl_UketoriAfter.MultiLine = False
        Me.olbl_UketoriAfter.Name = "olbl_UketoriAfter"
        Me.olbl_UketoriAfter.Style = "text-align: center; font-family: 'ＭＳ ゴシック'; "
        Me.olbl_UketoriAfter.Text = "受取人名（訂正後）"
        Me.olbl_UketoriAfter.Top = 1.102083!
        Me.olbl_UketoriAfter.Width = 2.165278!
        '
        'olbl_GinkouBefore
        '
        Me.olbl_GinkouBefore.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_GinkouBefore.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_GinkouBefore.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_GinkouBefore.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_GinkouBefore.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_GinkouBefore.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_GinkouBefore.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_GinkouBefore.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_GinkouBefore.Height = 0.1569444!
        Me.olbl_GinkouBefore.HyperLink = Nothing
        Me.olbl_GinkouBefore.Left = 2.165278!
        Me.olbl_GinkouBefore.MultiLine = False
        Me.olbl_GinkouBefore.Name = "olbl_GinkouBefore"
        Me.olbl_GinkouBefore.Style = "text-align: center; font-family: 'ＭＳ ゴシック'; "
        Me.olbl_GinkouBefore.Text = "銀行（訂正前）"
        Me.olbl_GinkouBefore.Top = 0.9451389!
        Me.olbl_GinkouBefore.Width = 1.141667!
        '
        'olbl_GinkouAfter
        '
        Me.olbl_GinkouAfter.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_GinkouAfter.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_GinkouAfter.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_GinkouAfter.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_GinkouAfter.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_GinkouAfter.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_GinkouAfter.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_GinkouAfter.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_GinkouAfter.Height = 0.1576389!
        Me.olbl_GinkouAfter.HyperLink = Nothing
        Me.olbl_GinkouAfter.Left = 2.165278!
        Me.olbl_GinkouAfter.MultiLine = False
        Me.olbl_GinkouAfter.Name = "olbl_GinkouAfter"
        Me.olbl_GinkouAfter.Style = "text-align: center; font-family: 'ＭＳ ゴシック'; "
        Me.olbl_GinkouAfter.Text = "銀行（訂正後）"
        Me.olbl_GinkouAfter.Top = 1.102083!
        Me.olbl_GinkouAfter.Width = 1.141667!
        '
        'olbl_ShitenBefore
        '
        Me.olbl_ShitenBefore.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_ShitenBefore.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_ShitenBefore.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_ShitenBefore.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_ShitenBefore.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_ShitenBefore.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_ShitenBefore.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_ShitenBefore.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_ShitenBefore.Height = 0.1569444!
        Me.olbl_ShitenBefore.HyperLink = Nothing
        Me.olbl_ShitenBefore.Left = 3.346528!
        Me.olbl_ShitenBefore.MultiLine = False
        Me.olbl_ShitenBefore.Name = "olbl_ShitenBefore"
        Me.olbl_ShitenBefore.Style = "text-align: center; font-family: 'ＭＳ ゴシック'; "
        Me.olbl_ShitenBefore.Text = "支店（訂正前）"
        Me.olbl_ShitenBefore.Top = 0.9451389!
        Me.olbl_ShitenBefore.Width = 1.141667!
        '
        'olbl_ShitenAfter
        '
        Me.olbl_ShitenAfter.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_ShitenAfter.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_ShitenAfter.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_ShitenAfter.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_ShitenAfter.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_ShitenAfter.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_ShitenAfter.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_ShitenAfter.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_ShitenAfter.Height = 0.1576389!
        Me.olbl_ShitenAfter.HyperLink = Nothing
        Me.olbl_ShitenAfter.Left = 3.346528!
        Me.olbl_ShitenAfter.MultiLine = False
        Me.olbl_ShitenAfter.Name = "olbl_ShitenAfter"
        Me.olbl_ShitenAfter.Style = "text-align: center; font-family: 'ＭＳ ゴシック'; "
        Me.olbl_ShitenAfter.Text = "支店（訂正後）"
        Me.olbl_ShitenAfter.Top = 1.102083!
        Me.olbl_ShitenAfter.Width = 1.141667!
        '
        'olbl_KamokuBefore
        '
        Me.olbl_KamokuBefore.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_KamokuBefore.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_KamokuBefore.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_KamokuBefore.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_KamokuBefore.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_KamokuBefore.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_KamokuBefore.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_KamokuBefore.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_KamokuBefore.Height = 0.15625!
        Me.olbl_KamokuBefore.HyperLink = Nothing
        Me.olbl_KamokuBefore.Left = 4.489583!
        Me.olbl_KamokuBefore.MultiLine = False
        Me.olbl_KamokuBefore.Name = "olbl_KamokuBefore"
        Me.olbl_KamokuBefore.Style = "text-align: center; font-family: 'ＭＳ ゴシック'; "
        Me.olbl_KamokuBefore.Text = "科目(前)"
        Me.olbl_KamokuBefore.Top = 0.9479167!
        Me.olbl_KamokuBefore.Width = 0.59375!
        '
        'olbl_KamokuAfter
        '
        Me.olbl_KamokuAfter.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_KamokuAfter.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_KamokuAfter.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_KamokuAfter.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_KamokuAfter.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_KamokuAfter.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_KamokuAfter.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_KamokuAfter.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_KamokuAfter.Height = 0.15625!
        Me.olbl_KamokuAfter.HyperLink = Nothing
        Me.olbl_KamokuAfter.Left = 4.489583!
        Me.olbl_KamokuAfter.MultiLine = False
        Me.olbl_KamokuAfter.Name = "olbl_KamokuAfter"
        Me.olbl_KamokuAfter.Style = "text-align: center; font-family: 'ＭＳ ゴシック'; "
        Me.olbl_KamokuAfter.Text = "科目(後)"
        Me.olbl_KamokuAfter.Top = 1.104167!
        Me.olbl_KamokuAfter.Width = 0.59375!
        '
        'olbl_KouzaNumBefore
        '
        Me.olbl_KouzaNumBefore.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_KouzaNumBefore.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_KouzaNumBefore.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_KouzaNumBefore.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_KouzaNumBefore.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_KouzaNumBefore.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_KouzaNumBefore.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_KouzaNumBefore.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_KouzaNumBefore.Height = 0.1569444!
        Me.olbl_KouzaNumBefore.HyperLink = Nothing
        Me.olbl_KouzaNumBefore.Left = 5.157639!
        Me.olbl_KouzaNumBefore.MultiLine = False
        Me.olbl_KouzaNumBefore.Name = "olbl_KouzaNumBefore"
        Me.olbl_KouzaNumBefore.Style = "text-align: center; font-family: 'ＭＳ ゴシック'; "
        Me.olbl_KouzaNumBefore.Text = "口座番号(前)"
        Me.olbl_KouzaNumBefore.Top = 0.9451389!
        Me.olbl_KouzaNumBefore.Width = 0.9055555!
        '
        'olbl_KouzaNumAfter
        '
        Me.olbl_KouzaNumAfter.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_KouzaNumAfter.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_KouzaNumAfter.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_KouzaNumAfter.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_KouzaNumAfter.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_KouzaNumAfter.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_KouzaNumAfter.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_KouzaNumAfter.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_KouzaNumAfter.Height = 0.1576389!
        Me.olbl_KouzaNumAfter.HyperLink = Nothing
        Me.olbl_KouzaNumAfter.Left = 5.157639!
        Me.olbl_KouzaNumAfter.MultiLine = False
        Me.olbl_KouzaNumAfter.Name = "olbl_KouzaNumAfter"
        Me.olbl_KouzaNumAfter.Style = "text-align: center; font-family: 'ＭＳ ゴシック'; "
        Me.olbl_KouzaNumAfter.Text = "口座番号(後)"
        Me.olbl_KouzaNumAfter.Top = 1.102083!
        Me.olbl_KouzaNumAfter.Width = 0.9055555!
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
        Me.olbl_FurikomiKin.Height = 0.1569444!
        Me.olbl_FurikomiKin.HyperLink = Nothing
        Me.olbl_FurikomiKin.Left = 6.063194!
        Me.olbl_FurikomiKin.MultiLine = False
        Me.olbl_FurikomiKin.Name = "olbl_FurikomiKin"
        Me.olbl_FurikomiKin.Style = "text-align: center; font-family: 'ＭＳ ゴシック'; "
        Me.olbl_FurikomiKin.Text = "振込金額"
        Me.olbl_FurikomiKin.Top = 0.9451389!
        Me.olbl_FurikomiKin.Width = 1.180556!
        '
        'olbl_UketoriNum
        '
        Me.olbl_UketoriNum.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_UketoriNum.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_UketoriNum.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_UketoriNum.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_UketoriNum.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_UketoriNum.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_UketoriNum.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_UketoriNum.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_UketoriNum.Height = 0.1569444!
        Me.olbl_UketoriNum.HyperLink = Nothing
        Me.olbl_UketoriNum.Left = 7.283333!
        Me.olbl_UketoriNum.MultiLine = False
        Me.olbl_UketoriNum.Name = "olbl_UketoriNum"
        Me.olbl_UketoriNum.Style = "text-align: center; font-family: 'ＭＳ ゴシック'; "
        Me.olbl_UketoriNum.Text = "受取人番号１、２"
        Me.olbl_UketoriNum.Top = 0.9451389!
        Me.olbl_UketoriNum.Width = 1.575!
        '
        'olbl_FunouJiyu
        '
        Me.olbl_FunouJiyu.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_FunouJiyu.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_FunouJiyu.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_FunouJiyu.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_FunouJiyu.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_FunouJiyu.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_FunouJiyu.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_FunouJiyu.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_FunouJiyu.Height = 0.1569444!
        Me.olbl_FunouJiyu.HyperLink = Nothing
        Me.olbl_FunouJiyu.Left = 8.936806!
        Me.olbl_FunouJiyu.MultiLine = False
        Me.olbl_FunouJiyu.Name = "olbl_FunouJiyu"
        Me.olbl_FunouJiyu.Style = "text-align: center; font-family: 'ＭＳ ゴシック'; "
        Me.olbl_FunouJiyu.Text = "振込不能事由"
        Me.olbl_FunouJiyu.Top = 0.9451389!
        Me.olbl_FunouJiyu.Width = 0.9847222!
        '
        'olbl_Syori
        '
        Me.olbl_Syori.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_Syori.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Syori.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_Syori.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Syori.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_Syori.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Syori.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_Syori.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Syori.Height = 0.1569444!
        Me.olbl_Syori.HyperLink = Nothing
        Me.olbl_Syori.Left = 9.960417!
        Me.olbl_Syori.MultiLine = False
        Me.olbl_Syori.Name = "olbl_Syori"
        Me.olbl_Syori.Style = "text-align: center; font-family: 'ＭＳ ゴシック'; "
        Me.olbl_Syori.Text = "処理"
        Me.olbl_Syori.Top = 0.9451389!
        Me.olbl_Syori.Width = 0.5513889!
        '
        'olbl_FurikomiBi
        '
        Me.olbl_FurikomiBi.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_FurikomiBi.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_FurikomiBi.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_FurikomiBi.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_FurikomiBi.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_FurikomiBi.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_FurikomiBi.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_FurikomiBi.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_FurikomiBi.Height = 0.1576389!
        Me.olbl_FurikomiBi.HyperLink = Nothing
        Me.olbl_FurikomiBi.Left = 9.960417!
        Me.olbl_FurikomiBi.MultiLine = False
        Me.olbl_FurikomiBi.Name = "olbl_FurikomiBi"
        Me.olbl_FurikomiBi.Style = "text-align: center; font-family: 'ＭＳ ゴシック'; "
        Me.olbl_FurikomiBi.Text = "振込日"
        Me.olbl_FurikomiBi.Top = 1.102083!
        Me.olbl_FurikomiBi.Width = 0.5513889!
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
        Me.Line1.Height = 0.4333338!
        Me.Line1.Left = 2.165278!
        Me.Line1.LineWeight = 1.0!
        Me.Line1.Name = "Line1"
        Me.Line1.Top = 0.8659722!
        Me.Line1.Width = 0.0!
        Me.Line1.X1 = 2.165278!
        Me.Line1.X2 = 2.165278!
        Me.Line1.Y1 = 0.8659722!
        Me.Line1.Y2 = 1.299306!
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
        Me.Line2.Height = 0.4333338!
        Me.Line2.Left = 3.306944!
        Me.Line2.LineWeight = 1.0!
        Me.Line2.Name = "Line2"
        Me.Line2.Top = 0.8659722!
        Me.Line2.Width = 0.0!
        Me.Line2.X1 = 3.306944!
        Me.Line2.X2 = 3.306944!
        Me.Line2.Y1 = 0.8659722!
        Me.Line2.Y2 = 1.299306!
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
        Me.Line3.Height = 0.4333338!
        Me.Line3.Left = 4.448611!
        Me.Line3.LineWeight = 1.0!
        Me.Line3.Name = "Line3"
        Me.Line3.Top = 0.8659722!
        Me.Line3.Width = 0.0!
        Me.Line3.X1 = 4.448611!
        Me.Line3.X2 = 4.448611!
        Me.Line3.Y1 = 0.8659722!
        Me.Line3.Y2 = 1.299306!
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
        Me.Line4.Height = 0.4333338!
        Me.Line4.Left = 5.118055!
        Me.Line4.LineWeight = 1.0!
        Me.Line4.Name = "Line4"
        Me.Line4.Top = 0.8659722!
        Me.Line4.Width = 0.0!
        Me.Line4.X1 = 5.118055!
        Me.Line4.X2 = 5.118055!
        Me.Line4.Y1 = 0.8659722!
        Me.Line4.Y2 = 1.299306!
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
        Me.Line5.Height = 0.4333338!
        Me.Line5.Left = 6.023611!
        Me.Line5.LineWeight = 1.0!
        Me.Line5.Name = "Line5"
        Me.Line5.Top = 0.8659722!
        Me.Line5.Width = 0.0!
        Me.Line5.X1 = 6.023611!
        Me.Line5.X2 = 6.023611!
        Me.Line5.Y1 = 0.8659722!
        Me.Line5.Y2 = 1.299306!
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
        Me.Line6.Height = 0.4333338!
        Me.Line6.Left = 7.24375!
        Me.Line6.LineWeight = 1.0!
        Me.Line6.Name = "Line6"
        Me.Line6.Top = 0.8659722!
        Me.Line6.Width = 0.0!
        Me.Line6.X1 = 7.24375!
        Me.Line6.X2 = 7.24375!
        Me.Line6.Y1 = 0.8659722!
        Me.Line6.Y2 = 1.299306!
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
        Me.Line7.Height = 0.4333338!
        Me.Line7.Left = 8.897917!
        Me.Line7.LineWeight = 1.0!
        Me.Line7.Name = "Line7"
        Me.Line7.Top = 0.8659722!
        Me.Line7.Width = 0.0!
        Me.Line7.X1 = 8.897917!
        Me.Line7.X2 = 8.897917!
        Me.Line7.Y1 = 0.8659722!
        Me.Line7.Y2 = 1.299306!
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
        Me.Line8.Height = 0.4333338!
        Me.Line8.Left = 9.960417!
        Me.Line8.LineWeight = 1.0!
        Me.Line8.Name = "Line8"
        Me.Line8.Top = 0.8659722!
        Me.Line8.Width = 0.0!
        Me.Line8.X1 = 9.960417!
        Me.Line8.X2 = 9.960417!
        Me.Line8.Y1 = 0.8659722!
        Me.Line8.Y2 = 1.299306!
        '
        'otxt_GinkouCode
        '
        Me.otxt_GinkouCode.Border.BottomColor = System.Drawing.Color.Black
        Me.otxt_GinkouCode.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_GinkouCode.Border.LeftColor = System.Drawing.Color.Black
        Me.otxt_GinkouCode.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_GinkouCode.Border.RightColor = System.Drawing.Color.Black
        Me.otxt_GinkouCode.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_GinkouCode.Border.TopColor = System.Drawing.Color.Black
        Me.otxt_GinkouCode.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_GinkouCode.CanGrow = False
        Me.otxt_GinkouCode.DataField = "仕向銀行コード"
        Me.otxt_GinkouCode.Height = 0.1569444!
        Me.otxt_GinkouCode.Left = 1.023611!
        Me.otxt_GinkouCode.MultiLine = False
        Me.otxt_GinkouCode.Name = "otxt_GinkouCode"
        Me.otxt_GinkouCode.Style = "font-family: 'ＭＳ ゴシック'; white-space: nowrap; "
        Me.otxt_GinkouCode.Text = "1234"
        Me.otxt_GinkouCode.Top = 0.4333333!
        Me.otxt_GinkouCode.Width = 0.3541667!
        '
        'otxt_Ginkou
        '
        Me.otxt_Ginkou.Border.BottomColor = System.Drawing.Color.Black
        Me.otxt_Ginkou.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Ginkou.Border.LeftColor = System.Drawing.Color.Black
        Me.otxt_Ginkou.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Ginkou.Border.RightColor = System.Drawing.Color.Black
        Me.otxt_Ginkou.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Ginkou.Border.TopColor = System.Drawing.Color.Black
        Me.otxt_Ginkou.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Ginkou.CanGrow = False
        Me.otxt_Ginkou.DataField = "仕向銀行名カナ"
        Me.otxt_Ginkou.Height = 0.1569444!
        Me.otxt_Ginkou.Left = 1.377778!
        Me.otxt_Ginkou.MultiLine = False
        Me.otxt_Ginkou.Name = "otxt_Ginkou"
        Me.otxt_Ginkou.Style = "font-family: 'ＭＳ ゴシック'; white-space: nowrap; "
        Me.otxt_Ginkou.Text = "123456789012345"
        Me.otxt_Ginkou.Top = 0.4333333!
        Me.otxt_Ginkou.Width = 1.18125!
        '
        'otxt_ShitenCode
        '
        Me.otxt_ShitenCode.Border.BottomColor = System.Drawing.Color.Black
        Me.otxt_ShitenCode.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_ShitenCode.Border.LeftColor = System.Drawing.Color.Black
        Me.otxt_ShitenCode.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_ShitenCode.Border.RightColor = System.Drawing.Color.Black
        Me.otxt_ShitenCode.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_ShitenCode.Border.TopColor = System.Drawing.Color.Black
        Me.otxt_ShitenCode.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_ShitenCode.CanGrow = False
        Me.otxt_ShitenCode.DataField = "仕向支店コード"
        Me.otxt_ShitenCode.Height = 0.1576389!
        Me.otxt_ShitenCode.Left = 2.6375!
        Me.otxt_ShitenCode.MultiLine = False
        Me.otxt_ShitenCode.Name = "otxt_ShitenCode"
        Me.otxt_ShitenCode.Style = "font-family: 'ＭＳ ゴシック'; white-space: nowrap; "
        Me.otxt_ShitenCode.Text = "1234"
        Me.otxt_ShitenCode.Top = 0.4333333!
        Me.otxt_ShitenCode.Width = 0.3548611!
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
        Me.otxt_Shiten.CanGrow = False
        Me.otxt_Shiten.DataField = "仕向支店名カナ"
        Me.otxt_Shiten.Height = 0.1576389!
        Me.otxt_Shiten.Left = 2.992361!
        Me.otxt_Shiten.MultiLine = False
        Me.otxt_Shiten.Name = "otxt_Shiten"
        Me.otxt_Shiten.Style = "font-family: 'ＭＳ ゴシック'; white-space: nowrap; "
        Me.otxt_Shiten.Text = "123456789012345"
        Me.otxt_Shiten.Top = 0.4333333!
        Me.otxt_Shiten.Width = 1.180556!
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
        Me.otxt_Irai.CanGrow = False
        Me.otxt_Irai.DataField = "依頼人名カナ"
        Me.otxt_Irai.Height = 0.1576389!
        Me.otxt_Irai.Left = 1.023611!
        Me.otxt_Irai.MultiLine = False
        Me.otxt_Irai.Name = "otxt_Irai"
        Me.otxt_Irai.Style = "font-family: 'ＭＳ ゴシック'; white-space: nowrap; "
        Me.otxt_Irai.Text = "Field1"
        Me.otxt_Irai.Top = 0.6694444!
        Me.otxt_Irai.Width = 3.070833!
        '
        'otxt_Kamoku
        '
        Me.otxt_Kamoku.Border.BottomColor = System.Drawing.Color.Black
        Me.otxt_Kamoku.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Kamoku.Border.LeftColor = System.Drawing.Color.Black
        Me.otxt_Kamoku.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Kamoku.Border.RightColor = System.Drawing.Color.Black
        Me.otxt_Kamoku.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Kamoku.Border.TopColor = System.Drawing.Color.Black
        Me.otxt_Kamoku.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Kamoku.CanGrow = False
        Me.otxt_Kamoku.DataField = "CSらくらく科目.内容"
        Me.otxt_Kamoku.Height = 0.1569444!
        Me.otxt_Kamoku.Left = 4.2125!
        Me.otxt_Kamoku.MultiLine = False
        Me.otxt_Kamoku.Name = "otxt_Kamoku"
        Me.otxt_Kamoku.Style = "font-family: 'ＭＳ ゴシック'; white-space: nowrap; "
        Me.otxt_Kamoku.Text = "預金種目"
        Me.otxt_Kamoku.Top = 0.4333333!
        Me.otxt_Kamoku.Width = 0.5909722!
        '
        'otxt_KozaNum
        '
        Me.otxt_KozaNum.Border.BottomColor = System.Drawing.Color.Black
        Me.otxt_KozaNum.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_KozaNum.Border.LeftColor = System.Drawing.Color.Black
        Me.otxt_KozaNum.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_KozaNum.Border.RightColor = System.Drawing.Color.Black
        Me.otxt_KozaNum.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_KozaNum.Border.TopColor = System.Drawing.Color.Black
        Me.otxt_KozaNum.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_KozaNum.CanGrow = False
        Me.otxt_KozaNum.DataField = "仕向口座番号"
        Me.otxt_KozaNum.Height = 0.1569444!
        Me.otxt_KozaNum.Left = 4.881945!
        Me.otxt_KozaNum.MultiLine = False
        Me.otxt_KozaNum.Name = "otxt_KozaNum"
        Me.otxt_KozaNum.Style = "font-family: 'ＭＳ ゴシック'; white-space: nowrap; "
        Me.otxt_KozaNum.Text = "Field1"
        Me.otxt_KozaNum.Top = 0.4333333!
        Me.otxt_KozaNum.Width = 0.9055555!
        '
        'otxt_KaisyaCode
        '
        Me.otxt_KaisyaCode.Border.BottomColor = System.Drawing.Color.Black
        Me.otxt_KaisyaCode.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_KaisyaCode.Border.LeftColor = System.Drawing.Color.Black
        Me.otxt_KaisyaCode.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_KaisyaCode.Border.RightColor = System.Drawing.Color.Black
        Me.otxt_KaisyaCode.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_KaisyaCode.Border.TopColor = System.Drawing.Color.Black
        Me.otxt_KaisyaCode.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_KaisyaCode.CanGrow = False
        Me.otxt_KaisyaCode.DataField = "依頼人コード"
        Me.otxt_KaisyaCode.Height = 0.1576389!
        Me.otxt_KaisyaCode.Left = 5.196528!
        Me.otxt_KaisyaCode.MultiLine = False
        Me.otxt_KaisyaCode.Name = "otxt_KaisyaCode"
        Me.otxt_KaisyaCode.Style = "font-family: 'ＭＳ ゴシック'; white-space: nowrap; "
        Me.otxt_KaisyaCode.Text = "Field1"
        Me.otxt_KaisyaCode.Top = 0.6694444!
        Me.otxt_KaisyaCode.Width = 1.456944!
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Shape3, Me.olbl_MeisaiKen, Me.olbl_GoukeiKin, Me.otxt_MeisaiKen, Me.otxt_GoukeiKin})
        Me.PageFooter.Height = 0.375!
        Me.PageFooter.Name = "PageFooter"
        '
        'Shape3
        '
        Me.Shape3.Border.BottomColor = System.Drawing.Color.Black
        Me.Shape3.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Shape3.Border.LeftColor = System.Drawing.Color.Black
        Me.Shape3.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Shape3.Border.RightColor = System.Drawing.Color.Black
        Me.Shape3.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Shape3.Border.TopColor = System.Drawing.Color.Black
        Me.Shape3.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Shape3.Height = 0.3145833!
        Me.Shape3.Left = 0.0!
        Me.Shape3.Name = "Shape3"
        Me.Shape3.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!)
        Me.Shape3.Top = 0.03958333!
        Me.Shape3.Width = 10.51181!
        '
        'olbl_MeisaiKen
        '
        Me.olbl_MeisaiKen.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_MeisaiKen.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_MeisaiKen.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_MeisaiKen.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_MeisaiKen.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_MeisaiKen.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_MeisaiKen.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_MeisaiKen.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_MeisaiKen.Height = 0.1576389!
        Me.olbl_MeisaiKen.HyperLink = Nothing
        Me.olbl_MeisaiKen.Left = 0.1180556!
        Me.olbl_MeisaiKen.Name = "olbl_MeisaiKen"
        Me.olbl_MeisaiKen.Style = "font-family: 'ＭＳ ゴシック'; "
        Me.olbl_MeisaiKen.Text = "[合計情報]　　　明細件数"
        Me.olbl_MeisaiKen.Top = 0.1180556!
        Me.olbl_MeisaiKen.Width = 1.732639!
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
        Me.olbl_GoukeiKin.Height = 0.1576389!
        Me.olbl_GoukeiKin.HyperLink = Nothing
        Me.olbl_GoukeiKin.Left = 3.386111!
        Me.olbl_GoukeiKin.Name = "olbl_GoukeiKin"
        Me.olbl_GoukeiKin.Style = "font-family: 'ＭＳ ゴシック'; "
        Me.olbl_GoukeiKin.Text = "合計金額"
        Me.olbl_GoukeiKin.Top = 0.1180556!
        Me.olbl_GoukeiKin.Width = 0.5902778!
        '
        'otxt_MeisaiKen
        '
        Me.otxt_MeisaiKen.Border.BottomColor = System.Drawing.Color.Black
        Me.otxt_MeisaiKen.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_MeisaiKen.Border.LeftColor = System.Drawing.Color.Black
        Me.otxt_MeisaiKen.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_MeisaiKen.Border.RightColor = System.Drawing.Color.Black
        Me.otxt_MeisaiKen.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_MeisaiKen.Border.TopColor = System.Drawing.Color.Black
        Me.otxt_MeisaiKen.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_MeisaiKen.DataField = "合計件数"
        Me.otxt_MeisaiKen.Height = 0.1576389!
        Me.otxt_MeisaiKen.Left = 1.850694!
        Me.otxt_MeisaiKen.Name = "otxt_MeisaiKen"
        Me.otxt_MeisaiKen.Style = "text-align: right; font-family: 'ＭＳ ゴシック'; white-space: nowrap; "
        Me.otxt_MeisaiKen.Text = "123,456,789,012件"
        Me.otxt_MeisaiKen.Top = 0.1180556!
        Me.otxt_MeisaiKen.Width = 1.298611!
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
        Me.otxt_GoukeiKin.DistinctField = """振込金額"""
        Me.otxt_GoukeiKin.Height = 0.1576389!
        Me.otxt_GoukeiKin.Left = 4.134028!
        Me.otxt_GoukeiKin.Name = "otxt_GoukeiKin"
        Me.otxt_GoukeiKin.Style = "text-align: right; font-family: 'ＭＳ ゴシック'; white-space: nowrap; "
        Me.otxt_GoukeiKin.SummaryGroup = "GroupHeaderDmy"
        Me.otxt_GoukeiKin.SummaryType = GrapeCity.ActiveReports.SectionReportModel.SummaryType.PageTotal
        Me.otxt_GoukeiKin.Text = "123,456,789,012,345円"
        Me.otxt_GoukeiKin.Top = 0.1180556!
        Me.otxt_GoukeiKin.Width = 1.535417!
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
        Me.GroupFooterDmy.Height = 0.21875!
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
        Me.olbl_PrintEnd.Height = 0.1972222!
        Me.olbl_PrintEnd.HyperLink = Nothing
        Me.olbl_PrintEnd.Left = 8.612205!
        Me.olbl_PrintEnd.MultiLine = False
        Me.olbl_PrintEnd.Name = "olbl_PrintEnd"
        Me.olbl_PrintEnd.Style = "text-align: right; font-family: 'ＭＳ ゴシック'; "
        Me.olbl_PrintEnd.Text = "＊＊＊ プリント終了 ＊＊＊"
        Me.olbl_PrintEnd.Top = 0.0!
        Me.olbl_PrintEnd.Width = 1.889583!
        '
        'AR_IR001
        '
        Me.MasterReport = False
        Me.PageSettings.Margins.Bottom = 0.5902778!
        Me.PageSettings.Margins.Left = 0.5902778!
        Me.PageSettings.Margins.Right = 0.0!
        Me.PageSettings.Margins.Top = 0.7875!
        Me.PageSettings.PaperHeight = 11.69!
        Me.PageSettings.PaperWidth = 8.27!
        Me.PrintWidth = 10.54167!
        Me.ScriptLanguage = "VB.NET"
        Me.Sections.Add(Me.PageHeader)
        Me.Sections.Add(Me.GroupHeaderDmy)
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.GroupFooterDmy)
        Me.Sections.Add(Me.PageFooter)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule(resources.GetString("$this.StyleSheet"), "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: 'inherit'; font-style: inherit; font-variant: inherit; font-weight: bo" & _
                        "ld; font-size: 16pt; font-size-adjust: inherit; font-stretch: inherit; ", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: 'Times New Roman'; font-style: italic; font-variant: inherit; font-weig" & _
                        "ht: bold; font-size: 14pt; font-size-adjust: inherit; font-stretch: inherit; ", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: 'inherit'; font-style: inherit; font-variant: inherit; font-weight: bo" & _
                        "ld; font-size: 13pt; font-size-adjust: inherit; font-stretch: inherit; ", "Heading3", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("", "Heading4", "Normal"))
        CType(Me.otxt_UketoriBefore, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_UketoriAfter, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_GinkouNumBefore, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_GinkouNumAfter, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_GinkouBefore, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_GinkouAfter, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_ShitenNumBefore, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_ShitenNumAfter, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_ShitenBefore, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_ShitenAfter, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_KamokuBefore, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_KamokuAfter, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_FurikomiKin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_Uketori1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_Uketori2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_FunouJiyu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_Syori, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_FurikomiBi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_KozaNumBefore, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_KozaNumAfter, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_Title, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_001, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_PrintDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_CurPage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_TotalPage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_PageCount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_Kouza, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_Irai, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_KaisyaCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_UketoriBefore, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_UketoriAfter, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_GinkouBefore, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_GinkouAfter, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_ShitenBefore, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_ShitenAfter, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_KamokuBefore, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_KamokuAfter, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_KouzaNumBefore, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_KouzaNumAfter, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_FurikomiKin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_UketoriNum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_FunouJiyu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_Syori, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_FurikomiBi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_GinkouCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_Ginkou, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_ShitenCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_Shiten, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_Irai, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_Kamoku, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_KozaNum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_KaisyaCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_MeisaiKen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_GoukeiKin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_MeisaiKen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_GoukeiKin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_PrintEnd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

End Class
