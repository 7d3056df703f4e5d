Imports System.math
Imports GrapeCity.ActiveReports
Imports GrapeCity.ActiveReports.Extensibility.Rendering
Imports GrapeCity.ActiveReports.Rendering.Formatters
Imports GrapeCity.ActiveReports.SectionReportModel
Imports GrapeCity.ActiveReports.Document
Imports System.Drawing.Printing
Imports System.Windows.Forms
Imports GrapeCity.ActiveReports.Section


<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class AR_IR005
    Inherits GrapeCity.ActiveReports.SectionReport
#Region "ローカル変数"
    '// タグ情報
    Dim _tag As String
    '// レコードカウント
    Private RecordCount As Integer
    '// 行カウント
    Private RowNumber As Integer
    '// ページサイズ
    Private RecordMax As Integer

#End Region

    ''' <summary>
    ''' The control fields in this class are declared without New, so each one is Nothing until
    ''' InitializeComponent assigns it. Keep InitializeComponent as the first statement, and put any
    ''' code that reads or changes a control after it. Otherwise that code meets a Nothing reference
    ''' and fails with a NullReferenceException.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' This override follows the standard .NET dispose pattern. Code in the class can release its
    ''' own resources here, and the base report always gets the final call.
    ''' </summary>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is True only when Dispose is called explicitly. It is False when the call
        ' comes from the finalizer, and by then other managed objects may already have been
        ' finalized. Release managed objects only inside this block, never outside it.
        If disposing Then
        End If
        ' This call must run on both paths, whether disposing is True or False, so the base
        ' SectionReport can release what it holds. Keep it last, after this class has done its own
        ' cleanup, so no object here is used after the base has let go of its resources.
        MyBase.Dispose(disposing)
    End Sub

'''<summary>
'''olbl_FurikomiShiteiBi コントロール。
'''</summary>
'''<remarks></remarks>
Friend WithEvents olbl_FurikomiShiteiBi As GrapeCity.ActiveReports.SectionReportModel.Label

'''<summary>
'''olbl_SoushinBi コントロール。
'''</summary>
'''<remarks></remarks>
Friend WithEvents olbl_SoushinBi As GrapeCity.ActiveReports.SectionReportModel.Label

'''<summary>
'''otxt_FurikomiShiteiBi コントロール。
'''</summary>
'''<remarks></remarks>
Friend WithEvents otxt_FurikomiShiteiBi As GrapeCity.ActiveReports.SectionReportModel.TextBox

'''<summary>
'''otxt_SoushinBi コントロール。
'''</summary>
'''<remarks></remarks>
Friend WithEvents otxt_SoushinBi As GrapeCity.ActiveReports.SectionReportModel.TextBox

'''<summary>
'''PageFooter セクション。
'''</summary>
'''<remarks></remarks>
Friend WithEvents PageFooter As GrapeCity.ActiveReports.SectionReportModel.PageFooter

'''<summary>
'''Shape3 コントロール。
'''</summary>
'''<remarks></remarks>
Friend WithEvents Shape3 As GrapeCity.ActiveReports.SectionReportModel.Shape

'''<summary>
'''olbl_MeisaiKen コントロール。
'''</summary>
'''<remarks></remarks>
Friend WithEvents olbl_MeisaiKen As GrapeCity.ActiveReports.SectionReportModel.Label

'''<summary>
'''olbl_GoukeiKin コントロール。
'''</summary>
'''<remarks></remarks>
Friend WithEvents olbl_GoukeiKin As GrapeCity.ActiveReports.SectionReportModel.Label

'''<summary>
'''otxt_MeisaiKen コントロール。
'''</summary>
'''<remarks></remarks>
Friend WithEvents otxt_MeisaiKen As GrapeCity.ActiveReports.SectionReportModel.TextBox

'''<summary>
'''otxt_GoukeiKin コントロール。
'''</summary>
'''<remarks></remarks>
Friend WithEvents otxt_GoukeiKin As GrapeCity.ActiveReports.SectionReportModel.TextBox

'''<summary>
'''GroupHeaderDmy セクション。
'''</summary>
'''<remarks></remarks>
Friend WithEvents GroupHeaderDmy As GrapeCity.ActiveReports.SectionReportModel.GroupHeader

'''<summary>
'''GroupFooterDmy セクション。
'''</summary>
'''<remarks></remarks>
Friend WithEvents GroupFooterDmy As GrapeCity.ActiveReports.SectionReportModel.GroupFooter

'''<summary>
'''olbl_PrintEnd コントロール。
'''</summary>
'''<remarks></remarks>
Friend WithEvents olbl_PrintEnd As GrapeCity.ActiveReports.SectionReportModel.Label

End Class
