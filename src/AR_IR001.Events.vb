' Lays out an A4 landscape section report of transfer detail records before and after correction,
' and handles its report, header, detail and footer events. ReportStart reads Tag to choose the
' title and recipient bindings, then sets the row counters RecordCount, RowNumber and RecordMax.
' Detail_Format uses those counters to break the page after every 14th row. Detail_BeforePrint
' blanks each corrected value that did not change and formats the account, date and amount. The
' header builds the page text, and the footer shows totals read from cdz_IRM. Tag must be set
' before the report runs, because ReportStart reads it.
Imports GrapeCity.ActiveReports.Document.Section
Imports GrapeCity.ActiveReports.SectionReportModel
Imports Microsoft.VisualBasic.Compatibility
Imports PCBank.FBWCommon

Partial Public Class AR_IR001
    Inherits GrapeCity.ActiveReports.SectionReport

    Public WithEvents olbl_PrintDate As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Shape1 As GrapeCity.ActiveReports.SectionReportModel.Shape

#Region "帳票を操作するために宣言されている変数。"

#Region "用紙の条件を設定する"

    ''' <summary>
    ''' Backing field _tag. ReportStart compares it only with "21" and "11", so any other value,
    ''' including empty, keeps the designer's title and bindings.
    ''' </summary>
    Public Property Tag() As String
        Get
            Return _tag
        End Get
        Set(ByVal value As String)
            _tag = value
        End Set
    End Property

#End Region

#Region "レコード件数を保持する変数"

#End Region

#End Region

#Region "帳票を操作する関数を定義している。"

#Region "帳票開始処理"

    ''' <summary>
    ''' 帳票を設定する
    '''　Excelで提供されてたフォーマットを使用する場合があるため、
    '''　用紙(A4)　向き（横）　で固定
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub AR_IR001_ReportStart(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        ' Any exception here is logged and passed to pfss_PrintError instead of stopping the
        ' report. This includes a DataSource with no rows member when the record count is read.
        ' The counters are reset on every ReportStart, so a rerun starts paging from row zero.
        Try

            'ページサイズを設定する     
            With Me.PageSettings
                .PaperKind = System.Drawing.Printing.PaperKind.A4
                .Orientation = PageOrientation.Landscape
            End With

            'タイトルと表示データの設定
            Select Case Me.Tag
                ' "21" changes only the document name and title. "11" also relabels the recipient
                ' column and rebinds its two fields to 社員番号 and 所属コード. There is no Case Else.
                Case "21"
                    Me.Document.Name = "振込不能明細データ＜総合振込＞（訂正前後） - パソコンバンクサービス（国内版）"
                    olbl_Title.Text = "振込らくらく訂正＜総合振込＞振込不能明細データ　　（訂正前後）"
                Case "11"
                    Me.Document.Name = "振込らくらく訂正＜給与・賞与＞振込不能明細データ　　（訂正前後） - パソコンバンクサービス（国内版）"
                    olbl_Title.Text = "振込らくらく訂正＜給与・賞与＞振込不能明細データ　　（訂正前後）"
                    olbl_UketoriNum.Text = "社員番号、所属コード"
                    otxt_Uketori1.DataField = "社員番号"
                    otxt_Uketori2.DataField = "所属コード"
            End Select

            'レコード件数を格納
            RecordCount = Me.DataSource.rows.count()
            'レコード件数を初期化
            RowNumber = 0
            '１頁に表示するレコード件数を格納
            RecordMax = 14

        Catch ex As Exception
            TraceLog.ErrorLog(cdz_Common.vgs_UserID, ex)
            cdz_AcRp.pfss_PrintError(Me)
        End Try
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")

    End Sub

#End Region

#Region "Detail_BeforePrint　定義"

    ''' <summary>
    ''' 出力する金額項目を「¥999,999,999,999,999」の形に設定する
    ''' 表示する各項目値に変化がない場合、すべて未表示とする
    ''' </summary>
    ''' <param name="sender">イベントの送信者オブジェクト</param>
    ''' <param name="e">イベントデータ（初期値の設定解除処理）</param>
    ''' <remarks></remarks>
    Private Sub Detail_BeforePrint(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Detail.BeforePrint
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        '受取人：訂正後の値が変化していない場合、非表示
        If Trim(otxt_UketoriBefore.Text) = Trim(otxt_UketoriAfter.Text) Then
            ' Both sides are trimmed before comparing, so a difference only in padding counts as
            ' unchanged. Only the after box is cleared, so the before value always stays visible.
            otxt_UketoriAfter.Text = ""
        End If

        '銀行番号：訂正後の値が変化していない場合、非表示
        If Trim(otxt_GinkouNumBefore.Text) = Trim(otxt_GinkouNumAfter.Text) Then
            otxt_GinkouNumAfter.Text = ""
        End If

        '銀行：訂正後の値が変化していない場合、非表示
        If Trim(otxt_GinkouBefore.Text) = Trim(otxt_GinkouAfter.Text) Then
            otxt_GinkouAfter.Text = ""
        End If
        '支店番号：訂正後の値が変化していない場合、非表示
        If Trim(otxt_ShitenNumBefore.Text) = Trim(otxt_ShitenNumAfter.Text) Then
            otxt_ShitenNumAfter.Text = ""
        End If

        '支店：訂正後の値が変化していない場合、非表示
        If Trim(otxt_ShitenBefore.Text) = Trim(otxt_ShitenAfter.Text) Then
            otxt_ShitenAfter.Text = ""
        End If

        '科目：訂正後の値が変化していない場合、非表示
        If Trim(otxt_KamokuBefore.Text) = Trim(otxt_KamokuAfter.Text) Then
            otxt_KamokuAfter.Text = ""
        End If

        '口座番号：訂正後の値が変化していない場合、非表示
        If Trim(otxt_KozaNumBefore.Text) = Trim(otxt_KozaNumAfter.Text) Then
            ' Both branches pass the before value through VB6.Format, so it is shown the same way
            ' whether or not the account number changed.
            otxt_KozaNumAfter.Text = ""
            otxt_KozaNumBefore.Text = VB6.Format(otxt_KozaNumBefore.Text)
        Else
            otxt_KozaNumBefore.Text = VB6.Format(otxt_KozaNumBefore.Text)
            otxt_KozaNumAfter.Text = VB6.Format(otxt_KozaNumAfter.Text)
        End If

        '振込日：日付を適当な形に変換する
        If otxt_FurikomiBi.Text <> "" Then
            ' "m" and "d" give the month and day without leading zeros, and "@@" right-aligns each
            ' into two characters. For month 3 and day 5 this gives "3" and "5", padded to " 3"
            ' and " 5", so the text becomes " 3/ 5". The padding is spaces, not zeros. An empty
            ' field is skipped.
            otxt_FurikomiBi.Text = VB6.Format(VB6.Format(otxt_FurikomiBi.Text, "m"), "@@") & "/" & VB6.Format(VB6.Format(otxt_FurikomiBi.Text, "d"), "@@")
        End If

        '金額：金額を適当な形に変換する
        otxt_FurikomiKin.Text = cdz_AcRp.pfss_Set_金額編集2(otxt_FurikomiKin.Value, 17, 0)


        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

#End Region

#Region "PageFooter_BeforePrint　定義"

    ''' <summary>
    ''' 明細件数、合計金額を設定する
    ''' </summary>
    ''' <param name="sender">イベントの送信者オブジェクト</param>
    ''' <param name="e">イベントデータ（初期値の設定解除処理）</param>
    ''' <remarks></remarks>
    Private Sub PageFooter_BeforePrint(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PageFooter.BeforePrint
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        '表示項目の設定
        otxt_MeisaiKen.Text = cdz_AcRp.pfss_Set_件数編集2(cdz_IRM.wk_合計件数, 17, 0)                    '明細件数
        ' The totals are read from cdz_IRM each time a footer prints, not summed from this
        ' report's rows. Every page therefore shows whatever those fields hold at that moment. The
        ' amount is edited to width 19 and the count to width 17.
        otxt_GoukeiKin.Text = cdz_AcRp.pfss_Set_金額編集2(cdz_IRM.wk_合計金額, 19, 0)                    '合計金額

        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

#End Region

#Region "PageHeader_BeforePrint　定義"

    ''' <summary>
    ''' ページ情報を設定する
    ''' </summary>
    ''' <param name="sender">イベントの送信者オブジェクト</param>
    ''' <param name="e">イベントデータ（初期値の設定解除処理）</param>
    ''' <remarks></remarks>
    Private Sub PageHeader_BeforePrint(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PageHeader.BeforePrint
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        ' Page numbers are taken from the already rendered otxt_CurPage and otxt_TotalPage text,
        ' for example "2" and "5", which gives "2/5 頁".
        Try
            '表示項目の設定
            olbl_PageCount.Text = otxt_CurPage.Text & "/" & otxt_TotalPage.Text & " 頁"                                 '頁数
            otxt_KozaNum.Text = VB6.Format(otxt_KozaNum.Text)                                                          '口座番号


        Catch ex As Exception
            TraceLog.ErrorLog(cdz_Common.vgs_UserID, ex)
            cdz_AcRp.pfss_PrintError(Me)
        End Try
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub


#End Region

#Region "Detail_Format処理定義"

    ''' <summary>
    ''' 帳票 詳細format処理
    ''' </summary>
    ''' <param name="sender">イベントの送信者オブジェクト</param>
    ''' <param name="e">イベントデータ（初期値の設定解除処理）</param>
    ''' <remarks></remarks>
    Private Sub Detail_Format(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Detail.Format
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
        Try
            'ページ毎の件数、改ページを設定する
            RowNumber = RowNumber + 1                                   'ページの件数をセット
            ' RowNumber counts detail rows since ReportStart. With RecordMax 14, a page break
            ' follows rows 14, 28 and so on, except when that row is also the last one. So a
            ' 28-row report ends after two pages with no blank third page, while a 29-row report
            ' puts row 29 alone on page three.
            If (RowNumber Mod RecordMax = 0) AndAlso (RowNumber <> RecordCount) Then
                Detail.NewPage = NewPage.After                          '出力件数が１ページの最大表示件数に達した場合、改頁
            Else
                Detail.NewPage = NewPage.None                           '出力件数が１ページの最大表示件数に達していない場合、改頁しない
            End If

        Catch ex As Exception
            TraceLog.ErrorLog(cdz_Common.vgs_UserID, ex)
            cdz_AcRp.pfss_PrintError(Me)
        End Try
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Sub

#End Region


#End Region

End Class
