' Declares an ActiveReports section report with WithEvents labels and text boxes for the MeisaiKen
' and GoukeiKin values, a dummy group header and footer, and private record and row counters.
Imports FBWCOMMN

<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class AR_IR003 '依頼用紙(IR003)
    Inherits GrapeCity.ActiveReports.SectionReport

    Friend WithEvents olbl_MeisaiKen As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents olbl_GoukeiKin As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents otxt_MeisaiKen As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents otxt_GoukeiKin As GrapeCity.ActiveReports.SectionReportModel.TextBox
    ''' <summary>
    ''' WithEvents lets methods of this class handle these group sections' events through a Handles
    ''' clause.
    ''' </summary>
    Friend WithEvents GroupHeaderDmy As GrapeCity.ActiveReports.SectionReportModel.GroupHeader
    Friend WithEvents GroupFooterDmy As GrapeCity.ActiveReports.SectionReportModel.GroupFooter
    Friend WithEvents olbl_PrintEnd As GrapeCity.ActiveReports.SectionReportModel.Label

    '----------------------
    ' 印字データ格納領域
    '----------------------
    Private _tag As String

    ''' <summary>
    ''' These counters start at zero until code assigns them.
    ''' </summary>
    Private RecordCount As Integer
    Private RowNumber As Integer
    Private RecordMax As Integer

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Forwards to the base SectionReport.Dispose with the same flag, whether or not disposing is
    ''' true.
    ''' </summary>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
