'''<summary>
'''AR_IR001 の概要の説明です。
'''</summary>
<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class AR_IR001
    Inherits GrapeCity.ActiveReports.SectionReport

    ''' <summary>
    ''' The report controls are declared WithEvents so that Handles clauses on this class can bind
    ''' to their events, and Friend so that code in the same assembly can reach them.
    ''' </summary>
    Friend WithEvents otxt_Kamoku As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents otxt_KozaNum As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents otxt_KaisyaCode As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents PageFooter As GrapeCity.ActiveReports.SectionReportModel.PageFooter
    Friend WithEvents Shape3 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Friend WithEvents olbl_MeisaiKen As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents olbl_GoukeiKin As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents otxt_MeisaiKen As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents otxt_GoukeiKin As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents GroupHeaderDmy As GrapeCity.ActiveReports.SectionReportModel.GroupHeader
    Friend WithEvents GroupFooterDmy As GrapeCity.ActiveReports.SectionReportModel.GroupFooter
    Friend WithEvents olbl_PrintEnd As GrapeCity.ActiveReports.SectionReportModel.Label

#Region "メンバー変数"
    ''' <summary>
    ''' These per-instance fields start at Nothing and zero for each new report object.
    ''' </summary>
    Private _tag As String
    Private RecordCount As Integer
    Private RowNumber As Integer
    Private RecordMax As Integer
#End Region

    ''' <summary>
    ''' InitializeComponent builds the controls, so it must run before any of the fields above are
    ''' touched.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
        End If
        ' Because this call sits outside the If, SectionReport runs its own cleanup whether
        ' disposing is True or False.
        MyBase.Dispose(disposing)
    End Sub

End Class
