' Builds a totals-only report of transmitted transfer data, one detail row per record. ReportStart
' sets the title and document name from Tag, binds the text boxes to data columns, sets A4
' landscape and reads the row count from the data source. Detail_Format reformats each row's count
' and amount and forces a page break after every 23 rows. PageHeader_BeforePrint joins the current
' and total page numbers into one label. Every handler logs its start and end, and on an exception
' logs it and hands the report to pfss_PrintError.
Imports GrapeCity.ActiveReports
Imports PCBank.FBWCommon
Imports PCBank
Public Class AR_IR006
    ''' <summary>
    ''' Chooses the report variant and must be set before the report starts, because ReportStart
    ''' reads it only once.
    ''' </summary>
    Public Property Tag() As String
        Get
            Return _Tag
        End Get
        Set(ByVal value As String)
            _Tag = value
        End Set
    End Property

    Dim _Tag As String

    ''' <summary>
    ''' RecordCount holds the total number of source rows, RowNumber counts the rows formatted so
    ''' far, and RecordMax is the number of rows per page.
    ''' </summary>
    Dim RecordCount As Integer
    Dim RowNumber As Integer
    Dim RecordMax As Integer

    Private Sub AR_IR006_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.ReportStart
        '******************************************************************************
        '機能: レポート起動時処理
        '───────────────────────────────────────────────────────────────────────────────
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        Try
            ' A Tag other than "21", "11" or "12" leaves the title and document name as they were.
            Select Case Tag
                Case "21"   '総合振込
                    Me.Document.Name = "送信内容照会＜総合振込＞（合計のみ） - パソコンバンクサービス（国内版）"
                    Me.otxt_TotalCount.DataField = "データ合計件数"
                    Me.olbl_Title.Text = "送信内容照会　＜総合振込＞（合計のみ）"
                Case "11"   '給与
                    Me.Document.Name = "送信内容照会＜給与振込＞（合計のみ） - パソコンバンクサービス（国内版）"
                    Me.olbl_Title.Text = "送信内容照会　＜給与振込＞（合計のみ）"
                Case "12"   '賞与
                    Me.Document.Name = "送信内容照会＜賞与振込＞（合計のみ） - パソコンバンクサービス（国内版）"
                    Me.olbl_Title.Text = "送信内容照会　＜賞与振込＞（合計のみ）"
            End Select

            Me.otxt_IraipPeopleK.DataField = "依頼人名カナ"
            Me.otxt_IraiPeopleCD.DataField = "依頼人コード"
            Me.otxt_FurikomiMonth.DataField = "指定月"
            Me.otxt_FurikomiDate.DataField = "指定日"

            Me.otxt_TotalCount.DataField = "データ合計件数"
            Me.otxt_MoneyTotal.DataField = "合計金額"

            With Me.PageSettings
                .PaperKind = System.Drawing.Printing.PaperKind.A4
                .Orientation = GrapeCity.ActiveReports.Document.Section.PageOrientation.Landscape
            End With

            ' This call is late-bound, so the data source must expose rows with a count, as a
            ' DataTable does; otherwise the catch path runs.
            Me.RecordCount = Me.DataSource.rows.count
            Me.RowNumber = 0
            Me.RecordMax = 23
        Catch ex As System.Exception
            TraceLog.ErrorLog(cdz_Common.vgs_UserID, ex)
            cdz_AcRp.pfss_PrintError(Me)
        End Try
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub
   
    Private Sub Detail_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail.Format
        '******************************************************************************
        '機能: 明細行Focus時処理
        '───────────────────────────────────────────────────────────────────────────────
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        ' CDec throws on a blank or non-numeric amount, which sends the row to the error path.
        Try
            '件数編集
            Me.otxt_TotalCount.Text = cdz_AcRp.pfss_Set_件数編集2(Val(Me.otxt_TotalCount.Text), 9, 0)
            '金額編集
            Me.otxt_MoneyTotal.Text = cdz_AcRp.pfss_Set_金額編集2(CDec(Me.otxt_MoneyTotal.Text), 17, 0)


            Me.RowNumber = Me.RowNumber + 1

            ' With 50 rows, pages break after rows 23 and 46. With exactly 46 rows, row 46 equals
            ' RecordCount, so no empty trailing page is produced.
            If Me.RowNumber Mod Me.RecordMax = 0 AndAlso Not (Me.RowNumber = Me.RecordCount) Then
                Me.Detail.NewPage = SectionReportModel.NewPage.After
            Else
                Me.Detail.NewPage = SectionReportModel.NewPage.None
            End If
        Catch ex As System.Exception
            TraceLog.ErrorLog(cdz_Common.vgs_UserID, ex)
            cdz_AcRp.pfss_PrintError(Me)
        End Try
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")

    End Sub

    Private Sub PageHeader_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader.BeforePrint
        '******************************************************************************
        '機能: ページヘッダの印字開始前イベント
        '───────────────────────────────────────────────────────────────────────────────
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        Try
            ' Produces text such as "2/5 頁" from the two page-number boxes.
            Me.olbl_PageCount.Text = Me.otxt_CurPage.Text & "/" & Me.otxt_TotalPage.Text & " 頁"
        Catch ex As System.Exception
            TraceLog.ErrorLog(cdz_Common.vgs_UserID, ex)
            cdz_AcRp.pfss_PrintError(Me)
        End Try
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

End Class
