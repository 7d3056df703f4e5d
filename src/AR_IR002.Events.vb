' Builds a landscape B4 ActiveReports section report of failed transfer detail rows, shown before
' and after correction. ReportStart picks the title and, for tag "11", the bindings of two
' receiver fields. It also sets up the row counters that Detail_Format uses to force a page break
' every 17 rows. Detail_BeforePrint blanks "after" values that did not change and reformats dates
' and amounts. The header and footer fill in page numbers and totals taken from shared values.
Option Strict Off
Option Explicit On

Imports GrapeCity.ActiveReports.Document.Section
Imports GrapeCity.ActiveReports.SectionReportModel
Imports Microsoft.VisualBasic.Compatibility
Imports System.Drawing.Printing
Imports PCBank.FBWCommon

Partial Public Class AR_IR002
    Inherits GrapeCity.ActiveReports.SectionReport

    Public WithEvents olbl_PrintDate As GrapeCity.ActiveReports.SectionReportModel.Label

#Region "プロパティー"
    ''' <summary>
    ''' Read only by ReportStart, so it must be set before the report runs; a value other than "21"
    ''' or "11" leaves the designer's title and bindings as they are.
    ''' </summary>
    Public Property Tag() As String
        Get
            Return _tag
        End Get
        Set(ByVal Value As String)
            _tag = Value
        End Set
    End Property
#End Region

#Region "メンバー変数"
#End Region

#Region "イベント"
    ''' <summary>
    ''' レポート開始時のイベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub AR_IR002_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        ' The early Exit Sub on success keeps the end message from being logged twice. On failure,
        ' the error is logged, the print error routine is called, and the end message is logged
        ' once after the Try block.
        Try
            'レポート定義を設定----------------------------------------------------------
            With Me.PageSettings
                .PaperKind = PaperKind.B4
                .Orientation = PageOrientation.Landscape
            End With

            ' Only tag "11" rebinds the two receiver text boxes and relabels their header.
            Select Case _tag
                Case "21"                 'TAGによって判断する
                    Me.Document.Name = "振込不能明細データ＜総合振込＞（訂正前後） - パソコンバンクサービス（国内版）"  'レポートの名前を決定する
                    Me.olbl_Title.Text = "振込らくらく訂正＜総合振込＞振込不能明細データ　　（訂正前後）"  'タイトル設定
                Case "11"                 'TAGによって判断する
                    Me.Document.Name = "振込らくらく訂正＜給与・賞与＞振込不能明細データ　　（訂正前後） - パソコンバンクサービス（国内版）"  'レポートの名前を決定する
                    Me.olbl_Title.Text = "振込らくらく訂正＜給与・賞与＞振込不能明細データ　　（訂正前後）"  'タイトル設定
                    Me.olbl_UketoriNum.Text = "社員番号、所属コード"
                    Me.otxt_Uketori1.DataField = "社員番号"
                    Me.otxt_Uketori2.DataField = "所属コード"
            End Select
            'fin Tagによって分岐を設定する------------------------------------------------

            '訪問数を設定
            RecordCount = CType(DataSource.rows.count(), Integer)
            ' RowNumber is reset here because Detail_Format increments it once per detail row.
            ' RecordCount lets that handler spot the last row.
            RowNumber = 0
            RecordMax = 17  'データ行の改頁最大行設定
            TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
            Exit Sub

        Catch ex As Exception
            TraceLog.ErrorLog(cdz_Common.vgs_UserID, ex)
            'エラーがあったら、エラー出力する
            cdz_AcRp.pfss_PrintError(Me)
        End Try
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    ''' <summary>
    ''' 詳細前のイベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub Detail_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail.BeforePrint
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        '訂正前と訂正後の値が同じであれば片方の項目部分を表示しないように判断
        If Trim(Me.otxt_UketoriBefore.Text) = Trim(Me.otxt_UketoriAfter.Text) Then Me.otxt_UketoriAfter.Text = ""
        If Trim(Me.otxt_GinkouNumBefore.Text) = Trim(Me.otxt_GinkouNumAfter.Text) Then Me.otxt_GinkouNumAfter.Text = ""
        If Trim(Me.otxt_GinkouBefore.Text) = Trim(Me.otxt_GinkouAfter.Text) Then Me.otxt_GinkouAfter.Text = ""
        If Trim(Me.otxt_ShitenNumBefore.Text) = Trim(Me.otxt_ShitenNumAfter.Text) Then Me.otxt_ShitenNumAfter.Text = ""
        If Trim(Me.otxt_ShitenBefore.Text) = Trim(Me.otxt_ShitenAfter.Text) Then Me.otxt_ShitenAfter.Text = ""
        If Trim(Me.otxt_KamokuBefore.Text) = Trim(Me.otxt_KamokuAfter.Text) Then Me.otxt_KamokuAfter.Text = ""
        ' Both branches reformat the "before" account number; only the changed case keeps and
        ' reformats the "after" one.
        If Trim(Me.otxt_KozaNumBefore.Text) = Trim(Me.otxt_KozaNumAfter.Text) Then
            Me.otxt_KozaNumAfter.Text = ""
            Me.otxt_KozaNumBefore.Text = VB6.Format(Me.otxt_KozaNumBefore.Text, "")
        Else
            Me.otxt_KozaNumBefore.Text = VB6.Format(Me.otxt_KozaNumBefore.Text, "")
            Me.otxt_KozaNumAfter.Text = VB6.Format(Me.otxt_KozaNumAfter.Text, "")
        End If

        '項目の書式設定
        If Me.otxt_FurikomiBi.Text <> "" Then
            ' Month and day are pulled out separately and padded to two characters with "@@". For
            ' example, month 3 and day 5 give " 3/ 5".
            Me.otxt_FurikomiBi.Text = VB6.Format(VB6.Format(otxt_FurikomiBi.Text, "m"), "@@") & "/" & VB6.Format(VB6.Format(otxt_FurikomiBi.Text, "d"), "@@")
        End If
        ' Amount is formatted by the shared routine with arguments 17 and 0; the footer uses 19
        ' for the grand total.
        Me.otxt_FurikomiKin.Text = cdz_AcRp.pfss_Set_金額編集2(otxt_FurikomiKin.Value, 17, 0)
        Me.otxt_NyukinBi.Text = VB6.Format(VB6.Format(otxt_NyukinBi.Text, "m"), "@@") & "/" & VB6.Format(VB6.Format(otxt_NyukinBi.Text, "d"), "@@")
        Me.otxt_TousyoFurikomiBi.Text = VB6.Format(VB6.Format(otxt_TousyoFurikomiBi.Text, "m"), "@@") & "/" & VB6.Format(VB6.Format(otxt_TousyoFurikomiBi.Text, "d"), "@@")
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    ''' <summary>
    ''' フッター前のイベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub PageFooter_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.BeforePrint
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        ' Count and amount come from shared totals held in cdz_IRM and are not summed from the
        ' rows printed on this page.
        Me.otxt_MeisaiKen.Text = cdz_AcRp.pfss_Set_件数編集2(cdz_IRM.wk_合計件数, 17, 0)
        Me.otxt_GoukeiKin.Text = cdz_AcRp.pfss_Set_金額編集2(cdz_IRM.wk_合計金額, 19, 0)
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    ''' <summary>
    ''' ページヘッダーの前イベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub PageHeader_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader.BeforePrint
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        Try
            'ページ数を初期化
            Me.olbl_PageCount.Text = Me.otxt_CurPage.Text & "/" & Me.otxt_TotalPage.Text & " 頁"
            Me.otxt_KozaNum.Text = VB6.Format(otxt_KozaNum.Text, "")
            TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
            Exit Sub

        Catch ex As Exception
            TraceLog.ErrorLog(cdz_Common.vgs_UserID, ex)
            'エラーがあったら、エラー出力する
            cdz_AcRp.pfss_PrintError(Me)
        End Try
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    ''' <summary>
    ''' 詳細後のイベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Detail_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail.Format
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
        Try

            ' Format runs before BeforePrint for each detail row, so RowNumber here is the 1-based
            ' position of the row being laid out.
            RowNumber = RowNumber + 1

            ' Breaks after every 17th row, except on the final row. For example, with 34 rows a
            ' break follows row 17, but row 34 gets none, so no empty trailing page is produced.
            If (RowNumber Mod RecordMax = 0) AndAlso RowNumber <> RecordCount Then
                '2ページ目からデータを表示する。
                Detail.NewPage = NewPage.After
            Else
                Detail.NewPage = NewPage.None
            End If

            TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Exit Sub

        Catch ex As Exception
            TraceLog.ErrorLog(cdz_Common.vgs_UserID, ex)
            'エラーがあったら、エラー出力する
            cdz_AcRp.pfss_PrintError(Me)
        End Try
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Sub
#End Region

End Class
