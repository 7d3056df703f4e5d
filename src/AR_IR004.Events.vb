' Sets up a report of unprocessed transfer-failure details in two variants and reformats its
' sections as they print. ReportStart fixes the page to A4 landscape, picks the title and data
' bindings from Tag, and seeds the row counters. Detail_Format then uses those counters to force a
' page break every 14 rows, while the BeforePrint handlers reformat dates, amounts, page numbers
' and totals just before each section renders. Tag is read once, in ReportStart, so it has to be
' set before the report runs. Errors in the start, header and format handlers are logged and
' handed to pfss_PrintError before the closing log entry is written.
Option Strict Off
Option Explicit On
Imports GrapeCity.ActiveReports.SectionReportModel
Imports GrapeCity.ActiveReports.Interfaces.Rendering
Imports GrapeCity.ActiveReports.Data
Imports PCBank.FBWCommon
Imports PCBank.cdw_Cmn
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6


Partial Public Class AR_IR004
    Inherits GrapeCity.ActiveReports.SectionReport

    Public WithEvents olbl_PrintDate As GrapeCity.ActiveReports.SectionReportModel.Label

    ''' <summary>
    ''' Selects the report variant; "21" and "11" are the only values acted on, and any other value
    ''' leaves the designer's title and bindings unchanged.
    ''' </summary>
    Public Property Tag() As String
        Get
            Return _tag
        End Get
        Set(ByVal value As String)
            _tag = value
        End Set
    End Property

    Private Sub AR_IR004_ReportStart(sender As Object, e As EventArgs) Handles Me.ReportStart

        TraceLog.InfoLog(vgs_UserID, "開始")

        Try
            With MyBase.PageSettings

                .PaperKind = Printing.PaperKind.A4

                .Orientation = GrapeCity.ActiveReports.Document.Section.PageOrientation.Landscape

            End With

            ' Only the payroll case rebinds columns; the general-transfer case changes just the
            ' document name and title.
            Select Case Tag

                Case "21" 'FBW総合

                    Me.Document.Name = "振込不能明細データ＜総合振込＞（未処理明細） - パソコンバンクサービス（国内版）"
                    Me.olbl_Title.Text = "振込らくらく訂正＜総合振込＞振込不能明細データ　　（未処理明細）"

                Case "11" 'FBW給与

                    Me.Document.Name = "振込らくらく訂正＜給与・賞与＞振込不能明細データ　　（未処理明細） - パソコンバンクサービス（国内版）"
                    Me.olbl_Title.Text = "振込らくらく訂正＜給与・賞与＞振込不能明細データ　　（未処理明細）"
                    ' For payroll, the two recipient columns show the employee number and
                    ' department code fields instead of their designer bindings.
                    Me.olbl_UketoriNum.Text = "社員番号、所属コード"
                    Me.otxt_Uketori1.DataField = "社員番号"
                    Me.otxt_Uketori2.DataField = "所属コード"

            End Select

            '改頁用にパラメータ設定
            RecordCount = DataSource.rows.count         '当ページの明細数
            ' RecordCount, RowNumber and RecordMax are shared with Detail_Format, which increments
            ' RowNumber once per detail row, so RowNumber must start at zero here.
            RowNumber = 0                               '値を初期化
            RecordMax = 14                              '１ページ当たりの最大明細数

            TraceLog.InfoLog(vgs_UserID, "終了")

        Catch ex As Exception

            TraceLog.ErrorLog(vgs_UserID, ex)

            Call pfss_PrintError(Me)

            GoTo exit_sub

        End Try

        ' Leaving here on success skips the exit_sub label, so the end entry is logged exactly
        ' once on either path.
        Exit Sub

exit_sub:

        TraceLog.InfoLog(vgs_UserID, "終了")

    End Sub

    '******************************************************************************
    '
    '機能：明細行BeforePrint
    '
    '******************************************************************************
    Private Sub Detail_BeforePrint(sender As Object, e As EventArgs) Handles Detail.BeforePrint

        TraceLog.InfoLog(vgs_UserID, "開始")

        ''出力項目設定処理
        '入金日付の設定処理

        If Me.otxt_NyukinBi.Text <> "" Then
            ' The date becomes month/day without leading zeros, each part padded to two characters
            ' by "@@", so a date in March on the 5th prints as " 3/ 5"; an empty box is left
            ' blank.
            Me.otxt_NyukinBi.Text = _
                        VB6.Format(VB6.Format(Me.otxt_NyukinBi.Text, "m"), "@@") & _
                        "/" & _
                        VB6.Format(VB6.Format(Me.otxt_NyukinBi.Text, "d"), "@@")
        End If

        '当初振込み日の設定処理
        If Me.otxt_TousyoFurikomiBi.Text <> "" Then
            Me.otxt_TousyoFurikomiBi.Text = _
                        VB6.Format(VB6.Format(Me.otxt_TousyoFurikomiBi.Text, "m"), "@@") & _
                        "/" & _
                        VB6.Format(VB6.Format(Me.otxt_TousyoFurikomiBi.Text, "d"), "@@")
        End If

        '振込金額の編集
        Me.otxt_FurikomiKin.Text = pfss_Set_金額編集2(Me.otxt_FurikomiKin.Value, 17, 0)

        '口座番号の設定処理
        Me.otxt_KozaNumBefore.Text = VB6.Format(Me.otxt_KozaNumBefore.Text, "")


        TraceLog.InfoLog(vgs_UserID, "終了")

    End Sub

    '******************************************************************************
    '
    '機能：PageFooterのBeforePrintイベント
    '
    '******************************************************************************
    Private Sub PageFooter_BeforePrint(sender As Object, e As EventArgs) Handles PageFooter.BeforePrint

        TraceLog.InfoLog(vgs_UserID, "開始")

        '合計件数、合計金額の設定処理
        Me.otxt_MeisaiKen.Text = pfss_Set_件数編集2(wk_合計件数, 17, 0)
        ' Every page footer shows the same report-wide count and amount fields, rendered through
        ' the shared formatting helpers.
        Me.otxt_GoukeiKin.Text = pfss_Set_金額編集2(wk_合計金額, 19, 0)


        TraceLog.InfoLog(vgs_UserID, "終了")

    End Sub

    '******************************************************************************
    '
    '機能：PageHeaderのBeforePrintイベント
    '
    '******************************************************************************
    Private Sub PageHeader_BeforePrint(sender As Object, e As EventArgs) Handles PageHeader.BeforePrint

        TraceLog.InfoLog(vgs_UserID, "開始")

        Try
            'ページの出力形式を設定

            olbl_PageCount.Text = Me.otxt_CurPage.Text & "/" & Me.otxt_TotalPage.Text & " 頁"

            Me.otxt_KozaNum.Text = VB6.Format(Me.otxt_KozaNum.Text, "")

            TraceLog.InfoLog(vgs_UserID, "終了")

        Catch ex As Exception

            TraceLog.ErrorLog(vgs_UserID, ex)

            Call pfss_PrintError(Me)

            GoTo exit_sub
        End Try

        Exit Sub

exit_sub:

        TraceLog.InfoLog(vgs_UserID, "終了")

    End Sub


    ''' <summary>
    ''' Decides per detail row whether a page break follows it, based on the running row number
    ''' against the 14-row page limit.
    ''' </summary>
    Private Sub Detail_Format(sender As Object, e As EventArgs) Handles Detail.Format

        TraceLog.DebugLog(vgs_UserID, "開始")
        '明細改頁に使用するパラメータ設定
        Try
            RowNumber = RowNumber + 1


            ' With 30 rows, the breaks come after rows 14 and 28. With exactly 28 rows, row 28
            ' equals RecordCount, so no break is set and no empty trailing page is produced.
            If RowNumber Mod RecordMax = 0 AndAlso RowNumber <> RecordCount Then
                Detail.NewPage = GrapeCity.ActiveReports.SectionReportModel.NewPage.After
            Else
                Detail.NewPage = GrapeCity.ActiveReports.SectionReportModel.NewPage.None
            End If
            '************************************************************************
            TraceLog.DebugLog(vgs_UserID, "終了")

        Catch ex As Exception

            TraceLog.ErrorLog(vgs_UserID, ex)

            Call pfss_PrintError(Me)

            GoTo exit_sub

        End Try

        Exit Sub

exit_sub:

        TraceLog.DebugLog(vgs_UserID, "終了")

    End Sub

End Class
