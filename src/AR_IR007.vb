' Designer-side part of a GrapeCity ActiveReports section report, declaring the
' GroupHeaderDmy/GroupFooterDmy sections, a print-end label and private counters for record index,
' current row and maximum rows.
Imports GrapeCity.ActiveReports

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class AR_IR007

    Inherits GrapeCity.ActiveReports.SectionReport

    Friend WithEvents GroupHeaderDmy As GrapeCity.ActiveReports.SectionReportModel.GroupHeader
    Friend WithEvents GroupFooterDmy As GrapeCity.ActiveReports.SectionReportModel.GroupFooter
    Friend WithEvents olbl_PrintEnd As GrapeCity.ActiveReports.SectionReportModel.Label

    'プライベート変数
    Dim _tag As String
    ''' <summary>レコードインデックス</summary>
    Private RecordCount As Integer
    ''' <summary>現在の行目</summary>
    Private RowNumber As Integer
    ''' <summary>最大行数</summary>
    Private RecordMax As Integer

    Public Sub New()
        InitializeComponent()
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
        End If
        ' The base SectionReport disposal runs whether or not disposing is set, so base report
        ' resources are released on both paths.
        MyBase.Dispose(disposing)
    End Sub

End Class
