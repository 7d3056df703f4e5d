' Declares the controls and sections of a GrapeCity ActiveReports section report: a page header, a
' detail section, a page footer, and the GroupHeaderDmy and GroupFooterDmy pair. Each control is
' held in a Friend WithEvents field, so event handlers in this class can bind to it with Handles
' clauses. The constructor runs InitializeComponent to create and position these controls before
' the report is run. Dispose adds no cleanup of its own and passes disposal to the SectionReport
' base class. A string tag and three integer counters are kept as private per-instance state.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class AR_IR004
    Inherits GrapeCity.ActiveReports.SectionReport

    'レポート デザイナで必要です。
    Friend WithEvents Detail As GrapeCity.ActiveReports.SectionReportModel.Detail
    ''' <summary>
    ''' Controls placed in the Detail section are printed once per data record. Controls in
    ''' PageHeader and PageFooter are printed once per page. A field's position in this list does
    ''' not decide its section; the designer layout does, so check the layout before moving a
    ''' control.
    ''' </summary>
    Friend WithEvents otxt_UketoriBefore As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Line9 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents otxt_GinkouNumBefore As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents otxt_GinkouBefore As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents otxt_ShitenNumBefore As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents otxt_ShitenBefore As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Line11 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents otxt_KamokuBefore As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents otxt_FurikomiKin As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents otxt_Uketori1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Line13 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line14 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents otxt_Uketori2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Line15 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents otxt_FunouJiyu As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents otxt_Syori As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Line16 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line17 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line18 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line19 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents otxt_KozaNumBefore As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Line20 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line27 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line23 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents otxt_TousyoKaisyaCode As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents otxt_TousyoFurikomiBi As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents otxt_NyukinBi As GrapeCity.ActiveReports.SectionReportModel.TextBox
    ''' <summary>
    ''' The page header and its controls are declared from here on. WithEvents means that assigning
    ''' a new object to one of these fields moves any Handles-bound handlers onto the new object.
    ''' </summary>
    Friend WithEvents PageHeader As GrapeCity.ActiveReports.SectionReportModel.PageHeader
    Friend WithEvents olbl_Title As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents olbl_001 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents otxt_CurPage As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents otxt_TotalPage As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents olbl_PageCount As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents olbl_Kouza As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents olbl_Irai As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents olbl_KaisyaCode As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Shape1 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Friend WithEvents olbl_UketoriBefore As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents olbl_GinkouBefore As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents olbl_ShitenBefore As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents olbl_KamokuBefore As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents olbl_KouzaNumBefore As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents olbl_FurikomiKin As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents olbl_UketoriNum As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents olbl_FunouJiyu As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents olbl_Syori As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Line1 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line3 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line5 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line6 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line7 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line8 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents otxt_GinkouCode As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents otxt_Ginkou As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents otxt_ShitenCode As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents otxt_Shiten As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents otxt_Irai As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents otxt_Kamoku As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents otxt_KozaNum As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents otxt_KaisyaCode As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Line25 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line26 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Label4 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label5 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label6 As GrapeCity.ActiveReports.SectionReportModel.Label
    ''' <summary>
    ''' PageFooter content prints at the bottom of every page, independent of how many detail
    ''' records fit on that page.
    ''' </summary>
    Friend WithEvents PageFooter As GrapeCity.ActiveReports.SectionReportModel.PageFooter
    Friend WithEvents Shape3 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Friend WithEvents olbl_MeisaiKen As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents olbl_GoukeiKin As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents otxt_MeisaiKen As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents otxt_GoukeiKin As GrapeCity.ActiveReports.SectionReportModel.TextBox
    ''' <summary>
    ''' ActiveReports pairs a GroupHeader with the GroupFooter that closes it. Removing or renaming
    ''' one of these two sections from the layout therefore also affects how the other is placed.
    ''' </summary>
    Friend WithEvents GroupHeaderDmy As GrapeCity.ActiveReports.SectionReportModel.GroupHeader
    Friend WithEvents GroupFooterDmy As GrapeCity.ActiveReports.SectionReportModel.GroupFooter
    Friend WithEvents olbl_PrintEnd As GrapeCity.ActiveReports.SectionReportModel.Label

    'メンバ変数
    Private _tag As String
    ''' <summary>
    ''' Visual Basic initialises Integer fields to 0, so each new report instance starts these
    ''' counters at zero. The values belong to the instance, not to the class.
    ''' </summary>
    Private RecordCount As Integer
    Private RowNumber As Integer
    Private RecordMax As Integer

    ''' <summary>
    ''' The WithEvents fields above stay Nothing until they are assigned, so InitializeComponent
    ''' must run here before any code touches a control. Any setup added to this constructor that
    ''' uses the controls has to come after this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Calling MyBase.Dispose outside the If block makes sure the base report's cleanup runs
    ''' whether disposing is True, as from an explicit Dispose call, or False.
    ''' </summary>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The disposing branch releases nothing of its own here. Any component this class creates
        ' and must free later would go inside this block, before the base call.
        If disposing Then
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
