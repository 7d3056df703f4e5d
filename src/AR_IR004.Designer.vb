Partial Public Class AR_IR004
    Inherits GrapeCity.ActiveReports.SectionReport

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AR_IR004))
        Me.Detail = New GrapeCity.ActiveReports.SectionReportModel.Detail
        Me.otxt_UketoriBefore = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.Line9 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.otxt_GinkouNumBefore = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.otxt_GinkouBefore = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.otxt_ShitenNumBefore = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.otxt_ShitenBefore = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.Line11 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.otxt_KamokuBefore = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.otxt_FurikomiKin = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.otxt_Uketori1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.Line13 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.Line14 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.otxt_Uketori2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.Line15 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.otxt_FunouJiyu = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.otxt_Syori = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.Line16 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.Line17 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.Line18 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.Line19 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.otxt_KozaNumBefore = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.Line20 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.Line27 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.Line23 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.otxt_TousyoKaisyaCode = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.otxt_TousyoFurikomiBi = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.otxt_NyukinBi = New GrapeCity.ActiveReports.SectionReportModel.TextBox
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
        Me.olbl_GinkouBefore = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.olbl_ShitenBefore = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.olbl_KamokuBefore = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.olbl_KouzaNumBefore = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.olbl_FurikomiKin = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.olbl_UketoriNum = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.olbl_FunouJiyu = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.olbl_Syori = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.Line1 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.Line3 = New GrapeCity.ActiveReports.SectionReportModel.Line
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
        Me.Line25 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.Line26 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.Label4 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.Label5 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.Label6 = New GrapeCity.ActiveReports.SectionReportModel.Label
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
        CType(Me.otxt_GinkouNumBefore, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_GinkouBefore, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_ShitenNumBefore, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_ShitenBefore, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_KamokuBefore, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_FurikomiKin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_Uketori1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_Uketori2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_FunouJiyu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_Syori, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_KozaNumBefore, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_TousyoKaisyaCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_TousyoFurikomiBi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_NyukinBi, System.ComponentModel.ISupportInitialize).BeginInit()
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
        CType(Me.olbl_GinkouBefore, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_ShitenBefore, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_KamokuBefore, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_KouzaNumBefore, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_FurikomiKin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_UketoriNum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_FunouJiyu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_Syori, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_GinkouCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_Ginkou, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_ShitenCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_Shiten, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_Irai, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_Kamoku, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_KozaNum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_KaisyaCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_MeisaiKen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_GoukeiKin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_MeisaiKen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_GoukeiKin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_PrintEnd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.CanGrow = False
        Me.Detail.ColumnSpacing = 0.0!
        Me.Detail.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.otxt_UketoriBefore, Me.Line9, Me.otxt_GinkouNumBefore, Me.otxt_GinkouBefore, Me.otxt_ShitenNumBefore, Me.otxt_ShitenBefore, Me.Line11, Me.otxt_KamokuBefore, Me.otxt_FurikomiKin, Me.otxt_Uketori1, Me.Line13, Me.Line14, Me.otxt_Uketori2, Me.Line15, Me.otxt_FunouJiyu, Me.otxt_Syori, Me.Line16, Me.Line17, Me.Line18, Me.Line19, Me.otxt_KozaNumBefore, Me.Line20, Me.Line27, Me.Line23, Me.otxt_TousyoKaisyaCode, Me.otxt_TousyoFurikomiBi, Me.otxt_NyukinBi})
        Me.Detail.Height = 0.352!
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
        Me.otxt_UketoriBefore.Left = 0!
        Me.otxt_UketoriBefore.MultiLine = False
        Me.otxt_UketoriBefore.Name = "otxt_UketoriBefore"
        Me.otxt_UketoriBefore.Style = "font-family: 'ＭＳ ゴシック'; white-space: nowrap; "
        Me.otxt_UketoriBefore.Text = "123456789112345678921234567893"
        Me.otxt_UketoriBefore.Top = 0.03472222!
        Me.otxt_UketoriBefore.Width = 2.165278!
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
        Me.Line9.Height = 0.3506944!
        Me.Line9.Left = 2.24375!
        Me.Line9.LineWeight = 1.0!
        Me.Line9.Name = "Line9"
        Me.Line9.Top = 0.0!
        Me.Line9.Width = 0.0!
        Me.Line9.X1 = 2.24375!
        Me.Line9.X2 = 2.24375!
        Me.Line9.Y1 = 0.0!
        Me.Line9.Y2 = 0.3506944!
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
        Me.otxt_GinkouNumBefore.Height = 0.1569444!
        Me.otxt_GinkouNumBefore.Left = 2.283333!
        Me.otxt_GinkouNumBefore.MultiLine = False
        Me.otxt_GinkouNumBefore.Name = "otxt_GinkouNumBefore"
        Me.otxt_GinkouNumBefore.Style = "font-family: 'ＭＳ ゴシック'; white-space: nowrap; "
        Me.otxt_GinkouNumBefore.Text = "1234"
        Me.otxt_GinkouNumBefore.Top = 0.03472222!
        Me.otxt_GinkouNumBefore.Width = 0.3152778!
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
        Me.otxt_GinkouBefore.Height = 0.1569444!
        Me.otxt_GinkouBefore.Left = 2.6375!
        Me.otxt_GinkouBefore.MultiLine = False
        Me.otxt_GinkouBefore.Name = "otxt_GinkouBefore"
        Me.otxt_GinkouBefore.Style = "font-family: 'ＭＳ ゴシック'; white-space: nowrap; "
        Me.otxt_GinkouBefore.Text = "123456789012345"
        Me.otxt_GinkouBefore.Top = 0.03472222!
        Me.otxt_GinkouBefore.Width = 1.102778!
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
        Me.otxt_ShitenNumBefore.Left = 2.283333!
        Me.otxt_ShitenNumBefore.MultiLine = False
        Me.otxt_ShitenNumBefore.Name = "otxt_ShitenNumBefore"
        Me.otxt_ShitenNumBefore.Style = "font-family: 'ＭＳ ゴシック'; white-space: nowrap; "
        Me.otxt_ShitenNumBefore.Text = "123"
        Me.otxt_ShitenNumBefore.Top = 0.1805556!
        Me.otxt_ShitenNumBefore.Width = 0.2756944!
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
        Me.otxt_ShitenBefore.Left = 2.6375!
        Me.otxt_ShitenBefore.MultiLine = False
        Me.otxt_ShitenBefore.Name = "otxt_ShitenBefore"
        Me.otxt_ShitenBefore.Style = "font-family: 'ＭＳ ゴシック'; white-space: nowrap; "
        Me.otxt_ShitenBefore.Text = "123456789012345"
        Me.otxt_ShitenBefore.Top = 0.1805556!
        Me.otxt_ShitenBefore.Width = 1.102778!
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
        Me.Line11.Height = 0.3506944!
        Me.Line11.Left = 3.779861!
        Me.Line11.LineWeight = 1.0!
        Me.Line11.Name = "Line11"
        Me.Line11.Top = 0.0!
        Me.Line11.Width = 0.0!
        Me.Line11.X1 = 3.779861!
        Me.Line11.X2 = 3.779861!
        Me.Line11.Y1 = 0.0!
        Me.Line11.Y2 = 0.3506944!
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
        Me.otxt_KamokuBefore.Height = 0.1569444!
        Me.otxt_KamokuBefore.Left = 3.81875!
        Me.otxt_KamokuBefore.MultiLine = False
        Me.otxt_KamokuBefore.Name = "otxt_KamokuBefore"
        Me.otxt_KamokuBefore.Style = "font-family: 'ＭＳ ゴシック'; white-space: nowrap; "
        Me.otxt_KamokuBefore.Text = "預金種目"
        Me.otxt_KamokuBefore.Top = 0.03472222!
        Me.otxt_KamokuBefore.Width = 0.5909722!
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
        Me.otxt_FurikomiKin.Height = 0.1569444!
        Me.otxt_FurikomiKin.Left = 4.409722!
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
        Me.otxt_Uketori1.Height = 0.1569444!
        Me.otxt_Uketori1.Left = 5.629861!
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
        Me.Line13.Height = 0.3506944!
        Me.Line13.Left = 5.590278!
        Me.Line13.LineWeight = 1.0!
        Me.Line13.Name = "Line13"
        Me.Line13.Top = 0.0!
        Me.Line13.Width = 0.0!
        Me.Line13.X1 = 5.590278!
        Me.Line13.X2 = 5.590278!
        Me.Line13.Y1 = 0.0!
        Me.Line13.Y2 = 0.3506944!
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
        Me.Line14.Height = 0.3506944!
        Me.Line14.Left = 6.417361!
        Me.Line14.LineWeight = 1.0!
        Me.Line14.Name = "Line14"
        Me.Line14.Top = 0.0!
        Me.Line14.Width = 0.0!
        Me.Line14.X1 = 6.417361!
        Me.Line14.X2 = 6.417361!
        Me.Line14.Y1 = 0.0!
        Me.Line14.Y2 = 0.3506944!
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
        Me.otxt_Uketori2.Height = 0.1569444!
        Me.otxt_Uketori2.Left = 6.456944!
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
        Me.Line15.Height = 0.3506944!
        Me.Line15.Left = 7.24375!
        Me.Line15.LineWeight = 1.0!
        Me.Line15.Name = "Line15"
        Me.Line15.Top = 0.0!
        Me.Line15.Width = 0.0!
        Me.Line15.X1 = 7.24375!
        Me.Line15.X2 = 7.24375!
        Me.Line15.Y1 = 0.0!
        Me.Line15.Y2 = 0.3506944!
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
        Me.otxt_FunouJiyu.Height = 0.1569444!
        Me.otxt_FunouJiyu.Left = 7.283333!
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
        Me.Line16.Height = 0.3506944!
        Me.Line16.Left = 8.346528!
        Me.Line16.LineWeight = 1.0!
        Me.Line16.Name = "Line16"
        Me.Line16.Top = 0.0!
        Me.Line16.Width = 0.0!
        Me.Line16.X1 = 8.346528!
        Me.Line16.X2 = 8.346528!
        Me.Line16.Y1 = 0.0!
        Me.Line16.Y2 = 0.3506944!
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
        Me.Line17.Height = 0.3507!
        Me.Line17.Left = 0.004!
        Me.Line17.LineWeight = 1.0!
        Me.Line17.Name = "Line17"
        Me.Line17.Top = 0.0!
        Me.Line17.Width = 0.0!
        Me.Line17.X1 = 0.004!
        Me.Line17.X2 = 0.004!
        Me.Line17.Y1 = 0.0!
        Me.Line17.Y2 = 0.3507!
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
        Me.Line19.Height = 0.3506944!
        Me.Line19.Left = 10.508!
        Me.Line19.LineWeight = 1.0!
        Me.Line19.Name = "Line19"
        Me.Line19.Top = 0.0!
        Me.Line19.Width = 0.0!
        Me.Line19.X1 = 10.508!
        Me.Line19.X2 = 10.508!
        Me.Line19.Y1 = 0.0!
        Me.Line19.Y2 = 0.3506944!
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
        Me.otxt_KozaNumBefore.Height = 0.1576389!
        Me.otxt_KozaNumBefore.Left = 3.81875!
        Me.otxt_KozaNumBefore.Name = "otxt_KozaNumBefore"
        Me.otxt_KozaNumBefore.Style = "text-align: right; font-family: 'ＭＳ ゴシック'; white-space: nowrap; "
        Me.otxt_KozaNumBefore.Text = "1234567"
        Me.otxt_KozaNumBefore.Top = 0.1805556!
        Me.otxt_KozaNumBefore.Width = 0.5513889!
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
        Me.Line20.Height = 0.3506944!
        Me.Line20.Left = 4.409722!
        Me.Line20.LineWeight = 1.0!
        Me.Line20.Name = "Line20"
        Me.Line20.Top = 0.0!
        Me.Line20.Width = 0.0!
        Me.Line20.X1 = 4.409722!
        Me.Line20.X2 = 4.409722!
        Me.Line20.Y1 = 0.0!
        Me.Line20.Y2 = 0.3506944!
        '
        'Line27
        '
        Me.Line27.Border.BottomColor = System.Drawing.Color.Black
        Me.Line27.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line27.Border.LeftColor = System.Drawing.Color.Black
        Me.Line27.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line27.Border.RightColor = System.Drawing.Color.Black
        Me.Line27.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line27.Border.TopColor = System.Drawing.Color.Black
        Me.Line27.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line27.Height = 0.3506944!
        Me.Line27.Left = 9.960417!
        Me.Line27.LineWeight = 1.0!
        Me.Line27.Name = "Line27"
        Me.Line27.Top = 0.0!
        Me.Line27.Width = 0.0!
        Me.Line27.X1 = 9.960417!
        Me.Line27.X2 = 9.960417!
        Me.Line27.Y1 = 0.0!
        Me.Line27.Y2 = 0.3506944!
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
        Me.Line23.Height = 0.35!
        Me.Line23.Left = 9.45!
        Me.Line23.LineWeight = 1.0!
        Me.Line23.Name = "Line23"
        Me.Line23.Top = 0.0!
        Me.Line23.Width = 0.0!
        Me.Line23.X1 = 9.45!
        Me.Line23.X2 = 9.45!
        Me.Line23.Y1 = 0.0!
        Me.Line23.Y2 = 0.35!
        '
        'otxt_TousyoKaisyaCode
        '
        Me.otxt_TousyoKaisyaCode.Border.BottomColor = System.Drawing.Color.Black
        Me.otxt_TousyoKaisyaCode.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_TousyoKaisyaCode.Border.LeftColor = System.Drawing.Color.Black
        Me.otxt_TousyoKaisyaCode.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_TousyoKaisyaCode.Border.RightColor = System.Drawing.Color.Black
        Me.otxt_TousyoKaisyaCode.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_TousyoKaisyaCode.Border.TopColor = System.Drawing.Color.Black
        Me.otxt_TousyoKaisyaCode.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_TousyoKaisyaCode.CanGrow = False
        Me.otxt_TousyoKaisyaCode.DataField = "当初会社コード"
        Me.otxt_TousyoKaisyaCode.Height = 0.1569444!
        Me.otxt_TousyoKaisyaCode.Left = 8.425!
        Me.otxt_TousyoKaisyaCode.MultiLine = False
        Me.otxt_TousyoKaisyaCode.Name = "otxt_TousyoKaisyaCode"
        Me.otxt_TousyoKaisyaCode.Style = "text-align: center; font-family: 'ＭＳ ゴシック'; white-space: nowrap; "
        Me.otxt_TousyoKaisyaCode.Text = "1234567890"
        Me.otxt_TousyoKaisyaCode.Top = 0.03472222!
        Me.otxt_TousyoKaisyaCode.Width = 1.023611!
        '
        'otxt_TousyoFurikomiBi
        '
        Me.otxt_TousyoFurikomiBi.Border.BottomColor = System.Drawing.Color.Black
        Me.otxt_TousyoFurikomiBi.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_TousyoFurikomiBi.Border.LeftColor = System.Drawing.Color.Black
        Me.otxt_TousyoFurikomiBi.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_TousyoFurikomiBi.Border.RightColor = System.Drawing.Color.Black
        Me.otxt_TousyoFurikomiBi.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_TousyoFurikomiBi.Border.TopColor = System.Drawing.Color.Black
        Me.otxt_TousyoFurikomiBi.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_TousyoFurikomiBi.CanGrow = False
        Me.otxt_TousyoFurikomiBi.DataField = "当初振込日"
        Me.otxt_TousyoFurikomiBi.Height = 0.1576389!
        Me.otxt_TousyoFurikomiBi.Left = 8.464583!
        Me.otxt_TousyoFurikomiBi.MultiLine = False
        Me.otxt_TousyoFurikomiBi.Name = "otxt_TousyoFurikomiBi"
        Me.otxt_TousyoFurikomiBi.Style = "text-align: center; font-family: 'ＭＳ ゴシック'; white-space: nowrap; "
        Me.otxt_TousyoFurikomiBi.Text = "12/31"
        Me.otxt_TousyoFurikomiBi.Top = 0.1805556!
        Me.otxt_TousyoFurikomiBi.Width = 1.023611!
        '
        'otxt_NyukinBi
        '
        Me.otxt_NyukinBi.Border.BottomColor = System.Drawing.Color.Black
        Me.otxt_NyukinBi.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_NyukinBi.Border.LeftColor = System.Drawing.Color.Black
        Me.otxt_NyukinBi.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_NyukinBi.Border.RightColor = System.Drawing.Color.Black
        Me.otxt_NyukinBi.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_NyukinBi.Border.TopColor = System.Drawing.Color.Black
        Me.otxt_NyukinBi.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_NyukinBi.CanGrow = False
        Me.otxt_NyukinBi.DataField = "入金日"
        Me.otxt_NyukinBi.Height = 0.1569444!
        Me.otxt_NyukinBi.Left = 9.448611!
        Me.otxt_NyukinBi.MultiLine = False
        Me.otxt_NyukinBi.Name = "otxt_NyukinBi"
        Me.otxt_NyukinBi.Style = "text-align: center; font-family: 'ＭＳ ゴシック'; white-space: nowrap; "
        Me.otxt_NyukinBi.Text = "12/31"
        Me.otxt_NyukinBi.Top = 0.03472222!
        Me.otxt_NyukinBi.Width = 0.5118055!
        '
        'PageHeader
        '
        Me.PageHeader.CanGrow = False
        Me.PageHeader.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.olbl_Title, Me.olbl_001, Me.olbl_PrintDate, Me.otxt_CurPage, Me.otxt_TotalPage, Me.olbl_PageCount, Me.olbl_Kouza, Me.olbl_Irai, Me.olbl_KaisyaCode, Me.Shape1, Me.olbl_UketoriBefore, Me.olbl_GinkouBefore, Me.olbl_ShitenBefore, Me.olbl_KamokuBefore, Me.olbl_KouzaNumBefore, Me.olbl_FurikomiKin, Me.olbl_UketoriNum, Me.olbl_FunouJiyu, Me.olbl_Syori, Me.Line1, Me.Line3, Me.Line5, Me.Line6, Me.Line7, Me.Line8, Me.otxt_GinkouCode, Me.otxt_Ginkou, Me.otxt_ShitenCode, Me.otxt_Shiten, Me.otxt_Irai, Me.otxt_Kamoku, Me.otxt_KozaNum, Me.otxt_KaisyaCode, Me.Line25, Me.Line26, Me.Label4, Me.Label5, Me.Label6})
        Me.PageHeader.Height = 1.299!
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
        Me.olbl_Title.Style = "text-align: center; font-weight: bold; font-size: 14.5pt; font-family: 'ＭＳ ゴシック" & _
            "'; "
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
        Me.olbl_Kouza.Left = 0.0!
        Me.olbl_Kouza.MultiLine = False
        Me.olbl_Kouza.Name = "olbl_Kouza"
        Me.olbl_Kouza.Style = "font-family: 'ＭＳ ゴシック'; "
        Me.olbl_Kouza.Text = "返却資金入金口座："
        Me.olbl_Kouza.Top = 0.4333333!
        Me.olbl_Kouza.Width = 1.299306!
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
        Me.olbl_Irai.Left = 0.2756944!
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
        Me.olbl_KaisyaCode.Left = 4.566667!
        Me.olbl_KaisyaCode.MultiLine = False
        Me.olbl_KaisyaCode.Name = "olbl_KaisyaCode"
        Me.olbl_KaisyaCode.Style = "font-family: 'ＭＳ ゴシック'; "
        Me.olbl_KaisyaCode.Text = "会社コード："
        Me.olbl_KaisyaCode.Top = 0.6694444!
        Me.olbl_KaisyaCode.Width = 0.9055555!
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
        Me.olbl_UketoriBefore.Text = "受取人名（カナ）"
        Me.olbl_UketoriBefore.Top = 0.9451389!
        Me.olbl_UketoriBefore.Width = 2.24375!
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
        Me.olbl_GinkouBefore.Left = 2.283333!
        Me.olbl_GinkouBefore.MultiLine = False
        Me.olbl_GinkouBefore.Name = "olbl_GinkouBefore"
        Me.olbl_GinkouBefore.Style = "text-align: center; font-family: 'ＭＳ ゴシック'; "
        Me.olbl_GinkouBefore.Text = "銀　行　（カナ）"
        Me.olbl_GinkouBefore.Top = 0.9451389!
        Me.olbl_GinkouBefore.Width = 1.496528!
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
        Me.olbl_ShitenBefore.Height = 0.1576389!
        Me.olbl_ShitenBefore.HyperLink = Nothing
        Me.olbl_ShitenBefore.Left = 2.283333!
        Me.olbl_ShitenBefore.MultiLine = False
        Me.olbl_ShitenBefore.Name = "olbl_ShitenBefore"
        Me.olbl_ShitenBefore.Style = "text-align: center; font-family: 'ＭＳ ゴシック'; "
        Me.olbl_ShitenBefore.Text = "支　店　（カナ）"
        Me.olbl_ShitenBefore.Top = 1.102083!
        Me.olbl_ShitenBefore.Width = 1.496528!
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
        Me.olbl_KamokuBefore.Height = 0.1569444!
        Me.olbl_KamokuBefore.HyperLink = Nothing
        Me.olbl_KamokuBefore.Left = 3.779861!
        Me.olbl_KamokuBefore.MultiLine = False
        Me.olbl_KamokuBefore.Name = "olbl_KamokuBefore"
        Me.olbl_KamokuBefore.Style = "text-align: center; font-family: 'ＭＳ ゴシック'; "
        Me.olbl_KamokuBefore.Text = "科目"
        Me.olbl_KamokuBefore.Top = 0.9451389!
        Me.olbl_KamokuBefore.Width = 0.6298611!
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
        Me.olbl_KouzaNumBefore.Height = 0.1576389!
        Me.olbl_KouzaNumBefore.HyperLink = Nothing
        Me.olbl_KouzaNumBefore.Left = 3.779861!
        Me.olbl_KouzaNumBefore.MultiLine = False
        Me.olbl_KouzaNumBefore.Name = "olbl_KouzaNumBefore"
        Me.olbl_KouzaNumBefore.Style = "text-align: center; font-family: 'ＭＳ ゴシック'; "
        Me.olbl_KouzaNumBefore.Text = "口座番号"
        Me.olbl_KouzaNumBefore.Top = 1.102083!
        Me.olbl_KouzaNumBefore.Width = 0.6298611!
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
        Me.olbl_FurikomiKin.Left = 4.409722!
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
        Me.olbl_UketoriNum.Left = 5.629861!
        Me.olbl_UketoriNum.MultiLine = False
        Me.olbl_UketoriNum.Name = "olbl_UketoriNum"
        Me.olbl_UketoriNum.Style = "text-align: center; font-family: 'ＭＳ ゴシック'; "
        Me.olbl_UketoriNum.Text = "受取人番号１、２"
        Me.olbl_UketoriNum.Top = 0.9451389!
        Me.olbl_UketoriNum.Width = 1.613889!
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
        Me.olbl_FunouJiyu.Height = 0.1576389!
        Me.olbl_FunouJiyu.HyperLink = Nothing
        Me.olbl_FunouJiyu.Left = 7.24375!
        Me.olbl_FunouJiyu.MultiLine = False
        Me.olbl_FunouJiyu.Name = "olbl_FunouJiyu"
        Me.olbl_FunouJiyu.Style = "text-align: center; font-family: 'ＭＳ ゴシック'; "
        Me.olbl_FunouJiyu.Text = "振込不能事由"
        Me.olbl_FunouJiyu.Top = 0.9451389!
        Me.olbl_FunouJiyu.Width = 1.063194!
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
        Me.Line1.Left = 2.24375!
        Me.Line1.LineWeight = 1.0!
        Me.Line1.Name = "Line1"
        Me.Line1.Top = 0.8659722!
        Me.Line1.Width = 0.0!
        Me.Line1.X1 = 2.24375!
        Me.Line1.X2 = 2.24375!
        Me.Line1.Y1 = 0.8659722!
        Me.Line1.Y2 = 1.299306!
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
        Me.Line3.Left = 3.779861!
        Me.Line3.LineWeight = 1.0!
        Me.Line3.Name = "Line3"
        Me.Line3.Top = 0.8659722!
        Me.Line3.Width = 0.0!
        Me.Line3.X1 = 3.779861!
        Me.Line3.X2 = 3.779861!
        Me.Line3.Y1 = 0.8659722!
        Me.Line3.Y2 = 1.299306!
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
        Me.Line5.Left = 4.409722!
        Me.Line5.LineWeight = 1.0!
        Me.Line5.Name = "Line5"
        Me.Line5.Top = 0.8659722!
        Me.Line5.Width = 0.0!
        Me.Line5.X1 = 4.409722!
        Me.Line5.X2 = 4.409722!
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
        Me.Line6.Left = 5.590278!
        Me.Line6.LineWeight = 1.0!
        Me.Line6.Name = "Line6"
        Me.Line6.Top = 0.8659722!
        Me.Line6.Width = 0.0!
        Me.Line6.X1 = 5.590278!
        Me.Line6.X2 = 5.590278!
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
        Me.Line7.Left = 7.24375!
        Me.Line7.LineWeight = 1.0!
        Me.Line7.Name = "Line7"
        Me.Line7.Top = 0.8659722!
        Me.Line7.Width = 0.0!
        Me.Line7.X1 = 7.24375!
        Me.Line7.X2 = 7.24375!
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
        Me.Line8.Left = 8.346528!
        Me.Line8.LineWeight = 1.0!
        Me.Line8.Name = "Line8"
        Me.Line8.Top = 0.8659722!
        Me.Line8.Width = 0.0!
        Me.Line8.X1 = 8.346528!
        Me.Line8.X2 = 8.346528!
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
        Me.otxt_GinkouCode.Left = 1.299306!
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
        Me.otxt_Ginkou.Left = 1.653472!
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
        Me.otxt_ShitenCode.Height = 0.1569444!
        Me.otxt_ShitenCode.Left = 2.913194!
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
        Me.otxt_Shiten.Height = 0.1569444!
        Me.otxt_Shiten.Left = 3.268055!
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
        Me.otxt_Irai.Left = 1.299306!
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
        Me.otxt_Kamoku.Left = 4.488194!
        Me.otxt_Kamoku.MultiLine = False
        Me.otxt_Kamoku.Name = "otxt_Kamoku"
        Me.otxt_Kamoku.Style = "font-family: 'ＭＳ ゴシック'; white-space: nowrap; "
        Me.otxt_Kamoku.Text = "預金種目"
        Me.otxt_Kamoku.Top = 0.4333333!
        Me.otxt_Kamoku.Width = 0.5902778!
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
        Me.otxt_KozaNum.Left = 5.157639!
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
        Me.otxt_KaisyaCode.Left = 5.472222!
        Me.otxt_KaisyaCode.MultiLine = False
        Me.otxt_KaisyaCode.Name = "otxt_KaisyaCode"
        Me.otxt_KaisyaCode.Style = "font-family: 'ＭＳ ゴシック'; white-space: nowrap; "
        Me.otxt_KaisyaCode.Text = "Field1"
        Me.otxt_KaisyaCode.Top = 0.6694444!
        Me.otxt_KaisyaCode.Width = 1.456944!
        '
        'Line25
        '
        Me.Line25.Border.BottomColor = System.Drawing.Color.Black
        Me.Line25.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line25.Border.LeftColor = System.Drawing.Color.Black
        Me.Line25.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line25.Border.RightColor = System.Drawing.Color.Black
        Me.Line25.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line25.Border.TopColor = System.Drawing.Color.Black
        Me.Line25.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line25.Height = 0.4333338!
        Me.Line25.Left = 9.960417!
        Me.Line25.LineWeight = 1.0!
        Me.Line25.Name = "Line25"
        Me.Line25.Top = 0.8659722!
        Me.Line25.Width = 0.0!
        Me.Line25.X1 = 9.960417!
        Me.Line25.X2 = 9.960417!
        Me.Line25.Y1 = 0.8659722!
        Me.Line25.Y2 = 1.299306!
        '
        'Line26
        '
        Me.Line26.Border.BottomColor = System.Drawing.Color.Black
        Me.Line26.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line26.Border.LeftColor = System.Drawing.Color.Black
        Me.Line26.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line26.Border.RightColor = System.Drawing.Color.Black
        Me.Line26.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line26.Border.TopColor = System.Drawing.Color.Black
        Me.Line26.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Line26.Height = 0.4333338!
        Me.Line26.Left = 9.448611!
        Me.Line26.LineWeight = 1.0!
        Me.Line26.Name = "Line26"
        Me.Line26.Top = 0.8659722!
        Me.Line26.Width = 0.0!
        Me.Line26.X1 = 9.448611!
        Me.Line26.X2 = 9.448611!
        Me.Line26.Y1 = 0.8659722!
        Me.Line26.Y2 = 1.299306!
        '
        'Label4
        '
        Me.Label4.Border.BottomColor = System.Drawing.Color.Black
        Me.Label4.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Label4.Border.LeftColor = System.Drawing.Color.Black
        Me.Label4.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Label4.Border.RightColor = System.Drawing.Color.Black
        Me.Label4.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Label4.Border.TopColor = System.Drawing.Color.Black
        Me.Label4.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Label4.Height = 0.1569444!
        Me.Label4.HyperLink = Nothing
        Me.Label4.Left = 9.448611!
        Me.Label4.MultiLine = False
        Me.Label4.Name = "Label4"
        Me.Label4.Style = "text-align: center; font-family: 'ＭＳ ゴシック'; "
        Me.Label4.Text = "入金日"
        Me.Label4.Top = 0.9451389!
        Me.Label4.Width = 0.5118055!
        '
        'Label5
        '
        Me.Label5.Border.BottomColor = System.Drawing.Color.Black
        Me.Label5.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Label5.Border.LeftColor = System.Drawing.Color.Black
        Me.Label5.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Label5.Border.RightColor = System.Drawing.Color.Black
        Me.Label5.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Label5.Border.TopColor = System.Drawing.Color.Black
        Me.Label5.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Label5.Height = 0.1569444!
        Me.Label5.HyperLink = Nothing
        Me.Label5.Left = 8.386111!
        Me.Label5.MultiLine = False
        Me.Label5.Name = "Label5"
        Me.Label5.Style = "text-align: center; font-family: 'ＭＳ ゴシック'; "
        Me.Label5.Text = "当初会社コード"
        Me.Label5.Top = 0.9451389!
        Me.Label5.Width = 1.023611!
        '
        'Label6
        '
        Me.Label6.Border.BottomColor = System.Drawing.Color.Black
        Me.Label6.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Label6.Border.LeftColor = System.Drawing.Color.Black
        Me.Label6.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Label6.Border.RightColor = System.Drawing.Color.Black
        Me.Label6.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Label6.Border.TopColor = System.Drawing.Color.Black
        Me.Label6.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Label6.Height = 0.1576389!
        Me.Label6.HyperLink = Nothing
        Me.Label6.Left = 8.386111!
        Me.Label6.MultiLine = False
        Me.Label6.Name = "Label6"
        Me.Label6.Style = "text-align: center; font-family: 'ＭＳ ゴシック'; "
        Me.Label6.Text = "当初振込日"
        Me.Label6.Top = 1.102083!
        Me.Label6.Width = 1.023611!
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Shape3, Me.olbl_MeisaiKen, Me.olbl_GoukeiKin, Me.otxt_MeisaiKen, Me.otxt_GoukeiKin})
        Me.PageFooter.Height = 0.3541667!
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
        Me.Shape3.Height = 0.3152778!
        Me.Shape3.Left = 0.0!
        Me.Shape3.Name = "Shape3"
        Me.Shape3.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!)
        Me.Shape3.Top = 0.0246063!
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
        Me.olbl_MeisaiKen.Left = 0.1230315!
        Me.olbl_MeisaiKen.Name = "olbl_MeisaiKen"
        Me.olbl_MeisaiKen.Style = "font-family: 'ＭＳ ゴシック'; "
        Me.olbl_MeisaiKen.Text = "[合計情報]　　　明細件数"
        Me.olbl_MeisaiKen.Top = 0.0984252!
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
        Me.olbl_GoukeiKin.Left = 3.395669!
        Me.olbl_GoukeiKin.Name = "olbl_GoukeiKin"
        Me.olbl_GoukeiKin.Style = "font-family: 'ＭＳ ゴシック'; "
        Me.olbl_GoukeiKin.Text = "合計金額"
        Me.olbl_GoukeiKin.Top = 0.0984252!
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
        Me.otxt_MeisaiKen.Left = 1.845472!
        Me.otxt_MeisaiKen.Name = "otxt_MeisaiKen"
        Me.otxt_MeisaiKen.Style = "text-align: right; font-family: 'ＭＳ ゴシック'; white-space: nowrap; "
        Me.otxt_MeisaiKen.Text = "123,456,789,012件"
        Me.otxt_MeisaiKen.Top = 0.0984252!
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
        Me.otxt_GoukeiKin.Left = 4.133858!
        Me.otxt_GoukeiKin.Name = "otxt_GoukeiKin"
        Me.otxt_GoukeiKin.Style = "text-align: right; font-family: 'ＭＳ ゴシック'; white-space: nowrap; "
        Me.otxt_GoukeiKin.SummaryGroup = "GroupHeaderDmy"
        Me.otxt_GoukeiKin.SummaryType = GrapeCity.ActiveReports.SectionReportModel.SummaryType.PageTotal
        Me.otxt_GoukeiKin.Text = "123,456,789,012,345円"
        Me.otxt_GoukeiKin.Top = 0.0984252!
        Me.otxt_GoukeiKin.Width = 1.535417!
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
        Me.GroupFooterDmy.Height = 0.2083333!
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
        'AR_IR004
        '
        Me.MasterReport = False
        Me.PageSettings.Margins.Bottom = 0.5509079!
        Me.PageSettings.Margins.Left = 0.590278!
        Me.PageSettings.Margins.Right = 0.0!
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
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: 'inherit'; font-style: inherit; font-variant: inherit; font-weight: bold;" & _
                    " font-size: 16pt; font-size-adjust: inherit; font-stretch: inherit; ", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: 'Times New Roman'; font-style: italic; font-variant: inherit; font-weight: b" & _
                    "old; font-size: 14pt; font-size-adjust: inherit; font-stretch: inherit; ", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: 'inherit'; font-style: inherit; font-variant: inherit; font-weight: bold;" & _
                    " font-size: 13pt; font-size-adjust: inherit; font-stretch: inherit; ", "Heading3", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("", "Heading4", "Normal"))
        CType(Me.otxt_UketoriBefore, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_GinkouNumBefore, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_GinkouBefore, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_ShitenNumBefore, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_ShitenBefore, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_KamokuBefore, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_FurikomiKin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_Uketori1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_Uketori2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_FunouJiyu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_Syori, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_KozaNumBefore, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_TousyoKaisyaCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_TousyoFurikomiBi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_NyukinBi, System.ComponentModel.ISupportInitialize).EndInit()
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
        CType(Me.olbl_GinkouBefore, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_ShitenBefore, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_KamokuBefore, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_KouzaNumBefore, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_FurikomiKin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_UketoriNum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_FunouJiyu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_Syori, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_GinkouCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_Ginkou, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_ShitenCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_Shiten, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_Irai, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_Kamoku, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_KozaNum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_KaisyaCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_MeisaiKen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_GoukeiKin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_MeisaiKen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_GoukeiKin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_PrintEnd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
End Class
