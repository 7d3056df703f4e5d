Option Strict Off
Option Explicit On

Partial Public Class AR_IR007
    Inherits GrapeCity.ActiveReports.SectionReport

    '<summary> 
    'デザイナ サポートに必要なメソッドです。 
    'このメソッドの内容は、コード エディタ を使って変更しないでください。 
    '</summary> 
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AR_IR007))
        Me.Detail = New GrapeCity.ActiveReports.SectionReportModel.Detail
        Me.olbl_Uketorinin_DLine = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.olbl_Bank_DLine = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.olbl_Shiten_DLine = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.olbl_Kamoku_DLine = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.olbl_KouzaNo_DLine = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.olbl_Kingaku_DLine = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.olbl_Bikou_DLine = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.otxt_UketorininKana = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.otxt_ShitenCode_Detail = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.otxt_BankCode_Detail = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.otxt_Yokin_Detail = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.otxt_KouzaNo_Detail = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.otxt_FurikomiKingaku = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.otxt_BankKana_Detail = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.otxt_ShitenKana_Detail = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.otxt_UketoriNo = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.otxt_UketoriIraiNo = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.otxt_IraininMeisai = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.Label2 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.otxt_Fuka = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.PageHeader = New GrapeCity.ActiveReports.SectionReportModel.PageHeader
        Me.olbl_Title = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.olbl_001 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.olbl_PrintDate = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.otxt_CurPage = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.otxt_TotalPage = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.olbl_PageCount = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.olbl_Shiteibi = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.otxt_KaisyaCode = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.olbl_KouzaNo_Line = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.olbl_Kouza = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.otxt_BankCode = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.otxt_BankNameKana = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.otxt_ShitenCode = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.otxt_ShitenNameKana = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.otxt_Yokin = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.otxt_KouzaNo = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.olbl_FurikomiIrai = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.otxt_FurikomiIraiKana = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.olbl_KaisyaCode = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.otxt_Tuki = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.olbl_Uketorinin_Line = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.olbl_Bank_Line = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.olbl_Shiten_Line = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.olbl_Kamoku_Line = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.olbl_UketorininKana_Name = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.olbl_Bank_Name = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.olbl_ShitenKana_Name = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.olbl_Kingaku_Line = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.olbl_VariousNo_Line = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.olbl_Fuka_Line = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.olbl_Kamoku_Name = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.olbl_KouzaNo_Name = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.olbl_Kingaku1_Name = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.olbl_No1_Name = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.olbl_No2_Name = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.olbl_Fuka1_Name = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.olbl_Fuka2_Name = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.olbl_kugiri = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.otxt_Day = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.PageFooter = New GrapeCity.ActiveReports.SectionReportModel.PageFooter
        Me.olbl_TotalFrame = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.olbl_PFTitle = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.olbl_Kensu = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.otxt_Kensu = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.olbl_FurikomiKingaku_Total = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.otxt_FurikomiKingaku_Total = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.olbl_Message = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.GroupHeaderDmy = New GrapeCity.ActiveReports.SectionReportModel.GroupHeader
        Me.GroupFooterDmy = New GrapeCity.ActiveReports.SectionReportModel.GroupFooter
        Me.olbl_PrintEnd = New GrapeCity.ActiveReports.SectionReportModel.Label
        CType(Me.olbl_Uketorinin_DLine, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_Bank_DLine, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_Shiten_DLine, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_Kamoku_DLine, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_KouzaNo_DLine, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_Kingaku_DLine, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_Bikou_DLine, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_UketorininKana, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_ShitenCode_Detail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_BankCode_Detail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_Yokin_Detail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_KouzaNo_Detail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_FurikomiKingaku, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_BankKana_Detail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_ShitenKana_Detail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_UketoriNo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_UketoriIraiNo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_IraininMeisai, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_Fuka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_Title, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_001, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_PrintDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_CurPage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_TotalPage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_PageCount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_Shiteibi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_KaisyaCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_KouzaNo_Line, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_Kouza, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_BankCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_BankNameKana, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_ShitenCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_ShitenNameKana, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_Yokin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_KouzaNo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_FurikomiIrai, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_FurikomiIraiKana, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_KaisyaCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_Tuki, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_Uketorinin_Line, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_Bank_Line, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_Shiten_Line, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_Kamoku_Line, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_UketorininKana_Name, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_Bank_Name, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_ShitenKana_Name, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_Kingaku_Line, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_VariousNo_Line, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_Fuka_Line, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_Kamoku_Name, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_KouzaNo_Name, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_Kingaku1_Name, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_No1_Name, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_No2_Name, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_Fuka1_Name, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_Fuka2_Name, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_kugiri, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_Day, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_TotalFrame, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_PFTitle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_Kensu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_Kensu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_FurikomiKingaku_Total, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_FurikomiKingaku_Total, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_Message, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_PrintEnd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.CanGrow = False
        Me.Detail.ColumnSpacing = 0.0!
        Me.Detail.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.olbl_Uketorinin_DLine, Me.olbl_Bank_DLine, Me.olbl_Shiten_DLine, Me.olbl_Kamoku_DLine, Me.olbl_KouzaNo_DLine, Me.olbl_Kingaku_DLine, Me.olbl_Bikou_DLine, Me.otxt_UketorininKana, Me.otxt_ShitenCode_Detail, Me.otxt_BankCode_Detail, Me.otxt_Yokin_Detail, Me.otxt_KouzaNo_Detail, Me.otxt_FurikomiKingaku, Me.otxt_BankKana_Detail, Me.otxt_ShitenKana_Detail, Me.otxt_UketoriNo, Me.otxt_UketoriIraiNo, Me.otxt_IraininMeisai, Me.Label2, Me.otxt_Fuka})
        Me.Detail.Height = 0.375!
        Me.Detail.KeepTogether = True
        Me.Detail.Name = "Detail"
        '
        'olbl_Uketorinin_DLine
        '
        Me.olbl_Uketorinin_DLine.Border.BottomColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.olbl_Uketorinin_DLine.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.olbl_Uketorinin_DLine.Border.LeftColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.olbl_Uketorinin_DLine.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.olbl_Uketorinin_DLine.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_Uketorinin_DLine.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Uketorinin_DLine.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_Uketorinin_DLine.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Uketorinin_DLine.Height = 0.375!
        Me.olbl_Uketorinin_DLine.HyperLink = Nothing
        Me.olbl_Uketorinin_DLine.Left = 0.07847222!
        Me.olbl_Uketorinin_DLine.MultiLine = False
        Me.olbl_Uketorinin_DLine.Name = "olbl_Uketorinin_DLine"
        Me.olbl_Uketorinin_DLine.Style = "font-family: 'ＭＳ ゴシック'; "
        Me.olbl_Uketorinin_DLine.Text = Nothing
        Me.olbl_Uketorinin_DLine.Top = 0!
        Me.olbl_Uketorinin_DLine.Width = 2.323!
        '
        'olbl_Bank_DLine
        '
        Me.olbl_Bank_DLine.Border.BottomColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.olbl_Bank_DLine.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.olbl_Bank_DLine.Border.LeftColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.olbl_Bank_DLine.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.olbl_Bank_DLine.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_Bank_DLine.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Bank_DLine.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_Bank_DLine.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Bank_DLine.Height = 0.375!
        Me.olbl_Bank_DLine.HyperLink = Nothing
        Me.olbl_Bank_DLine.Left = 2.401389!
        Me.olbl_Bank_DLine.MultiLine = False
        Me.olbl_Bank_DLine.Name = "olbl_Bank_DLine"
        Me.olbl_Bank_DLine.Style = "font-family: 'ＭＳ ゴシック'; "
        Me.olbl_Bank_DLine.Text = Nothing
        Me.olbl_Bank_DLine.Top = 0!
        Me.olbl_Bank_DLine.Width = 1.614583!
        '
        'olbl_Shiten_DLine
        '
        Me.olbl_Shiten_DLine.Border.BottomColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.olbl_Shiten_DLine.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.olbl_Shiten_DLine.Border.LeftColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.olbl_Shiten_DLine.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.olbl_Shiten_DLine.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_Shiten_DLine.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Shiten_DLine.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_Shiten_DLine.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Shiten_DLine.Height = 0.375!
        Me.olbl_Shiten_DLine.HyperLink = Nothing
        Me.olbl_Shiten_DLine.Left = 4.015972!
        Me.olbl_Shiten_DLine.MultiLine = False
        Me.olbl_Shiten_DLine.Name = "olbl_Shiten_DLine"
        Me.olbl_Shiten_DLine.Style = "font-family: 'ＭＳ ゴシック'; "
        Me.olbl_Shiten_DLine.Text = Nothing
        Me.olbl_Shiten_DLine.Top = 0!
        Me.olbl_Shiten_DLine.Width = 1.535417!
        '
        'olbl_Kamoku_DLine
        '
        Me.olbl_Kamoku_DLine.Border.BottomColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.olbl_Kamoku_DLine.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.olbl_Kamoku_DLine.Border.LeftColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.olbl_Kamoku_DLine.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.olbl_Kamoku_DLine.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_Kamoku_DLine.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Kamoku_DLine.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_Kamoku_DLine.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Kamoku_DLine.Height = 0.375!
        Me.olbl_Kamoku_DLine.HyperLink = Nothing
        Me.olbl_Kamoku_DLine.Left = 5.551389!
        Me.olbl_Kamoku_DLine.MultiLine = False
        Me.olbl_Kamoku_DLine.Name = "olbl_Kamoku_DLine"
        Me.olbl_Kamoku_DLine.Style = "font-family: 'ＭＳ ゴシック'; "
        Me.olbl_Kamoku_DLine.Text = Nothing
        Me.olbl_Kamoku_DLine.Top = 0!
        Me.olbl_Kamoku_DLine.Width = 0.66875!
        '
        'olbl_KouzaNo_DLine
        '
        Me.olbl_KouzaNo_DLine.Border.BottomColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.olbl_KouzaNo_DLine.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.olbl_KouzaNo_DLine.Border.LeftColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.olbl_KouzaNo_DLine.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.olbl_KouzaNo_DLine.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_KouzaNo_DLine.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_KouzaNo_DLine.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_KouzaNo_DLine.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_KouzaNo_DLine.Height = 0.375!
        Me.olbl_KouzaNo_DLine.HyperLink = Nothing
        Me.olbl_KouzaNo_DLine.Left = 6.220139!
        Me.olbl_KouzaNo_DLine.MultiLine = False
        Me.olbl_KouzaNo_DLine.Name = "olbl_KouzaNo_DLine"
        Me.olbl_KouzaNo_DLine.Style = "font-family: 'ＭＳ ゴシック'; "
        Me.olbl_KouzaNo_DLine.Text = Nothing
        Me.olbl_KouzaNo_DLine.Top = 0!
        Me.olbl_KouzaNo_DLine.Width = 0.6694444!
        '
        'olbl_Kingaku_DLine
        '
        Me.olbl_Kingaku_DLine.Border.BottomColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.olbl_Kingaku_DLine.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.olbl_Kingaku_DLine.Border.LeftColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.olbl_Kingaku_DLine.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.olbl_Kingaku_DLine.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_Kingaku_DLine.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Kingaku_DLine.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_Kingaku_DLine.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Kingaku_DLine.Height = 0.375!
        Me.olbl_Kingaku_DLine.HyperLink = Nothing
        Me.olbl_Kingaku_DLine.Left = 6.889583!
        Me.olbl_Kingaku_DLine.MultiLine = False
        Me.olbl_Kingaku_DLine.Name = "olbl_Kingaku_DLine"
        Me.olbl_Kingaku_DLine.Style = "font-family: 'ＭＳ ゴシック'; "
        Me.olbl_Kingaku_DLine.Text = Nothing
        Me.olbl_Kingaku_DLine.Top = 0!
        Me.olbl_Kingaku_DLine.Width = 1.259722!
        '
        'olbl_Bikou_DLine
        '
        Me.olbl_Bikou_DLine.Border.BottomColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.olbl_Bikou_DLine.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.olbl_Bikou_DLine.Border.LeftColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.olbl_Bikou_DLine.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.olbl_Bikou_DLine.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_Bikou_DLine.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Bikou_DLine.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_Bikou_DLine.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Bikou_DLine.Height = 0.375!
        Me.olbl_Bikou_DLine.HyperLink = Nothing
        Me.olbl_Bikou_DLine.Left = 8.149305!
        Me.olbl_Bikou_DLine.MultiLine = False
        Me.olbl_Bikou_DLine.Name = "olbl_Bikou_DLine"
        Me.olbl_Bikou_DLine.Style = "font-family: 'ＭＳ ゴシック'; "
        Me.olbl_Bikou_DLine.Text = Nothing
        Me.olbl_Bikou_DLine.Top = 0!
        Me.olbl_Bikou_DLine.Width = 1.890278!
        '
        'otxt_UketorininKana
        '
        Me.otxt_UketorininKana.Border.BottomColor = System.Drawing.Color.Black
        Me.otxt_UketorininKana.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_UketorininKana.Border.LeftColor = System.Drawing.Color.Black
        Me.otxt_UketorininKana.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_UketorininKana.Border.RightColor = System.Drawing.Color.Black
        Me.otxt_UketorininKana.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_UketorininKana.Border.TopColor = System.Drawing.Color.Black
        Me.otxt_UketorininKana.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_UketorininKana.CanGrow = False
        Me.otxt_UketorininKana.Height = 0.1569444!
        Me.otxt_UketorininKana.Left = 0.1180556!
        Me.otxt_UketorininKana.MultiLine = False
        Me.otxt_UketorininKana.Name = "otxt_UketorininKana"
        Me.otxt_UketorininKana.Style = "font-family: 'ＭＳ ゴシック'; white-space: nowrap; vertical-align: middle; "
        Me.otxt_UketorininKana.Text = "3030303030303030303030303030303"
        Me.otxt_UketorininKana.Top = 0.03958333!
        Me.otxt_UketorininKana.Width = 2.244444!
        '
        'otxt_ShitenCode_Detail
        '
        Me.otxt_ShitenCode_Detail.Border.BottomColor = System.Drawing.Color.Black
        Me.otxt_ShitenCode_Detail.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_ShitenCode_Detail.Border.LeftColor = System.Drawing.Color.Black
        Me.otxt_ShitenCode_Detail.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_ShitenCode_Detail.Border.RightColor = System.Drawing.Color.Black
        Me.otxt_ShitenCode_Detail.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_ShitenCode_Detail.Border.TopColor = System.Drawing.Color.Black
        Me.otxt_ShitenCode_Detail.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_ShitenCode_Detail.CanGrow = False
        Me.otxt_ShitenCode_Detail.Height = 0.1569444!
        Me.otxt_ShitenCode_Detail.Left = 4.015972!
        Me.otxt_ShitenCode_Detail.MultiLine = False
        Me.otxt_ShitenCode_Detail.Name = "otxt_ShitenCode_Detail"
        Me.otxt_ShitenCode_Detail.Style = "font-family: 'ＭＳ ゴシック'; white-space: nowrap; vertical-align: middle; "
        Me.otxt_ShitenCode_Detail.Text = "3333"
        Me.otxt_ShitenCode_Detail.Top = 0.03958333!
        Me.otxt_ShitenCode_Detail.Width = 0.3145833!
        '
        'otxt_BankCode_Detail
        '
        Me.otxt_BankCode_Detail.Border.BottomColor = System.Drawing.Color.Black
        Me.otxt_BankCode_Detail.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_BankCode_Detail.Border.LeftColor = System.Drawing.Color.Black
        Me.otxt_BankCode_Detail.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_BankCode_Detail.Border.RightColor = System.Drawing.Color.Black
        Me.otxt_BankCode_Detail.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_BankCode_Detail.Border.TopColor = System.Drawing.Color.Black
        Me.otxt_BankCode_Detail.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_BankCode_Detail.CanGrow = False
        Me.otxt_BankCode_Detail.Height = 0.1569444!
        Me.otxt_BankCode_Detail.Left = 2.401389!
        Me.otxt_BankCode_Detail.MultiLine = False
        Me.otxt_BankCode_Detail.Name = "otxt_BankCode_Detail"
        Me.otxt_BankCode_Detail.Style = "font-family: 'ＭＳ ゴシック'; vertical-align: middle; "
        Me.otxt_BankCode_Detail.Text = "44444"
        Me.otxt_BankCode_Detail.Top = 0.03958333!
        Me.otxt_BankCode_Detail.Width = 0.4333333!
        '
        'otxt_Yokin_Detail
        '
        Me.otxt_Yokin_Detail.Border.BottomColor = System.Drawing.Color.Black
        Me.otxt_Yokin_Detail.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Yokin_Detail.Border.LeftColor = System.Drawing.Color.Black
        Me.otxt_Yokin_Detail.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Yokin_Detail.Border.RightColor = System.Drawing.Color.Black
        Me.otxt_Yokin_Detail.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Yokin_Detail.Border.TopColor = System.Drawing.Color.Black
        Me.otxt_Yokin_Detail.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Yokin_Detail.CanGrow = False
        Me.otxt_Yokin_Detail.Height = 0.1569444!
        Me.otxt_Yokin_Detail.Left = 5.551389!
        Me.otxt_Yokin_Detail.MultiLine = False
        Me.otxt_Yokin_Detail.Name = "otxt_Yokin_Detail"
        Me.otxt_Yokin_Detail.Style = "font-family: 'ＭＳ ゴシック'; white-space: nowrap; vertical-align: middle; "
        Me.otxt_Yokin_Detail.Text = "888888888"
        Me.otxt_Yokin_Detail.Top = 0.03958333!
        Me.otxt_Yokin_Detail.Width = 0.66875!
        '
        'otxt_KouzaNo_Detail
        '
        Me.otxt_KouzaNo_Detail.Border.BottomColor = System.Drawing.Color.Black
        Me.otxt_KouzaNo_Detail.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_KouzaNo_Detail.Border.LeftColor = System.Drawing.Color.Black
        Me.otxt_KouzaNo_Detail.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_KouzaNo_Detail.Border.RightColor = System.Drawing.Color.Black
        Me.otxt_KouzaNo_Detail.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_KouzaNo_Detail.Border.TopColor = System.Drawing.Color.Black
        Me.otxt_KouzaNo_Detail.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_KouzaNo_Detail.CanGrow = False
        Me.otxt_KouzaNo_Detail.Height = 0.1569444!
        Me.otxt_KouzaNo_Detail.Left = 6.220139!
        Me.otxt_KouzaNo_Detail.MultiLine = False
        Me.otxt_KouzaNo_Detail.Name = "otxt_KouzaNo_Detail"
        Me.otxt_KouzaNo_Detail.Style = "text-align: right; font-family: 'ＭＳ ゴシック'; white-space: nowrap; vertical-align:" & _
            " middle; "
        Me.otxt_KouzaNo_Detail.Text = "77777777"
        Me.otxt_KouzaNo_Detail.Top = 0.03958333!
        Me.otxt_KouzaNo_Detail.Width = 0.6694444!
        '
        'otxt_FurikomiKingaku
        '
        Me.otxt_FurikomiKingaku.Border.BottomColor = System.Drawing.Color.Black
        Me.otxt_FurikomiKingaku.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_FurikomiKingaku.Border.LeftColor = System.Drawing.Color.Black
        Me.otxt_FurikomiKingaku.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_FurikomiKingaku.Border.RightColor = System.Drawing.Color.Black
        Me.otxt_FurikomiKingaku.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_FurikomiKingaku.Border.TopColor = System.Drawing.Color.Black
        Me.otxt_FurikomiKingaku.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_FurikomiKingaku.CanGrow = False
        Me.otxt_FurikomiKingaku.Height = 0.1569444!
        Me.otxt_FurikomiKingaku.Left = 6.850394!
        Me.otxt_FurikomiKingaku.MultiLine = False
        Me.otxt_FurikomiKingaku.Name = "otxt_FurikomiKingaku"
        Me.otxt_FurikomiKingaku.Style = "text-align: right; font-family: 'ＭＳ ゴシック'; white-space: nowrap; vertical-alig" & _
            "n: middle; "
        Me.otxt_FurikomiKingaku.Text = "1,717,171,717円"
        Me.otxt_FurikomiKingaku.Top = 0.03958333!
        Me.otxt_FurikomiKingaku.Width = 1.259722!
        '
        'otxt_BankKana_Detail
        '
        Me.otxt_BankKana_Detail.Border.BottomColor = System.Drawing.Color.Black
        Me.otxt_BankKana_Detail.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_BankKana_Detail.Border.LeftColor = System.Drawing.Color.Black
        Me.otxt_BankKana_Detail.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_BankKana_Detail.Border.RightColor = System.Drawing.Color.Black
        Me.otxt_BankKana_Detail.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_BankKana_Detail.Border.TopColor = System.Drawing.Color.Black
        Me.otxt_BankKana_Detail.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_BankKana_Detail.CanGrow = False
        Me.otxt_BankKana_Detail.Height = 0.1569444!
        Me.otxt_BankKana_Detail.Left = 2.834722!
        Me.otxt_BankKana_Detail.MultiLine = False
        Me.otxt_BankKana_Detail.Name = "otxt_BankKana_Detail"
        Me.otxt_BankKana_Detail.Style = "font-family: 'ＭＳ ゴシック'; white-space: nowrap; vertical-align: middle; "
        Me.otxt_BankKana_Detail.Text = "1515151515151515"
        Me.otxt_BankKana_Detail.Top = 0.03958333!
        Me.otxt_BankKana_Detail.Width = 1.18125!
        '
        'otxt_ShitenKana_Detail
        '
        Me.otxt_ShitenKana_Detail.Border.BottomColor = System.Drawing.Color.Black
        Me.otxt_ShitenKana_Detail.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_ShitenKana_Detail.Border.LeftColor = System.Drawing.Color.Black
        Me.otxt_ShitenKana_Detail.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_ShitenKana_Detail.Border.RightColor = System.Drawing.Color.Black
        Me.otxt_ShitenKana_Detail.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_ShitenKana_Detail.Border.TopColor = System.Drawing.Color.Black
        Me.otxt_ShitenKana_Detail.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_ShitenKana_Detail.CanGrow = False
        Me.otxt_ShitenKana_Detail.Height = 0.1569444!
        Me.otxt_ShitenKana_Detail.Left = 4.330555!
        Me.otxt_ShitenKana_Detail.MultiLine = False
        Me.otxt_ShitenKana_Detail.Name = "otxt_ShitenKana_Detail"
        Me.otxt_ShitenKana_Detail.Style = "font-family: 'ＭＳ ゴシック'; white-space: nowrap; vertical-align: middle; "
        Me.otxt_ShitenKana_Detail.Text = "1515151515151515"
        Me.otxt_ShitenKana_Detail.Top = 0.03958333!
        Me.otxt_ShitenKana_Detail.Width = 1.220833!
        '
        'otxt_UketoriNo
        '
        Me.otxt_UketoriNo.Border.BottomColor = System.Drawing.Color.Black
        Me.otxt_UketoriNo.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_UketoriNo.Border.LeftColor = System.Drawing.Color.Black
        Me.otxt_UketoriNo.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_UketoriNo.Border.RightColor = System.Drawing.Color.Black
        Me.otxt_UketoriNo.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_UketoriNo.Border.TopColor = System.Drawing.Color.Black
        Me.otxt_UketoriNo.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_UketoriNo.CanGrow = False
        Me.otxt_UketoriNo.Height = 0.1569444!
        Me.otxt_UketoriNo.Left = 8.228472!
        Me.otxt_UketoriNo.MultiLine = False
        Me.otxt_UketoriNo.Name = "otxt_UketoriNo"
        Me.otxt_UketoriNo.Style = "font-family: 'ＭＳ ゴシック'; white-space: nowrap; vertical-align: middle; "
        Me.otxt_UketoriNo.Text = "10101010101"
        Me.otxt_UketoriNo.Top = 0.03958333!
        Me.otxt_UketoriNo.Width = 0.8659722!
        '
        'otxt_UketoriIraiNo
        '
        Me.otxt_UketoriIraiNo.Border.BottomColor = System.Drawing.Color.Black
        Me.otxt_UketoriIraiNo.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_UketoriIraiNo.Border.LeftColor = System.Drawing.Color.Black
        Me.otxt_UketoriIraiNo.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_UketoriIraiNo.Border.RightColor = System.Drawing.Color.Black
        Me.otxt_UketoriIraiNo.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_UketoriIraiNo.Border.TopColor = System.Drawing.Color.Black
        Me.otxt_UketoriIraiNo.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_UketoriIraiNo.CanGrow = False
        Me.otxt_UketoriIraiNo.Height = 0.1569444!
        Me.otxt_UketoriIraiNo.Left = 9.054861!
        Me.otxt_UketoriIraiNo.MultiLine = False
        Me.otxt_UketoriIraiNo.Name = "otxt_UketoriIraiNo"
        Me.otxt_UketoriIraiNo.Style = "font-family: 'ＭＳ ゴシック'; white-space: nowrap; vertical-align: middle; "
        Me.otxt_UketoriIraiNo.Text = "11111111111X"
        Me.otxt_UketoriIraiNo.Top = 0.03958333!
        Me.otxt_UketoriIraiNo.Width = 0.9055555!
        '
        'otxt_IraininMeisai
        '
        Me.otxt_IraininMeisai.Border.BottomColor = System.Drawing.Color.Black
        Me.otxt_IraininMeisai.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_IraininMeisai.Border.LeftColor = System.Drawing.Color.Black
        Me.otxt_IraininMeisai.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_IraininMeisai.Border.RightColor = System.Drawing.Color.Black
        Me.otxt_IraininMeisai.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_IraininMeisai.Border.TopColor = System.Drawing.Color.Black
        Me.otxt_IraininMeisai.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_IraininMeisai.CanGrow = False
        Me.otxt_IraininMeisai.Height = 0.1576389!
        Me.otxt_IraininMeisai.Left = 8.228472!
        Me.otxt_IraininMeisai.MultiLine = False
        Me.otxt_IraininMeisai.Name = "otxt_IraininMeisai"
        Me.otxt_IraininMeisai.Style = "font-family: 'ＭＳ ゴシック'; white-space: nowrap; vertical-align: middle; "
        Me.otxt_IraininMeisai.Text = "2222222222222222222222X"
        Me.otxt_IraininMeisai.Top = 0.1965278!
        Me.otxt_IraininMeisai.Width = 1.653472!
        '
        'Label2
        '
        Me.Label2.Border.BottomColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label2.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label2.Border.LeftColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label2.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label2.Border.RightColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label2.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.Label2.Border.TopColor = System.Drawing.Color.Black
        Me.Label2.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Label2.Height = 0.375!
        Me.Label2.HyperLink = Nothing
        Me.Label2.Left = 10.03937!
        Me.Label2.MultiLine = False
        Me.Label2.Name = "Label2"
        Me.Label2.Style = "font-family: 'ＭＳ ゴシック'; "
        Me.Label2.Text = Nothing
        Me.Label2.Top = 0!
        Me.Label2.Width = 0.2756944!
        '
        'otxt_Fuka
        '
        Me.otxt_Fuka.Border.BottomColor = System.Drawing.Color.Black
        Me.otxt_Fuka.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Fuka.Border.LeftColor = System.Drawing.Color.Black
        Me.otxt_Fuka.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Fuka.Border.RightColor = System.Drawing.Color.Black
        Me.otxt_Fuka.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Fuka.Border.TopColor = System.Drawing.Color.Black
        Me.otxt_Fuka.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Fuka.CanGrow = False
        Me.otxt_Fuka.Height = 0.1569444!
        Me.otxt_Fuka.Left = 10.03958!
        Me.otxt_Fuka.MultiLine = False
        Me.otxt_Fuka.Name = "otxt_Fuka"
        Me.otxt_Fuka.Style = "text-align: center; font-family: 'ＭＳ ゴシック'; white-space: nowrap; vertical-alig" & _
            "n: middle; "
        Me.otxt_Fuka.Text = "222"
        Me.otxt_Fuka.Top = 0.03958333!
        Me.otxt_Fuka.Width = 0.2756944!
        '
        'PageHeader
        '
        Me.PageHeader.CanGrow = False
        Me.PageHeader.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.olbl_Title, Me.olbl_001, Me.olbl_PrintDate, Me.otxt_CurPage, Me.otxt_TotalPage, Me.olbl_PageCount, Me.olbl_Shiteibi, Me.otxt_KaisyaCode, Me.olbl_KouzaNo_Line, Me.olbl_Kouza, Me.otxt_BankCode, Me.otxt_BankNameKana, Me.otxt_ShitenCode, Me.otxt_ShitenNameKana, Me.otxt_Yokin, Me.otxt_KouzaNo, Me.olbl_FurikomiIrai, Me.otxt_FurikomiIraiKana, Me.olbl_KaisyaCode, Me.otxt_Tuki, Me.olbl_Uketorinin_Line, Me.olbl_Bank_Line, Me.olbl_Shiten_Line, Me.olbl_Kamoku_Line, Me.olbl_UketorininKana_Name, Me.olbl_Bank_Name, Me.olbl_ShitenKana_Name, Me.olbl_Kingaku_Line, Me.olbl_VariousNo_Line, Me.olbl_Fuka_Line, Me.olbl_Kamoku_Name, Me.olbl_KouzaNo_Name, Me.olbl_Kingaku1_Name, Me.olbl_No1_Name, Me.olbl_No2_Name, Me.olbl_Fuka1_Name, Me.olbl_Fuka2_Name, Me.olbl_kugiri, Me.otxt_Day})
        Me.PageHeader.Height = 1.3395!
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
        Me.olbl_Title.Left = 0.7083333!
        Me.olbl_Title.MultiLine = False
        Me.olbl_Title.Name = "olbl_Title"
        Me.olbl_Title.Style = "text-align: center; font-weight: bold; font-size: 14.5pt; font-family: 'ＭＳ ゴシッ" & _
            "ク'; "
        Me.olbl_Title.Text = "Ａ４横帳票タイトル"
        Me.olbl_Title.Top = 0!
        Me.olbl_Title.Width = 8.15!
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
        'olbl_Shiteibi
        '
        Me.olbl_Shiteibi.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_Shiteibi.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Shiteibi.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_Shiteibi.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Shiteibi.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_Shiteibi.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Shiteibi.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_Shiteibi.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Shiteibi.Height = 0.1972222!
        Me.olbl_Shiteibi.HyperLink = Nothing
        Me.olbl_Shiteibi.Left = 6.417361!
        Me.olbl_Shiteibi.MultiLine = False
        Me.olbl_Shiteibi.Name = "olbl_Shiteibi"
        Me.olbl_Shiteibi.Style = "text-align: right; font-family: 'ＭＳ ゴシック'; vertical-align: middle; "
        Me.olbl_Shiteibi.Text = "振込指定日："
        Me.olbl_Shiteibi.Top = 0.5902778!
        Me.olbl_Shiteibi.Width = 0.8659722!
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
        Me.otxt_KaisyaCode.Height = 0.1972222!
        Me.otxt_KaisyaCode.Left = 5.354167!
        Me.otxt_KaisyaCode.MultiLine = False
        Me.otxt_KaisyaCode.Name = "otxt_KaisyaCode"
        Me.otxt_KaisyaCode.Style = "font-family: 'ＭＳ ゴシック'; white-space: nowrap; vertical-align: middle; "
        Me.otxt_KaisyaCode.Text = "10101010101"
        Me.otxt_KaisyaCode.Top = 0.5902778!
        Me.otxt_KaisyaCode.Width = 0.8659722!
        '
        'olbl_KouzaNo_Line
        '
        Me.olbl_KouzaNo_Line.Border.BottomColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.olbl_KouzaNo_Line.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.olbl_KouzaNo_Line.Border.LeftColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.olbl_KouzaNo_Line.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.olbl_KouzaNo_Line.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_KouzaNo_Line.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_KouzaNo_Line.Border.TopColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.olbl_KouzaNo_Line.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.olbl_KouzaNo_Line.Height = 0.5513889!
        Me.olbl_KouzaNo_Line.HyperLink = Nothing
        Me.olbl_KouzaNo_Line.Left = 6.220139!
        Me.olbl_KouzaNo_Line.MultiLine = False
        Me.olbl_KouzaNo_Line.Name = "olbl_KouzaNo_Line"
        Me.olbl_KouzaNo_Line.Style = "font-family: 'ＭＳ ゴシック'; "
        Me.olbl_KouzaNo_Line.Text = Nothing
        Me.olbl_KouzaNo_Line.Top = 0.7875!
        Me.olbl_KouzaNo_Line.Width = 0.6694444!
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
        Me.olbl_Kouza.Left = 0.07847222!
        Me.olbl_Kouza.MultiLine = False
        Me.olbl_Kouza.Name = "olbl_Kouza"
        Me.olbl_Kouza.Style = "text-align: right; font-family: 'ＭＳ ゴシック'; vertical-align: middle; "
        Me.olbl_Kouza.Text = "出金口座："
        Me.olbl_Kouza.Top = 0.4333333!
        Me.olbl_Kouza.Width = 1.023611!
        '
        'otxt_BankCode
        '
        Me.otxt_BankCode.Border.BottomColor = System.Drawing.Color.Black
        Me.otxt_BankCode.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_BankCode.Border.LeftColor = System.Drawing.Color.Black
        Me.otxt_BankCode.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_BankCode.Border.RightColor = System.Drawing.Color.Black
        Me.otxt_BankCode.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_BankCode.Border.TopColor = System.Drawing.Color.Black
        Me.otxt_BankCode.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_BankCode.CanGrow = False
        Me.otxt_BankCode.Height = 0.1569444!
        Me.otxt_BankCode.Left = 1.063194!
        Me.otxt_BankCode.MultiLine = False
        Me.otxt_BankCode.Name = "otxt_BankCode"
        Me.otxt_BankCode.Style = "font-family: 'ＭＳ ゴシック'; vertical-align: middle; "
        Me.otxt_BankCode.Text = "44444"
        Me.otxt_BankCode.Top = 0.4333333!
        Me.otxt_BankCode.Width = 0.39375!
        '
        'otxt_BankNameKana
        '
        Me.otxt_BankNameKana.Border.BottomColor = System.Drawing.Color.Black
        Me.otxt_BankNameKana.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_BankNameKana.Border.LeftColor = System.Drawing.Color.Black
        Me.otxt_BankNameKana.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_BankNameKana.Border.RightColor = System.Drawing.Color.Black
        Me.otxt_BankNameKana.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_BankNameKana.Border.TopColor = System.Drawing.Color.Black
        Me.otxt_BankNameKana.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_BankNameKana.CanGrow = False
        Me.otxt_BankNameKana.Height = 0.1569444!
        Me.otxt_BankNameKana.Left = 1.456944!
        Me.otxt_BankNameKana.MultiLine = False
        Me.otxt_BankNameKana.Name = "otxt_BankNameKana"
        Me.otxt_BankNameKana.Style = "font-family: 'ＭＳ ゴシック'; white-space: nowrap; vertical-align: middle; "
        Me.otxt_BankNameKana.Text = "1515151515151515"
        Me.otxt_BankNameKana.Top = 0.4333333!
        Me.otxt_BankNameKana.Width = 1.220139!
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
        Me.otxt_ShitenCode.Height = 0.1569444!
        Me.otxt_ShitenCode.Left = 2.75625!
        Me.otxt_ShitenCode.MultiLine = False
        Me.otxt_ShitenCode.Name = "otxt_ShitenCode"
        Me.otxt_ShitenCode.Style = "font-family: 'ＭＳ ゴシック'; white-space: nowrap; vertical-align: middle; "
        Me.otxt_ShitenCode.Text = "3333"
        Me.otxt_ShitenCode.Top = 0.4333333!
        Me.otxt_ShitenCode.Width = 0.3145833!
        '
        'otxt_ShitenNameKana
        '
        Me.otxt_ShitenNameKana.Border.BottomColor = System.Drawing.Color.Black
        Me.otxt_ShitenNameKana.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_ShitenNameKana.Border.LeftColor = System.Drawing.Color.Black
        Me.otxt_ShitenNameKana.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_ShitenNameKana.Border.RightColor = System.Drawing.Color.Black
        Me.otxt_ShitenNameKana.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_ShitenNameKana.Border.TopColor = System.Drawing.Color.Black
        Me.otxt_ShitenNameKana.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_ShitenNameKana.CanGrow = False
        Me.otxt_ShitenNameKana.Height = 0.1569444!
        Me.otxt_ShitenNameKana.Left = 3.070833!
        Me.otxt_ShitenNameKana.MultiLine = False
        Me.otxt_ShitenNameKana.Name = "otxt_ShitenNameKana"
        Me.otxt_ShitenNameKana.Style = "font-family: 'ＭＳ ゴシック'; white-space: nowrap; vertical-align: middle; "
        Me.otxt_ShitenNameKana.Text = "1515151515151515"
        Me.otxt_ShitenNameKana.Top = 0.4333333!
        Me.otxt_ShitenNameKana.Width = 1.220833!
        '
        'otxt_Yokin
        '
        Me.otxt_Yokin.Border.BottomColor = System.Drawing.Color.Black
        Me.otxt_Yokin.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Yokin.Border.LeftColor = System.Drawing.Color.Black
        Me.otxt_Yokin.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Yokin.Border.RightColor = System.Drawing.Color.Black
        Me.otxt_Yokin.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Yokin.Border.TopColor = System.Drawing.Color.Black
        Me.otxt_Yokin.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Yokin.CanGrow = False
        Me.otxt_Yokin.Height = 0.1569444!
        Me.otxt_Yokin.Left = 4.60625!
        Me.otxt_Yokin.MultiLine = False
        Me.otxt_Yokin.Name = "otxt_Yokin"
        Me.otxt_Yokin.Style = "text-align: center; font-family: 'ＭＳ ゴシック'; white-space: nowrap; vertical-ali" & _
            "gn: middle; "
        Me.otxt_Yokin.Text = "888888888"
        Me.otxt_Yokin.Top = 0.4333333!
        Me.otxt_Yokin.Width = 0.6694444!
        '
        'otxt_KouzaNo
        '
        Me.otxt_KouzaNo.Border.BottomColor = System.Drawing.Color.Black
        Me.otxt_KouzaNo.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_KouzaNo.Border.LeftColor = System.Drawing.Color.Black
        Me.otxt_KouzaNo.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_KouzaNo.Border.RightColor = System.Drawing.Color.Black
        Me.otxt_KouzaNo.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_KouzaNo.Border.TopColor = System.Drawing.Color.Black
        Me.otxt_KouzaNo.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_KouzaNo.CanGrow = False
        Me.otxt_KouzaNo.Height = 0.1569444!
        Me.otxt_KouzaNo.Left = 5.275694!
        Me.otxt_KouzaNo.MultiLine = False
        Me.otxt_KouzaNo.Name = "otxt_KouzaNo"
        Me.otxt_KouzaNo.Style = "text-align: right; font-family: 'ＭＳ ゴシック'; white-space: nowrap; vertical-alig" & _
            "n: middle; "
        Me.otxt_KouzaNo.Text = "77777777"
        Me.otxt_KouzaNo.Top = 0.4333333!
        Me.otxt_KouzaNo.Width = 0.5902778!
        '
        'olbl_FurikomiIrai
        '
        Me.olbl_FurikomiIrai.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_FurikomiIrai.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_FurikomiIrai.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_FurikomiIrai.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_FurikomiIrai.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_FurikomiIrai.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_FurikomiIrai.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_FurikomiIrai.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_FurikomiIrai.Height = 0.1972222!
        Me.olbl_FurikomiIrai.HyperLink = Nothing
        Me.olbl_FurikomiIrai.Left = 0.07847222!
        Me.olbl_FurikomiIrai.MultiLine = False
        Me.olbl_FurikomiIrai.Name = "olbl_FurikomiIrai"
        Me.olbl_FurikomiIrai.Style = "text-align: right; font-family: 'ＭＳ ゴシック'; vertical-align: middle; "
        Me.olbl_FurikomiIrai.Text = "振込依頼人名："
        Me.olbl_FurikomiIrai.Top = 0.5902778!
        Me.olbl_FurikomiIrai.Width = 1.023611!
        '
        'otxt_FurikomiIraiKana
        '
        Me.otxt_FurikomiIraiKana.Border.BottomColor = System.Drawing.Color.Black
        Me.otxt_FurikomiIraiKana.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_FurikomiIraiKana.Border.LeftColor = System.Drawing.Color.Black
        Me.otxt_FurikomiIraiKana.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_FurikomiIraiKana.Border.RightColor = System.Drawing.Color.Black
        Me.otxt_FurikomiIraiKana.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_FurikomiIraiKana.Border.TopColor = System.Drawing.Color.Black
        Me.otxt_FurikomiIraiKana.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_FurikomiIraiKana.CanGrow = False
        Me.otxt_FurikomiIraiKana.Height = 0.1972222!
        Me.otxt_FurikomiIraiKana.Left = 1.063194!
        Me.otxt_FurikomiIraiKana.MultiLine = False
        Me.otxt_FurikomiIraiKana.Name = "otxt_FurikomiIraiKana"
        Me.otxt_FurikomiIraiKana.Style = "font-family: 'ＭＳ ゴシック'; white-space: nowrap; vertical-align: middle; "
        Me.otxt_FurikomiIraiKana.Text = "40404040404040404040404040404040404040404"
        Me.otxt_FurikomiIraiKana.Top = 0.5902778!
        Me.otxt_FurikomiIraiKana.Width = 2.952778!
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
        Me.olbl_KaisyaCode.Height = 0.1972222!
        Me.olbl_KaisyaCode.HyperLink = Nothing
        Me.olbl_KaisyaCode.Left = 4.488194!
        Me.olbl_KaisyaCode.MultiLine = False
        Me.olbl_KaisyaCode.Name = "olbl_KaisyaCode"
        Me.olbl_KaisyaCode.Style = "text-align: right; font-family: 'ＭＳ ゴシック'; vertical-align: middle; "
        Me.olbl_KaisyaCode.Text = "会社コード："
        Me.olbl_KaisyaCode.Top = 0.5902778!
        Me.olbl_KaisyaCode.Width = 0.8659722!
        '
        'otxt_Tuki
        '
        Me.otxt_Tuki.Border.BottomColor = System.Drawing.Color.Black
        Me.otxt_Tuki.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Tuki.Border.LeftColor = System.Drawing.Color.Black
        Me.otxt_Tuki.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Tuki.Border.RightColor = System.Drawing.Color.Black
        Me.otxt_Tuki.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Tuki.Border.TopColor = System.Drawing.Color.Black
        Me.otxt_Tuki.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Tuki.CanGrow = False
        Me.otxt_Tuki.Height = 0.1972222!
        Me.otxt_Tuki.Left = 7.283333!
        Me.otxt_Tuki.MultiLine = False
        Me.otxt_Tuki.Name = "otxt_Tuki"
        Me.otxt_Tuki.Style = "text-align: right; font-family: 'ＭＳ ゴシック'; white-space: nowrap; vertical-align" & _
            ": middle; "
        Me.otxt_Tuki.Text = "222"
        Me.otxt_Tuki.Top = 0.5902778!
        Me.otxt_Tuki.Width = 0.2756944!
        '
        'olbl_Uketorinin_Line
        '
        Me.olbl_Uketorinin_Line.Border.BottomColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.olbl_Uketorinin_Line.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.olbl_Uketorinin_Line.Border.LeftColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.olbl_Uketorinin_Line.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.olbl_Uketorinin_Line.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_Uketorinin_Line.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Uketorinin_Line.Border.TopColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.olbl_Uketorinin_Line.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.olbl_Uketorinin_Line.Height = 0.5513889!
        Me.olbl_Uketorinin_Line.HyperLink = Nothing
        Me.olbl_Uketorinin_Line.Left = 0.07847222!
        Me.olbl_Uketorinin_Line.MultiLine = False
        Me.olbl_Uketorinin_Line.Name = "olbl_Uketorinin_Line"
        Me.olbl_Uketorinin_Line.Style = "font-family: 'ＭＳ ゴシック'; "
        Me.olbl_Uketorinin_Line.Text = Nothing
        Me.olbl_Uketorinin_Line.Top = 0.7875!
        Me.olbl_Uketorinin_Line.Width = 2.322917!
        '
        'olbl_Bank_Line
        '
        Me.olbl_Bank_Line.Border.BottomColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.olbl_Bank_Line.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.olbl_Bank_Line.Border.LeftColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.olbl_Bank_Line.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.olbl_Bank_Line.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_Bank_Line.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Bank_Line.Border.TopColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.olbl_Bank_Line.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.olbl_Bank_Line.Height = 0.5513889!
        Me.olbl_Bank_Line.HyperLink = Nothing
        Me.olbl_Bank_Line.Left = 2.401389!
        Me.olbl_Bank_Line.MultiLine = False
        Me.olbl_Bank_Line.Name = "olbl_Bank_Line"
        Me.olbl_Bank_Line.Style = "font-family: 'ＭＳ ゴシック'; "
        Me.olbl_Bank_Line.Text = Nothing
        Me.olbl_Bank_Line.Top = 0.7875!
        Me.olbl_Bank_Line.Width = 1.614583!
        '
        'olbl_Shiten_Line
        '
        Me.olbl_Shiten_Line.Border.BottomColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.olbl_Shiten_Line.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.olbl_Shiten_Line.Border.LeftColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.olbl_Shiten_Line.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.olbl_Shiten_Line.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_Shiten_Line.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Shiten_Line.Border.TopColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.olbl_Shiten_Line.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.olbl_Shiten_Line.Height = 0.5513889!
        Me.olbl_Shiten_Line.HyperLink = Nothing
        Me.olbl_Shiten_Line.Left = 4.015972!
        Me.olbl_Shiten_Line.MultiLine = False
        Me.olbl_Shiten_Line.Name = "olbl_Shiten_Line"
        Me.olbl_Shiten_Line.Style = "font-family: 'ＭＳ ゴシック'; "
        Me.olbl_Shiten_Line.Text = Nothing
        Me.olbl_Shiten_Line.Top = 0.7875!
        Me.olbl_Shiten_Line.Width = 1.535417!
        '
        'olbl_Kamoku_Line
        '
        Me.olbl_Kamoku_Line.Border.BottomColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.olbl_Kamoku_Line.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.olbl_Kamoku_Line.Border.LeftColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.olbl_Kamoku_Line.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.olbl_Kamoku_Line.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_Kamoku_Line.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Kamoku_Line.Border.TopColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.olbl_Kamoku_Line.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.olbl_Kamoku_Line.Height = 0.5513889!
        Me.olbl_Kamoku_Line.HyperLink = Nothing
        Me.olbl_Kamoku_Line.Left = 5.551389!
        Me.olbl_Kamoku_Line.MultiLine = False
        Me.olbl_Kamoku_Line.Name = "olbl_Kamoku_Line"
        Me.olbl_Kamoku_Line.Style = "font-family: 'ＭＳ ゴシック'; "
        Me.olbl_Kamoku_Line.Text = Nothing
        Me.olbl_Kamoku_Line.Top = 0.7875!
        Me.olbl_Kamoku_Line.Width = 0.66875!
        '
        'olbl_UketorininKana_Name
        '
        Me.olbl_UketorininKana_Name.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_UketorininKana_Name.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_UketorininKana_Name.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_UketorininKana_Name.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_UketorininKana_Name.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_UketorininKana_Name.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_UketorininKana_Name.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_UketorininKana_Name.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_UketorininKana_Name.Height = 0.1576389!
        Me.olbl_UketorininKana_Name.HyperLink = Nothing
        Me.olbl_UketorininKana_Name.Left = 0.07847222!
        Me.olbl_UketorininKana_Name.MultiLine = False
        Me.olbl_UketorininKana_Name.Name = "olbl_UketorininKana_Name"
        Me.olbl_UketorininKana_Name.Style = "text-align: center; font-family: 'ＭＳ ゴシック'; vertical-align: middle; "
        Me.olbl_UketorininKana_Name.Text = "受取人名カナ"
        Me.olbl_UketorininKana_Name.Top = 0.9055555!
        Me.olbl_UketorininKana_Name.Width = 2.322917!
        '
        'olbl_Bank_Name
        '
        Me.olbl_Bank_Name.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_Bank_Name.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Bank_Name.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_Bank_Name.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Bank_Name.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_Bank_Name.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Bank_Name.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_Bank_Name.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Bank_Name.Height = 0.1576389!
        Me.olbl_Bank_Name.HyperLink = Nothing
        Me.olbl_Bank_Name.Left = 2.401389!
        Me.olbl_Bank_Name.MultiLine = False
        Me.olbl_Bank_Name.Name = "olbl_Bank_Name"
        Me.olbl_Bank_Name.Style = "text-align: center; font-family: 'ＭＳ ゴシック'; vertical-align: middle; "
        Me.olbl_Bank_Name.Text = "銀　行"
        Me.olbl_Bank_Name.Top = 0.9055555!
        Me.olbl_Bank_Name.Width = 1.614583!
        '
        'olbl_ShitenKana_Name
        '
        Me.olbl_ShitenKana_Name.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_ShitenKana_Name.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_ShitenKana_Name.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_ShitenKana_Name.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_ShitenKana_Name.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_ShitenKana_Name.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_ShitenKana_Name.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_ShitenKana_Name.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_ShitenKana_Name.Height = 0.1576389!
        Me.olbl_ShitenKana_Name.HyperLink = Nothing
        Me.olbl_ShitenKana_Name.Left = 4.015972!
        Me.olbl_ShitenKana_Name.MultiLine = False
        Me.olbl_ShitenKana_Name.Name = "olbl_ShitenKana_Name"
        Me.olbl_ShitenKana_Name.Style = "text-align: center; font-family: 'ＭＳ ゴシック'; vertical-align: middle; "
        Me.olbl_ShitenKana_Name.Text = "支　店"
        Me.olbl_ShitenKana_Name.Top = 0.9055555!
        Me.olbl_ShitenKana_Name.Width = 1.535417!
        '
        'olbl_Kingaku_Line
        '
        Me.olbl_Kingaku_Line.Border.BottomColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.olbl_Kingaku_Line.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.olbl_Kingaku_Line.Border.LeftColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.olbl_Kingaku_Line.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.olbl_Kingaku_Line.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_Kingaku_Line.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Kingaku_Line.Border.TopColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.olbl_Kingaku_Line.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.olbl_Kingaku_Line.Height = 0.5513889!
        Me.olbl_Kingaku_Line.HyperLink = Nothing
        Me.olbl_Kingaku_Line.Left = 6.889583!
        Me.olbl_Kingaku_Line.MultiLine = False
        Me.olbl_Kingaku_Line.Name = "olbl_Kingaku_Line"
        Me.olbl_Kingaku_Line.Style = "font-family: 'ＭＳ ゴシック'; "
        Me.olbl_Kingaku_Line.Text = Nothing
        Me.olbl_Kingaku_Line.Top = 0.7875!
        Me.olbl_Kingaku_Line.Width = 1.259722!
        '
        'olbl_VariousNo_Line
        '
        Me.olbl_VariousNo_Line.Border.BottomColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.olbl_VariousNo_Line.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.olbl_VariousNo_Line.Border.LeftColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.olbl_VariousNo_Line.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.olbl_VariousNo_Line.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_VariousNo_Line.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_VariousNo_Line.Border.TopColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.olbl_VariousNo_Line.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.olbl_VariousNo_Line.Height = 0.5513889!
        Me.olbl_VariousNo_Line.HyperLink = Nothing
        Me.olbl_VariousNo_Line.Left = 8.149305!
        Me.olbl_VariousNo_Line.MultiLine = False
        Me.olbl_VariousNo_Line.Name = "olbl_VariousNo_Line"
        Me.olbl_VariousNo_Line.Style = "font-family: 'ＭＳ ゴシック'; "
        Me.olbl_VariousNo_Line.Text = Nothing
        Me.olbl_VariousNo_Line.Top = 0.7875!
        Me.olbl_VariousNo_Line.Width = 1.890278!
        '
        'olbl_Fuka_Line
        '
        Me.olbl_Fuka_Line.Border.BottomColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.olbl_Fuka_Line.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.olbl_Fuka_Line.Border.LeftColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.olbl_Fuka_Line.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.olbl_Fuka_Line.Border.RightColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.olbl_Fuka_Line.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.olbl_Fuka_Line.Border.TopColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.olbl_Fuka_Line.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.olbl_Fuka_Line.Height = 0.5513889!
        Me.olbl_Fuka_Line.HyperLink = Nothing
        Me.olbl_Fuka_Line.Left = 10.03958!
        Me.olbl_Fuka_Line.MultiLine = False
        Me.olbl_Fuka_Line.Name = "olbl_Fuka_Line"
        Me.olbl_Fuka_Line.Style = "font-family: 'ＭＳ ゴシック'; "
        Me.olbl_Fuka_Line.Text = Nothing
        Me.olbl_Fuka_Line.Top = 0.7875!
        Me.olbl_Fuka_Line.Width = 0.2756944!
        '
        'olbl_Kamoku_Name
        '
        Me.olbl_Kamoku_Name.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_Kamoku_Name.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Kamoku_Name.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_Kamoku_Name.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Kamoku_Name.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_Kamoku_Name.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Kamoku_Name.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_Kamoku_Name.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Kamoku_Name.Height = 0.1576389!
        Me.olbl_Kamoku_Name.HyperLink = Nothing
        Me.olbl_Kamoku_Name.Left = 5.551389!
        Me.olbl_Kamoku_Name.MultiLine = False
        Me.olbl_Kamoku_Name.Name = "olbl_Kamoku_Name"
        Me.olbl_Kamoku_Name.Style = "text-align: center; font-family: 'ＭＳ ゴシック'; vertical-align: middle; "
        Me.olbl_Kamoku_Name.Text = "科目"
        Me.olbl_Kamoku_Name.Top = 0.9055555!
        Me.olbl_Kamoku_Name.Width = 0.66875!
        '
        'olbl_KouzaNo_Name
        '
        Me.olbl_KouzaNo_Name.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_KouzaNo_Name.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_KouzaNo_Name.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_KouzaNo_Name.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_KouzaNo_Name.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_KouzaNo_Name.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_KouzaNo_Name.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_KouzaNo_Name.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_KouzaNo_Name.Height = 0.1576389!
        Me.olbl_KouzaNo_Name.HyperLink = Nothing
        Me.olbl_KouzaNo_Name.Left = 6.220139!
        Me.olbl_KouzaNo_Name.MultiLine = False
        Me.olbl_KouzaNo_Name.Name = "olbl_KouzaNo_Name"
        Me.olbl_KouzaNo_Name.Style = "text-align: center; font-family: 'ＭＳ ゴシック'; vertical-align: middle; "
        Me.olbl_KouzaNo_Name.Text = "口座番号"
        Me.olbl_KouzaNo_Name.Top = 0.9055555!
        Me.olbl_KouzaNo_Name.Width = 0.6694444!
        '
        'olbl_Kingaku1_Name
        '
        Me.olbl_Kingaku1_Name.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_Kingaku1_Name.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Kingaku1_Name.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_Kingaku1_Name.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Kingaku1_Name.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_Kingaku1_Name.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Kingaku1_Name.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_Kingaku1_Name.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Kingaku1_Name.Height = 0.1576389!
        Me.olbl_Kingaku1_Name.HyperLink = Nothing
        Me.olbl_Kingaku1_Name.Left = 6.889583!
        Me.olbl_Kingaku1_Name.MultiLine = False
        Me.olbl_Kingaku1_Name.Name = "olbl_Kingaku1_Name"
        Me.olbl_Kingaku1_Name.Style = "text-align: center; font-family: 'ＭＳ ゴシック'; vertical-align: middle; "
        Me.olbl_Kingaku1_Name.Text = "振込金額"
        Me.olbl_Kingaku1_Name.Top = 0.9055555!
        Me.olbl_Kingaku1_Name.Width = 1.259722!
        '
        'olbl_No1_Name
        '
        Me.olbl_No1_Name.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_No1_Name.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_No1_Name.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_No1_Name.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_No1_Name.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_No1_Name.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_No1_Name.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_No1_Name.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_No1_Name.Height = 0.1576389!
        Me.olbl_No1_Name.HyperLink = Nothing
        Me.olbl_No1_Name.Left = 8.149305!
        Me.olbl_No1_Name.MultiLine = False
        Me.olbl_No1_Name.Name = "olbl_No1_Name"
        Me.olbl_No1_Name.Style = "text-align: center; font-family: 'ＭＳ ゴシック'; vertical-align: middle; "
        Me.olbl_No1_Name.Text = "受取人番号　依頼人番号"
        Me.olbl_No1_Name.Top = 0.9055555!
        Me.olbl_No1_Name.Width = 1.890278!
        '
        'olbl_No2_Name
        '
        Me.olbl_No2_Name.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_No2_Name.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_No2_Name.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_No2_Name.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_No2_Name.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_No2_Name.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_No2_Name.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_No2_Name.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_No2_Name.Height = 0.1576389!
        Me.olbl_No2_Name.HyperLink = Nothing
        Me.olbl_No2_Name.Left = 8.149305!
        Me.olbl_No2_Name.MultiLine = False
        Me.olbl_No2_Name.Name = "olbl_No2_Name"
        Me.olbl_No2_Name.Style = "text-align: center; font-family: 'ＭＳ ゴシック'; vertical-align: middle; "
        Me.olbl_No2_Name.Text = "依頼人明細＜ＥＤＩ＞"
        Me.olbl_No2_Name.Top = 1.102083!
        Me.olbl_No2_Name.Width = 1.890278!
        '
        'olbl_Fuka1_Name
        '
        Me.olbl_Fuka1_Name.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_Fuka1_Name.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Fuka1_Name.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_Fuka1_Name.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Fuka1_Name.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_Fuka1_Name.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Fuka1_Name.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_Fuka1_Name.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Fuka1_Name.Height = 0.1576389!
        Me.olbl_Fuka1_Name.HyperLink = Nothing
        Me.olbl_Fuka1_Name.Left = 10.03958!
        Me.olbl_Fuka1_Name.MultiLine = False
        Me.olbl_Fuka1_Name.Name = "olbl_Fuka1_Name"
        Me.olbl_Fuka1_Name.Style = "text-align: center; font-family: 'ＭＳ ゴシック'; vertical-align: middle; "
        Me.olbl_Fuka1_Name.Text = "付"
        Me.olbl_Fuka1_Name.Top = 0.9055555!
        Me.olbl_Fuka1_Name.Width = 0.2756944!
        '
        'olbl_Fuka2_Name
        '
        Me.olbl_Fuka2_Name.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_Fuka2_Name.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Fuka2_Name.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_Fuka2_Name.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Fuka2_Name.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_Fuka2_Name.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Fuka2_Name.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_Fuka2_Name.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Fuka2_Name.Height = 0.1576389!
        Me.olbl_Fuka2_Name.HyperLink = Nothing
        Me.olbl_Fuka2_Name.Left = 10.03958!
        Me.olbl_Fuka2_Name.MultiLine = False
        Me.olbl_Fuka2_Name.Name = "olbl_Fuka2_Name"
        Me.olbl_Fuka2_Name.Style = "text-align: center; font-family: 'ＭＳ ゴシック'; vertical-align: middle; "
        Me.olbl_Fuka2_Name.Text = "加"
        Me.olbl_Fuka2_Name.Top = 1.102083!
        Me.olbl_Fuka2_Name.Width = 0.2756944!
        '
        'olbl_kugiri
        '
        Me.olbl_kugiri.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_kugiri.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_kugiri.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_kugiri.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_kugiri.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_kugiri.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_kugiri.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_kugiri.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_kugiri.Height = 0.1972222!
        Me.olbl_kugiri.HyperLink = Nothing
        Me.olbl_kugiri.Left = 7.559028!
        Me.olbl_kugiri.MultiLine = False
        Me.olbl_kugiri.Name = "olbl_kugiri"
        Me.olbl_kugiri.Style = "font-family: 'ＭＳ ゴシック'; vertical-align: middle; "
        Me.olbl_kugiri.Text = "/"
        Me.olbl_kugiri.Top = 0.5902778!
        Me.olbl_kugiri.Width = 0.1180556!
        '
        'otxt_Day
        '
        Me.otxt_Day.Border.BottomColor = System.Drawing.Color.Black
        Me.otxt_Day.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Day.Border.LeftColor = System.Drawing.Color.Black
        Me.otxt_Day.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Day.Border.RightColor = System.Drawing.Color.Black
        Me.otxt_Day.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Day.Border.TopColor = System.Drawing.Color.Black
        Me.otxt_Day.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Day.CanGrow = False
        Me.otxt_Day.Height = 0.1972222!
        Me.otxt_Day.Left = 7.677083!
        Me.otxt_Day.MultiLine = False
        Me.otxt_Day.Name = "otxt_Day"
        Me.otxt_Day.Style = "font-family: 'ＭＳ ゴシック'; white-space: nowrap; vertical-align: middle; "
        Me.otxt_Day.Text = "222"
        Me.otxt_Day.Top = 0.5902778!
        Me.otxt_Day.Width = 0.2756944!
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.olbl_TotalFrame, Me.olbl_PFTitle, Me.olbl_Kensu, Me.otxt_Kensu, Me.olbl_FurikomiKingaku_Total, Me.otxt_FurikomiKingaku_Total, Me.olbl_Message})
        Me.PageFooter.Height = 0.5625!
        Me.PageFooter.Name = "PageFooter"
        '
        'olbl_TotalFrame
        '
        Me.olbl_TotalFrame.Border.BottomColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.olbl_TotalFrame.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.olbl_TotalFrame.Border.LeftColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.olbl_TotalFrame.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.olbl_TotalFrame.Border.RightColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.olbl_TotalFrame.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.olbl_TotalFrame.Border.TopColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.olbl_TotalFrame.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.Solid
        Me.olbl_TotalFrame.Height = 0.3541667!
        Me.olbl_TotalFrame.HyperLink = Nothing
        Me.olbl_TotalFrame.Left = 0.0738189!
        Me.olbl_TotalFrame.MultiLine = False
        Me.olbl_TotalFrame.Name = "olbl_TotalFrame"
        Me.olbl_TotalFrame.Style = "font-family: 'ＭＳ ゴシック'; "
        Me.olbl_TotalFrame.Text = Nothing
        Me.olbl_TotalFrame.Top = 0.1722441!
        Me.olbl_TotalFrame.Width = 10.23681!
        '
        'olbl_PFTitle
        '
        Me.olbl_PFTitle.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_PFTitle.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_PFTitle.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_PFTitle.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_PFTitle.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_PFTitle.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_PFTitle.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_PFTitle.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_PFTitle.Height = 0.1576389!
        Me.olbl_PFTitle.HyperLink = Nothing
        Me.olbl_PFTitle.Left = 0.0738189!
        Me.olbl_PFTitle.MultiLine = False
        Me.olbl_PFTitle.Name = "olbl_PFTitle"
        Me.olbl_PFTitle.Style = "font-family: 'ＭＳ ゴシック'; vertical-align: middle; "
        Me.olbl_PFTitle.Text = "［合計情報］"
        Me.olbl_PFTitle.Top = 0.2952756!
        Me.olbl_PFTitle.Width = 1.023611!
        '
        'olbl_Kensu
        '
        Me.olbl_Kensu.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_Kensu.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Kensu.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_Kensu.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Kensu.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_Kensu.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Kensu.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_Kensu.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Kensu.Height = 0.1576389!
        Me.olbl_Kensu.HyperLink = Nothing
        Me.olbl_Kensu.Left = 1.254921!
        Me.olbl_Kensu.MultiLine = False
        Me.olbl_Kensu.Name = "olbl_Kensu"
        Me.olbl_Kensu.Style = "text-align: right; font-family: 'ＭＳ ゴシック'; vertical-align: middle; "
        Me.olbl_Kensu.Text = "明細件数"
        Me.olbl_Kensu.Top = 0.2952756!
        Me.olbl_Kensu.Width = 0.6694444!
        '
        'otxt_Kensu
        '
        Me.otxt_Kensu.Border.BottomColor = System.Drawing.Color.Black
        Me.otxt_Kensu.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Kensu.Border.LeftColor = System.Drawing.Color.Black
        Me.otxt_Kensu.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Kensu.Border.RightColor = System.Drawing.Color.Black
        Me.otxt_Kensu.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Kensu.Border.TopColor = System.Drawing.Color.Black
        Me.otxt_Kensu.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Kensu.CanGrow = False
        Me.otxt_Kensu.Height = 0.1576389!
        Me.otxt_Kensu.Left = 1.919291!
        Me.otxt_Kensu.MultiLine = False
        Me.otxt_Kensu.Name = "otxt_Kensu"
        Me.otxt_Kensu.Style = "text-align: right; font-family: 'ＭＳ ゴシック'; white-space: nowrap; vertical-align" & _
            ": middle; "
        Me.otxt_Kensu.Text = "X777,777件"
        Me.otxt_Kensu.Top = 0.2952756!
        Me.otxt_Kensu.Width = 1.220139!
        '
        'olbl_FurikomiKingaku_Total
        '
        Me.olbl_FurikomiKingaku_Total.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_FurikomiKingaku_Total.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_FurikomiKingaku_Total.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_FurikomiKingaku_Total.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_FurikomiKingaku_Total.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_FurikomiKingaku_Total.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_FurikomiKingaku_Total.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_FurikomiKingaku_Total.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_FurikomiKingaku_Total.Height = 0.1576389!
        Me.olbl_FurikomiKingaku_Total.HyperLink = Nothing
        Me.olbl_FurikomiKingaku_Total.Left = 3.690945!
        Me.olbl_FurikomiKingaku_Total.MultiLine = False
        Me.olbl_FurikomiKingaku_Total.Name = "olbl_FurikomiKingaku_Total"
        Me.olbl_FurikomiKingaku_Total.Style = "text-align: right; font-family: 'ＭＳ ゴシック'; vertical-align: middle; "
        Me.olbl_FurikomiKingaku_Total.Text = "振込金額"
        Me.olbl_FurikomiKingaku_Total.Top = 0.2952756!
        Me.olbl_FurikomiKingaku_Total.Width = 0.6694444!
        '
        'otxt_FurikomiKingaku_Total
        '
        Me.otxt_FurikomiKingaku_Total.Border.BottomColor = System.Drawing.Color.Black
        Me.otxt_FurikomiKingaku_Total.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_FurikomiKingaku_Total.Border.LeftColor = System.Drawing.Color.Black
        Me.otxt_FurikomiKingaku_Total.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_FurikomiKingaku_Total.Border.RightColor = System.Drawing.Color.Black
        Me.otxt_FurikomiKingaku_Total.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_FurikomiKingaku_Total.Border.TopColor = System.Drawing.Color.Black
        Me.otxt_FurikomiKingaku_Total.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_FurikomiKingaku_Total.CanGrow = False
        Me.otxt_FurikomiKingaku_Total.Height = 0.1576389!
        Me.otxt_FurikomiKingaku_Total.Left = 4.379921!
        Me.otxt_FurikomiKingaku_Total.MultiLine = False
        Me.otxt_FurikomiKingaku_Total.Name = "otxt_FurikomiKingaku_Total"
        Me.otxt_FurikomiKingaku_Total.Style = "text-align: right; font-family: 'ＭＳ ゴシック'; white-space: nowrap; vertical-ali" & _
            "gn: middle; "
        Me.otxt_FurikomiKingaku_Total.Text = "171,171,171,171円"
        Me.otxt_FurikomiKingaku_Total.Top = 0.2952756!
        Me.otxt_FurikomiKingaku_Total.Width = 1.220139!
        '
        'olbl_Message
        '
        Me.olbl_Message.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_Message.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Message.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_Message.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Message.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_Message.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Message.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_Message.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Message.Height = 0.1576389!
        Me.olbl_Message.HyperLink = Nothing
        Me.olbl_Message.Left = 6.063194!
        Me.olbl_Message.MultiLine = False
        Me.olbl_Message.Name = "olbl_Message"
        Me.olbl_Message.Style = "text-align: right; font-family: 'ＭＳ ゴシック'; vertical-align: middle; "
        Me.olbl_Message.Text = "依頼人番号に「*」表示がある場合、受取人番号２となります。"
        Me.olbl_Message.Top = 0.003937008!
        Me.olbl_Message.Width = 4.094444!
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
        Me.olbl_PrintEnd.Left = 8.415355!
        Me.olbl_PrintEnd.MultiLine = False
        Me.olbl_PrintEnd.Name = "olbl_PrintEnd"
        Me.olbl_PrintEnd.Style = "text-align: right; font-family: 'ＭＳ ゴシック'; "
        Me.olbl_PrintEnd.Text = "＊＊＊ プリント終了 ＊＊＊"
        Me.olbl_PrintEnd.Top = 0!
        Me.olbl_PrintEnd.Width = 1.889583!
        '
        'AR_IR007
        '
        Me.MasterReport = False
        Me.PageSettings.Margins.Bottom = 0.4918528!
        Me.PageSettings.Margins.Left = 0.590278!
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
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: 'inherit'; font-style: inherit; font-variant: inherit; font-weight: bol" & _
                    "d; font-size: 16pt; font-size-adjust: inherit; font-stretch: inherit; ", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: 'Times New Roman'; font-style: italic; font-variant: inherit; font-weight" & _
                    ": bold; font-size: 14pt; font-size-adjust: inherit; font-stretch: inherit; ", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: 'inherit'; font-style: inherit; font-variant: inherit; font-weight: bol" & _
                    "d; font-size: 13pt; font-size-adjust: inherit; font-stretch: inherit; ", "Heading3", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("", "Heading4", "Normal"))
        CType(Me.olbl_Uketorinin_DLine, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_Bank_DLine, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_Shiten_DLine, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_Kamoku_DLine, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_KouzaNo_DLine, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_Kingaku_DLine, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_Bikou_DLine, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_UketorininKana, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_ShitenCode_Detail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_BankCode_Detail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_Yokin_Detail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_KouzaNo_Detail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_FurikomiKingaku, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_BankKana_Detail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_ShitenKana_Detail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_UketoriNo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_UketoriIraiNo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_IraininMeisai, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_Fuka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_Title, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_001, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_PrintDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_CurPage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_TotalPage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_PageCount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_Shiteibi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_KaisyaCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_KouzaNo_Line, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_Kouza, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_BankCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_BankNameKana, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_ShitenCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_ShitenNameKana, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_Yokin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_KouzaNo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_FurikomiIrai, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_FurikomiIraiKana, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_KaisyaCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_Tuki, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_Uketorinin_Line, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_Bank_Line, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_Shiten_Line, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_Kamoku_Line, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_UketorininKana_Name, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_Bank_Name, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_ShitenKana_Name, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_Kingaku_Line, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_VariousNo_Line, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_Fuka_Line, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_Kamoku_Name, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_KouzaNo_Name, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_Kingaku1_Name, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_No1_Name, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_No2_Name, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_Fuka1_Name, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_Fuka2_Name, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_kugiri, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_Day, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_TotalFrame, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_PFTitle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_Kensu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_Kensu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_FurikomiKingaku_Total, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_FurikomiKingaku_Total, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_Message, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_PrintEnd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
End Class
