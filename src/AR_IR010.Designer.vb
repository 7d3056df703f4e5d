<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class AR_IR010
    Inherits GrapeCity.ActiveReports.SectionReport


    'リポートはコンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
        End If
        MyBase.Dispose(disposing)
    End Sub

    'メモ: 以下のプロシージャは ActiveReports デザイナで必要です。
    'ActiveReports デザイナを使って変更することができます。
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AR_IR010))
        Me.Detail = New GrapeCity.ActiveReports.SectionReportModel.Detail
        Me.Line1 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.Line2 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.Line3 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.otxt_ShiteiBi = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.otxt_PCKensuu = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.otxt_PCZandaka = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.otxt_GinkouZandaka = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.otxt_Sagaku = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.Line9 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.Line11 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.Line12 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.Line13 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.PageHeader = New GrapeCity.ActiveReports.SectionReportModel.PageHeader
        Me.olbl_Title = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.olbl_001 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.olbl_PrintDate = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.otxt_CurPage = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.otxt_TotalPage = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.olbl_PageCount = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.olbl_Kouza = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.olbl_Irai = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.otxt_GinkouCode = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.otxt_Ginkou = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.otxt_ShitenCode = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.otxt_Shiten = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.otxt_Irai = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.otxt_Kamoku = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.otxt_KozaNum = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.olbl_KaisyaCode = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.otxt_KaisyaCode = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.olbl_Futotugou = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.otxt_Futotugou = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.olbl_ZandakaTime = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.olbl_Genzai = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.otxt_ZandakaTime = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.Shape1 = New GrapeCity.ActiveReports.SectionReportModel.Shape
        Me.olbl_ShiteiBi = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.olbl_PCKensuu = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.olbl_PCZandaka = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.olbl_GinkouZandaka = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.olbl_Sagaku = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.Line4 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.Line5 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.Line6 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.Line8 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.PageFooter = New GrapeCity.ActiveReports.SectionReportModel.PageFooter
        Me.GroupHeaderDmy = New GrapeCity.ActiveReports.SectionReportModel.GroupHeader
        Me.GroupFooterDmy = New GrapeCity.ActiveReports.SectionReportModel.GroupFooter
        Me.olbl_PrintEnd = New GrapeCity.ActiveReports.SectionReportModel.Label
        CType(Me.otxt_ShiteiBi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_PCKensuu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_PCZandaka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_GinkouZandaka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_Sagaku, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_Title, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_001, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_PrintDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_CurPage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_TotalPage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_PageCount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_Kouza, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_Irai, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_GinkouCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_Ginkou, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_ShitenCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_Shiten, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_Irai, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_Kamoku, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_KozaNum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_KaisyaCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_KaisyaCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_Futotugou, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_Futotugou, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_ZandakaTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_Genzai, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.otxt_ZandakaTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_ShiteiBi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_PCKensuu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_PCZandaka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_GinkouZandaka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_Sagaku, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.olbl_PrintEnd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.ColumnSpacing = 0.0!
        Me.Detail.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Line1, Me.Line2, Me.Line3, Me.otxt_ShiteiBi, Me.otxt_PCKensuu, Me.otxt_PCZandaka, Me.otxt_GinkouZandaka, Me.otxt_Sagaku, Me.Line9, Me.Line11, Me.Line12, Me.Line13})
        Me.Detail.Height = 0.2604167!
        Me.Detail.KeepTogether = True
        Me.Detail.Name = "Detail"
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
        Me.Line1.Height = 0.2569444!
        Me.Line1.Left = 0.004!
        Me.Line1.LineWeight = 1.0!
        Me.Line1.Name = "Line1"
        Me.Line1.Top = 0.0!
        Me.Line1.Width = 0.0!
        Me.Line1.X1 = 0.004!
        Me.Line1.X2 = 0.004!
        Me.Line1.Y1 = 0.0!
        Me.Line1.Y2 = 0.2569444!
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
        Me.Line2.Height = 0.0!
        Me.Line2.Left = 0.0!
        Me.Line2.LineWeight = 1.0!
        Me.Line2.Name = "Line2"
        Me.Line2.Top = 0.2569444!
        Me.Line2.Width = 6.889583!
        Me.Line2.X1 = 0.0!
        Me.Line2.X2 = 6.889583!
        Me.Line2.Y1 = 0.2569444!
        Me.Line2.Y2 = 0.2569444!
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
        Me.Line3.Height = 0.2569444!
        Me.Line3.Left = 6.887!
        Me.Line3.LineWeight = 1.0!
        Me.Line3.Name = "Line3"
        Me.Line3.Top = 0.0!
        Me.Line3.Width = 0.0!
        Me.Line3.X1 = 6.887!
        Me.Line3.X2 = 6.887!
        Me.Line3.Y1 = 0.0!
        Me.Line3.Y2 = 0.2569444!
        '
        'otxt_ShiteiBi
        '
        Me.otxt_ShiteiBi.Border.BottomColor = System.Drawing.Color.Black
        Me.otxt_ShiteiBi.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_ShiteiBi.Border.LeftColor = System.Drawing.Color.Black
        Me.otxt_ShiteiBi.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_ShiteiBi.Border.RightColor = System.Drawing.Color.Black
        Me.otxt_ShiteiBi.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_ShiteiBi.Border.TopColor = System.Drawing.Color.Black
        Me.otxt_ShiteiBi.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_ShiteiBi.DataField = "表示用日付"
        Me.otxt_ShiteiBi.Height = 0.1569444!
        Me.otxt_ShiteiBi.Left = 0.03958333!
        Me.otxt_ShiteiBi.Name = "otxt_ShiteiBi"
        Me.otxt_ShiteiBi.Style = "font-family: 'ＭＳ ゴシック'; white-space: nowrap; "
        Me.otxt_ShiteiBi.Text = "9999/99/99"
        Me.otxt_ShiteiBi.Top = 0.03958333!
        Me.otxt_ShiteiBi.Width = 0.7875!
        '
        'otxt_PCKensuu
        '
        Me.otxt_PCKensuu.Border.BottomColor = System.Drawing.Color.Black
        Me.otxt_PCKensuu.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_PCKensuu.Border.LeftColor = System.Drawing.Color.Black
        Me.otxt_PCKensuu.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_PCKensuu.Border.RightColor = System.Drawing.Color.Black
        Me.otxt_PCKensuu.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_PCKensuu.Border.TopColor = System.Drawing.Color.Black
        Me.otxt_PCKensuu.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_PCKensuu.DataField = "ＰＣ件数"
        Me.otxt_PCKensuu.Height = 0.1569444!
        Me.otxt_PCKensuu.Left = 0.9840278!
        Me.otxt_PCKensuu.Name = "otxt_PCKensuu"
        Me.otxt_PCKensuu.Style = "text-align: right; font-family: 'ＭＳ ゴシック'; white-space: nowrap; "
        Me.otxt_PCKensuu.Text = "件数"
        Me.otxt_PCKensuu.Top = 0.03958333!
        Me.otxt_PCKensuu.Width = 0.9847222!
        '
        'otxt_PCZandaka
        '
        Me.otxt_PCZandaka.Border.BottomColor = System.Drawing.Color.Black
        Me.otxt_PCZandaka.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_PCZandaka.Border.LeftColor = System.Drawing.Color.Black
        Me.otxt_PCZandaka.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_PCZandaka.Border.RightColor = System.Drawing.Color.Black
        Me.otxt_PCZandaka.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_PCZandaka.Border.TopColor = System.Drawing.Color.Black
        Me.otxt_PCZandaka.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_PCZandaka.DataField = "ＰＣ出金金額"
        Me.otxt_PCZandaka.Height = 0.1569444!
        Me.otxt_PCZandaka.Left = 2.204861!
        Me.otxt_PCZandaka.Name = "otxt_PCZandaka"
        Me.otxt_PCZandaka.Style = "text-align: right; font-family: 'ＭＳ ゴシック'; white-space: nowrap; "
        Me.otxt_PCZandaka.Text = "ＰＣ出金金額"
        Me.otxt_PCZandaka.Top = 0.03958333!
        Me.otxt_PCZandaka.Width = 1.377778!
        '
        'otxt_GinkouZandaka
        '
        Me.otxt_GinkouZandaka.Border.BottomColor = System.Drawing.Color.Black
        Me.otxt_GinkouZandaka.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_GinkouZandaka.Border.LeftColor = System.Drawing.Color.Black
        Me.otxt_GinkouZandaka.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_GinkouZandaka.Border.RightColor = System.Drawing.Color.Black
        Me.otxt_GinkouZandaka.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_GinkouZandaka.Border.TopColor = System.Drawing.Color.Black
        Me.otxt_GinkouZandaka.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_GinkouZandaka.DataField = "銀行出金金額"
        Me.otxt_GinkouZandaka.Height = 0.1569444!
        Me.otxt_GinkouZandaka.Left = 3.936805!
        Me.otxt_GinkouZandaka.Name = "otxt_GinkouZandaka"
        Me.otxt_GinkouZandaka.Style = "text-align: right; font-family: 'ＭＳ ゴシック'; white-space: nowrap; "
        Me.otxt_GinkouZandaka.Text = "銀行出金金額"
        Me.otxt_GinkouZandaka.Top = 0.03958333!
        Me.otxt_GinkouZandaka.Width = 1.259722!
        '
        'otxt_Sagaku
        '
        Me.otxt_Sagaku.Border.BottomColor = System.Drawing.Color.Black
        Me.otxt_Sagaku.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Sagaku.Border.LeftColor = System.Drawing.Color.Black
        Me.otxt_Sagaku.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Sagaku.Border.RightColor = System.Drawing.Color.Black
        Me.otxt_Sagaku.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Sagaku.Border.TopColor = System.Drawing.Color.Black
        Me.otxt_Sagaku.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Sagaku.DataField = "差額"
        Me.otxt_Sagaku.Height = 0.1569444!
        Me.otxt_Sagaku.Left = 5.511806!
        Me.otxt_Sagaku.Name = "otxt_Sagaku"
        Me.otxt_Sagaku.Style = "text-align: right; font-family: 'ＭＳ ゴシック'; white-space: nowrap; "
        Me.otxt_Sagaku.Text = "差額"
        Me.otxt_Sagaku.Top = 0.03958333!
        Me.otxt_Sagaku.Width = 1.259722!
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
        Me.Line9.Height = 0.2569444!
        Me.Line9.Left = 0.8347222!
        Me.Line9.LineWeight = 1.0!
        Me.Line9.Name = "Line9"
        Me.Line9.Top = 0.0!
        Me.Line9.Width = 0.0!
        Me.Line9.X1 = 0.8347222!
        Me.Line9.X2 = 0.8347222!
        Me.Line9.Y1 = 0.0!
        Me.Line9.Y2 = 0.2569444!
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
        Me.Line11.Height = 0.2569444!
        Me.Line11.Left = 2.088194!
        Me.Line11.LineWeight = 1.0!
        Me.Line11.Name = "Line11"
        Me.Line11.Top = 0.0!
        Me.Line11.Width = 0.0!
        Me.Line11.X1 = 2.088194!
        Me.Line11.X2 = 2.088194!
        Me.Line11.Y1 = 0.0!
        Me.Line11.Y2 = 0.2569444!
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
        Me.Line12.Height = 0.2569444!
        Me.Line12.Left = 3.688195!
        Me.Line12.LineWeight = 1.0!
        Me.Line12.Name = "Line12"
        Me.Line12.Top = 0.0!
        Me.Line12.Width = 0.0!
        Me.Line12.X1 = 3.688195!
        Me.Line12.X2 = 3.688195!
        Me.Line12.Y1 = 0.0!
        Me.Line12.Y2 = 0.2569444!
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
        Me.Line13.Height = 0.2569444!
        Me.Line13.Left = 5.288889!
        Me.Line13.LineWeight = 1.0!
        Me.Line13.Name = "Line13"
        Me.Line13.Top = 0.0!
        Me.Line13.Width = 0.0!
        Me.Line13.X1 = 5.288889!
        Me.Line13.X2 = 5.288889!
        Me.Line13.Y1 = 0.0!
        Me.Line13.Y2 = 0.2569444!
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.olbl_Title, Me.olbl_001, Me.olbl_PrintDate, Me.otxt_CurPage, Me.otxt_TotalPage, Me.olbl_PageCount, Me.olbl_Kouza, Me.olbl_Irai, Me.otxt_GinkouCode, Me.otxt_Ginkou, Me.otxt_ShitenCode, Me.otxt_Shiten, Me.otxt_Irai, Me.otxt_Kamoku, Me.otxt_KozaNum, Me.olbl_KaisyaCode, Me.otxt_KaisyaCode, Me.olbl_Futotugou, Me.otxt_Futotugou, Me.olbl_ZandakaTime, Me.olbl_Genzai, Me.otxt_ZandakaTime, Me.Shape1, Me.olbl_ShiteiBi, Me.olbl_PCKensuu, Me.olbl_PCZandaka, Me.olbl_GinkouZandaka, Me.olbl_Sagaku, Me.Line4, Me.Line5, Me.Line6, Me.Line8})
        Me.PageHeader.Height = 1.693056!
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
        Me.olbl_Title.Style = "text-align: center; font-weight: bold; font-size: 14.5pt; font-family: 'ＭＳ ゴシ" & _
            "ック'; "
        Me.olbl_Title.Text = "出 金 照 合 表"
        Me.olbl_Title.Top = 0.0!
        Me.olbl_Title.Width = 4.60625!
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
        Me.olbl_Kouza.Height = 0.1576389!
        Me.olbl_Kouza.HyperLink = Nothing
        Me.olbl_Kouza.Left = 0.0!
        Me.olbl_Kouza.MultiLine = False
        Me.olbl_Kouza.Name = "olbl_Kouza"
        Me.olbl_Kouza.Style = "font-family: 'ＭＳ ゴシック'; "
        Me.olbl_Kouza.Text = "返却資金入金口座："
        Me.olbl_Kouza.Top = 0.6694444!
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
        Me.olbl_Irai.Top = 0.875!
        Me.olbl_Irai.Width = 1.023611!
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
        Me.otxt_GinkouCode.Height = 0.1576389!
        Me.otxt_GinkouCode.Left = 1.299306!
        Me.otxt_GinkouCode.MultiLine = False
        Me.otxt_GinkouCode.Name = "otxt_GinkouCode"
        Me.otxt_GinkouCode.Style = "font-family: 'ＭＳ ゴシック'; white-space: nowrap; "
        Me.otxt_GinkouCode.Text = "1234"
        Me.otxt_GinkouCode.Top = 0.6694444!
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
        Me.otxt_Ginkou.Height = 0.1576389!
        Me.otxt_Ginkou.Left = 1.653472!
        Me.otxt_Ginkou.MultiLine = False
        Me.otxt_Ginkou.Name = "otxt_Ginkou"
        Me.otxt_Ginkou.Style = "font-family: 'ＭＳ ゴシック'; white-space: nowrap; "
        Me.otxt_Ginkou.Text = "123456789012345"
        Me.otxt_Ginkou.Top = 0.6694444!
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
        Me.otxt_ShitenCode.Left = 2.913194!
        Me.otxt_ShitenCode.MultiLine = False
        Me.otxt_ShitenCode.Name = "otxt_ShitenCode"
        Me.otxt_ShitenCode.Style = "font-family: 'ＭＳ ゴシック'; white-space: nowrap; "
        Me.otxt_ShitenCode.Text = "1234"
        Me.otxt_ShitenCode.Top = 0.6694444!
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
        Me.otxt_Shiten.Left = 3.268055!
        Me.otxt_Shiten.MultiLine = False
        Me.otxt_Shiten.Name = "otxt_Shiten"
        Me.otxt_Shiten.Style = "font-family: 'ＭＳ ゴシック'; white-space: nowrap; "
        Me.otxt_Shiten.Text = "123456789012345"
        Me.otxt_Shiten.Top = 0.6694444!
        Me.otxt_Shiten.Width = 1.102083!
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
        Me.otxt_Irai.Top = 0.875!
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
        Me.otxt_Kamoku.Height = 0.1576389!
        Me.otxt_Kamoku.Left = 4.409722!
        Me.otxt_Kamoku.MultiLine = False
        Me.otxt_Kamoku.Name = "otxt_Kamoku"
        Me.otxt_Kamoku.Style = "font-family: 'ＭＳ ゴシック'; white-space: nowrap; "
        Me.otxt_Kamoku.Text = "別段"
        Me.otxt_Kamoku.Top = 0.6694444!
        Me.otxt_Kamoku.Width = 0.3541667!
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
        Me.otxt_KozaNum.DataField = "口座番号"
        Me.otxt_KozaNum.Height = 0.1576389!
        Me.otxt_KozaNum.Left = 4.803472!
        Me.otxt_KozaNum.MultiLine = False
        Me.otxt_KozaNum.Name = "otxt_KozaNum"
        Me.otxt_KozaNum.Style = "font-family: 'ＭＳ ゴシック'; white-space: nowrap; "
        Me.otxt_KozaNum.Text = "Field1"
        Me.otxt_KozaNum.Top = 0.6694444!
        Me.otxt_KozaNum.Width = 0.9048611!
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
        Me.olbl_KaisyaCode.Left = 4.448611!
        Me.olbl_KaisyaCode.MultiLine = False
        Me.olbl_KaisyaCode.Name = "olbl_KaisyaCode"
        Me.olbl_KaisyaCode.Style = "font-family: 'ＭＳ ゴシック'; "
        Me.olbl_KaisyaCode.Text = "会社コード："
        Me.olbl_KaisyaCode.Top = 0.875!
        Me.olbl_KaisyaCode.Width = 0.9055555!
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
        Me.otxt_KaisyaCode.Left = 5.354167!
        Me.otxt_KaisyaCode.MultiLine = False
        Me.otxt_KaisyaCode.Name = "otxt_KaisyaCode"
        Me.otxt_KaisyaCode.Style = "font-family: 'ＭＳ ゴシック'; white-space: nowrap; "
        Me.otxt_KaisyaCode.Text = "1234567890"
        Me.otxt_KaisyaCode.Top = 0.875!
        Me.otxt_KaisyaCode.Width = 0.8270833!
        '
        'olbl_Futotugou
        '
        Me.olbl_Futotugou.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_Futotugou.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Futotugou.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_Futotugou.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Futotugou.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_Futotugou.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Futotugou.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_Futotugou.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Futotugou.Height = 0.1576389!
        Me.olbl_Futotugou.HyperLink = Nothing
        Me.olbl_Futotugou.Left = 0.0!
        Me.olbl_Futotugou.MultiLine = False
        Me.olbl_Futotugou.Name = "olbl_Futotugou"
        Me.olbl_Futotugou.Style = "font-family: 'ＭＳ ゴシック'; "
        Me.olbl_Futotugou.Text = "不突合金額"
        Me.olbl_Futotugou.Top = 1.141667!
        Me.olbl_Futotugou.Width = 0.7875!
        '
        'otxt_Futotugou
        '
        Me.otxt_Futotugou.Border.BottomColor = System.Drawing.Color.Black
        Me.otxt_Futotugou.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Futotugou.Border.LeftColor = System.Drawing.Color.Black
        Me.otxt_Futotugou.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Futotugou.Border.RightColor = System.Drawing.Color.Black
        Me.otxt_Futotugou.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Futotugou.Border.TopColor = System.Drawing.Color.Black
        Me.otxt_Futotugou.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_Futotugou.CanGrow = False
        Me.otxt_Futotugou.DataField = "不突合金額"
        Me.otxt_Futotugou.Height = 0.1576389!
        Me.otxt_Futotugou.Left = 0.9055555!
        Me.otxt_Futotugou.MultiLine = False
        Me.otxt_Futotugou.Name = "otxt_Futotugou"
        Me.otxt_Futotugou.Style = "text-align: right; font-family: 'ＭＳ ゴシック'; white-space: nowrap; "
        Me.otxt_Futotugou.Text = "Field1"
        Me.otxt_Futotugou.Top = 1.141667!
        Me.otxt_Futotugou.Width = 1.220139!
        '
        'olbl_ZandakaTime
        '
        Me.olbl_ZandakaTime.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_ZandakaTime.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_ZandakaTime.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_ZandakaTime.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_ZandakaTime.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_ZandakaTime.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_ZandakaTime.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_ZandakaTime.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_ZandakaTime.Height = 0.1576389!
        Me.olbl_ZandakaTime.HyperLink = Nothing
        Me.olbl_ZandakaTime.Left = 4.684722!
        Me.olbl_ZandakaTime.MultiLine = False
        Me.olbl_ZandakaTime.Name = "olbl_ZandakaTime"
        Me.olbl_ZandakaTime.Style = "font-family: 'ＭＳ ゴシック'; "
        Me.olbl_ZandakaTime.Text = "銀行出金金額"
        Me.olbl_ZandakaTime.Top = 1.141667!
        Me.olbl_ZandakaTime.Width = 0.9055555!
        '
        'olbl_Genzai
        '
        Me.olbl_Genzai.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_Genzai.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Genzai.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_Genzai.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Genzai.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_Genzai.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Genzai.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_Genzai.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Genzai.Height = 0.1576389!
        Me.olbl_Genzai.HyperLink = Nothing
        Me.olbl_Genzai.Left = 6.535417!
        Me.olbl_Genzai.MultiLine = False
        Me.olbl_Genzai.Name = "olbl_Genzai"
        Me.olbl_Genzai.Style = "font-family: 'ＭＳ ゴシック'; "
        Me.olbl_Genzai.Text = "現在"
        Me.olbl_Genzai.Top = 1.141667!
        Me.olbl_Genzai.Width = 0.3541667!
        '
        'otxt_ZandakaTime
        '
        Me.otxt_ZandakaTime.Border.BottomColor = System.Drawing.Color.Black
        Me.otxt_ZandakaTime.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_ZandakaTime.Border.LeftColor = System.Drawing.Color.Black
        Me.otxt_ZandakaTime.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_ZandakaTime.Border.RightColor = System.Drawing.Color.Black
        Me.otxt_ZandakaTime.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_ZandakaTime.Border.TopColor = System.Drawing.Color.Black
        Me.otxt_ZandakaTime.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.otxt_ZandakaTime.CanGrow = False
        Me.otxt_ZandakaTime.DataField = "最新受信日時"
        Me.otxt_ZandakaTime.Height = 0.1576389!
        Me.otxt_ZandakaTime.Left = 5.551389!
        Me.otxt_ZandakaTime.MultiLine = False
        Me.otxt_ZandakaTime.Name = "otxt_ZandakaTime"
        Me.otxt_ZandakaTime.Style = "text-align: center; font-family: 'ＭＳ ゴシック'; white-space: nowrap; "
        Me.otxt_ZandakaTime.Text = "99/99 99:99"
        Me.otxt_ZandakaTime.Top = 1.141667!
        Me.otxt_ZandakaTime.Width = 0.9840278!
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
        Me.Shape1.Height = 0.3541667!
        Me.Shape1.Left = 0.0!
        Me.Shape1.Name = "Shape1"
        Me.Shape1.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!)
        Me.Shape1.Top = 1.338889!
        Me.Shape1.Width = 6.890972!
        '
        'olbl_ShiteiBi
        '
        Me.olbl_ShiteiBi.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_ShiteiBi.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_ShiteiBi.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_ShiteiBi.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_ShiteiBi.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_ShiteiBi.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_ShiteiBi.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_ShiteiBi.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_ShiteiBi.Height = 0.1569444!
        Me.olbl_ShiteiBi.HyperLink = Nothing
        Me.olbl_ShiteiBi.Left = 0.0!
        Me.olbl_ShiteiBi.Name = "olbl_ShiteiBi"
        Me.olbl_ShiteiBi.Style = "text-align: center; font-family: 'ＭＳ ゴシック'; "
        Me.olbl_ShiteiBi.Text = "指定日"
        Me.olbl_ShiteiBi.Top = 1.456944!
        Me.olbl_ShiteiBi.Width = 0.8347222!
        '
        'olbl_PCKensuu
        '
        Me.olbl_PCKensuu.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_PCKensuu.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_PCKensuu.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_PCKensuu.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_PCKensuu.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_PCKensuu.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_PCKensuu.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_PCKensuu.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_PCKensuu.Height = 0.1569444!
        Me.olbl_PCKensuu.HyperLink = Nothing
        Me.olbl_PCKensuu.Left = 0.8347222!
        Me.olbl_PCKensuu.Name = "olbl_PCKensuu"
        Me.olbl_PCKensuu.Style = "text-align: center; font-family: 'ＭＳ ゴシック'; "
        Me.olbl_PCKensuu.Text = "ＰＣ件数"
        Me.olbl_PCKensuu.Top = 1.456944!
        Me.olbl_PCKensuu.Width = 1.253472!
        '
        'olbl_PCZandaka
        '
        Me.olbl_PCZandaka.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_PCZandaka.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_PCZandaka.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_PCZandaka.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_PCZandaka.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_PCZandaka.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_PCZandaka.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_PCZandaka.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_PCZandaka.Height = 0.1569444!
        Me.olbl_PCZandaka.HyperLink = Nothing
        Me.olbl_PCZandaka.Left = 2.088194!
        Me.olbl_PCZandaka.Name = "olbl_PCZandaka"
        Me.olbl_PCZandaka.Style = "text-align: center; font-family: 'ＭＳ ゴシック'; "
        Me.olbl_PCZandaka.Text = "ＰＣ出金金額"
        Me.olbl_PCZandaka.Top = 1.456944!
        Me.olbl_PCZandaka.Width = 1.6!
        '
        'olbl_GinkouZandaka
        '
        Me.olbl_GinkouZandaka.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_GinkouZandaka.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_GinkouZandaka.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_GinkouZandaka.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_GinkouZandaka.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_GinkouZandaka.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_GinkouZandaka.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_GinkouZandaka.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_GinkouZandaka.Height = 0.1569444!
        Me.olbl_GinkouZandaka.HyperLink = Nothing
        Me.olbl_GinkouZandaka.Left = 3.688195!
        Me.olbl_GinkouZandaka.Name = "olbl_GinkouZandaka"
        Me.olbl_GinkouZandaka.Style = "text-align: center; font-family: 'ＭＳ ゴシック'; "
        Me.olbl_GinkouZandaka.Text = "銀行出金金額"
        Me.olbl_GinkouZandaka.Top = 1.456944!
        Me.olbl_GinkouZandaka.Width = 1.6!
        '
        'olbl_Sagaku
        '
        Me.olbl_Sagaku.Border.BottomColor = System.Drawing.Color.Black
        Me.olbl_Sagaku.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Sagaku.Border.LeftColor = System.Drawing.Color.Black
        Me.olbl_Sagaku.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Sagaku.Border.RightColor = System.Drawing.Color.Black
        Me.olbl_Sagaku.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Sagaku.Border.TopColor = System.Drawing.Color.Black
        Me.olbl_Sagaku.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.olbl_Sagaku.Height = 0.1569444!
        Me.olbl_Sagaku.HyperLink = Nothing
        Me.olbl_Sagaku.Left = 5.288889!
        Me.olbl_Sagaku.Name = "olbl_Sagaku"
        Me.olbl_Sagaku.Style = "text-align: center; font-family: 'ＭＳ ゴシック'; "
        Me.olbl_Sagaku.Text = "差　額"
        Me.olbl_Sagaku.Top = 1.456944!
        Me.olbl_Sagaku.Width = 1.6!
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
        Me.Line4.Height = 0.354167!
        Me.Line4.Left = 5.288889!
        Me.Line4.LineWeight = 1.0!
        Me.Line4.Name = "Line4"
        Me.Line4.Top = 1.338889!
        Me.Line4.Width = 0.0!
        Me.Line4.X1 = 5.288889!
        Me.Line4.X2 = 5.288889!
        Me.Line4.Y1 = 1.338889!
        Me.Line4.Y2 = 1.693056!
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
        Me.Line5.Height = 0.354167!
        Me.Line5.Left = 3.688195!
        Me.Line5.LineWeight = 1.0!
        Me.Line5.Name = "Line5"
        Me.Line5.Top = 1.338889!
        Me.Line5.Width = 0.0!
        Me.Line5.X1 = 3.688195!
        Me.Line5.X2 = 3.688195!
        Me.Line5.Y1 = 1.338889!
        Me.Line5.Y2 = 1.693056!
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
        Me.Line6.Height = 0.354167!
        Me.Line6.Left = 2.088194!
        Me.Line6.LineWeight = 1.0!
        Me.Line6.Name = "Line6"
        Me.Line6.Top = 1.338889!
        Me.Line6.Width = 0.0!
        Me.Line6.X1 = 2.088194!
        Me.Line6.X2 = 2.088194!
        Me.Line6.Y1 = 1.338889!
        Me.Line6.Y2 = 1.693056!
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
        Me.Line8.Height = 0.354167!
        Me.Line8.Left = 0.8347222!
        Me.Line8.LineWeight = 1.0!
        Me.Line8.Name = "Line8"
        Me.Line8.Top = 1.338889!
        Me.Line8.Width = 0.0!
        Me.Line8.X1 = 0.8347222!
        Me.Line8.X2 = 0.8347222!
        Me.Line8.Y1 = 1.338889!
        Me.Line8.Y2 = 1.693056!
        '
        'PageFooter
        '
        Me.PageFooter.Height = 0.09375!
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
        Me.GroupFooterDmy.Height = 0.3125!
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
        Me.olbl_PrintEnd.Height = 0.1965278!
        Me.olbl_PrintEnd.HyperLink = Nothing
        Me.olbl_PrintEnd.Left = 4.921528!
        Me.olbl_PrintEnd.MultiLine = False
        Me.olbl_PrintEnd.Name = "olbl_PrintEnd"
        Me.olbl_PrintEnd.Style = "text-align: right; font-family: 'ＭＳ ゴシック'; "
        Me.olbl_PrintEnd.Text = "＊＊＊ プリント終了 ＊＊＊"
        Me.olbl_PrintEnd.Top = 0.03958333!
        Me.olbl_PrintEnd.Width = 1.889583!
        '
        'AR_IR010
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
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: 'inherit'; font-style: inherit; font-variant: inherit; font-weight: bold" & _
                    "; font-size: 16pt; font-size-adjust: inherit; font-stretch: inherit; ", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: 'Times New Roman'; font-style: italic; font-variant: inherit; font-weig" & _
                    "ht: bold; font-size: 14pt; font-size-adjust: inherit; font-stretch: inherit; ", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: 'inherit'; font-style: inherit; font-variant: inherit; font-weight: bold" & _
                    "; font-size: 13pt; font-size-adjust: inherit; font-stretch: inherit; ", "Heading3", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("", "Heading4", "Normal"))
        CType(Me.otxt_ShiteiBi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_PCKensuu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_PCZandaka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_GinkouZandaka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_Sagaku, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_Title, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_001, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_PrintDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_CurPage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_TotalPage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_PageCount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_Kouza, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_Irai, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_GinkouCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_Ginkou, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_ShitenCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_Shiten, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_Irai, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_Kamoku, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_KozaNum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_KaisyaCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_KaisyaCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_Futotugou, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_Futotugou, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_ZandakaTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_Genzai, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.otxt_ZandakaTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_ShiteiBi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_PCKensuu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_PCZandaka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_GinkouZandaka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_Sagaku, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.olbl_PrintEnd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents Detail As GrapeCity.ActiveReports.SectionReportModel.Detail
    Friend WithEvents Line1 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line2 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line3 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents otxt_ShiteiBi As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents otxt_PCKensuu As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents otxt_PCZandaka As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents otxt_GinkouZandaka As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents otxt_Sagaku As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Line9 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line11 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line12 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line13 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents PageHeader As GrapeCity.ActiveReports.SectionReportModel.PageHeader
    Friend WithEvents olbl_Title As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents olbl_001 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents otxt_CurPage As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents otxt_TotalPage As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents olbl_PageCount As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents olbl_Kouza As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents olbl_Irai As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents otxt_GinkouCode As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents otxt_Ginkou As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents otxt_ShitenCode As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents otxt_Shiten As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents otxt_Irai As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents otxt_Kamoku As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents otxt_KozaNum As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents olbl_KaisyaCode As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents otxt_KaisyaCode As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents olbl_Futotugou As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents otxt_Futotugou As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents olbl_ZandakaTime As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents olbl_Genzai As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents otxt_ZandakaTime As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Shape1 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Friend WithEvents olbl_ShiteiBi As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents olbl_PCKensuu As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents olbl_PCZandaka As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents olbl_GinkouZandaka As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents olbl_Sagaku As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Line4 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line5 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line6 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line8 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents PageFooter As GrapeCity.ActiveReports.SectionReportModel.PageFooter
    Friend WithEvents GroupHeaderDmy As GrapeCity.ActiveReports.SectionReportModel.GroupHeader
    Friend WithEvents GroupFooterDmy As GrapeCity.ActiveReports.SectionReportModel.GroupFooter
    Friend WithEvents olbl_PrintEnd As GrapeCity.ActiveReports.SectionReportModel.Label
    Public WithEvents olbl_PrintDate As GrapeCity.ActiveReports.SectionReportModel.Label
End Class
