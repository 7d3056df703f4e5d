' Prints an A4 portrait approval-result detail list for a transfer or local-tax payment
' submission, with 28 detail rows per page. At ReportStart, Tag chooses the document name, the
' header captions and the column that feeds the date box, and the remaining text boxes are bound
' to data columns. Detail_Format counts rows to place page breaks and edits each row's count and
' amount. PageHeader_BeforePrint builds the page counter, reformats the dates according to Tag,
' and fills the totals from the shared vgs_ values. Tag must be set before the report runs,
' because both ReportStart and the page header branch on it.
Option Strict Off
Option Explicit On

Imports GrapeCity.ActiveReports
Imports GrapeCity.ActiveReports.Document.Section
Imports Microsoft.VisualBasic.Compatibility
Imports PCBank.FBWCommon

Public Class AR_IR008

    ''' <summary>
    ''' Total rows in the data source, read once at ReportStart so that Detail_Format never breaks
    ''' the page after the last row.
    ''' </summary>
    Private RecordCount As Integer   'レコード数
    ''' <summary>
    ''' One-based count of detail rows formatted so far, reset to zero at ReportStart and
    ''' incremented on each Detail.Format.
    ''' </summary>
    Private RowNumber As Integer     '現在行
    ''' <summary>
    ''' Rows per page, fixed at 28 in ReportStart and used as the page-break modulus.
    ''' </summary>
    Private RecordMax As Integer     'レコードマックス
    '
    Private _tag As String
    ''' <summary>
    ''' Report-type code read by ReportStart and PageHeader_BeforePrint: "21", "11", "12" and "99"
    ''' are handled, and any other value keeps the designer's captions and leaves the date field
    ''' binding and the date formatting untouched.
    ''' </summary>
    Public Property Tag() As String
        Get
            Return _tag
        End Get
        Set(ByVal Value As String)
            _tag = Value
        End Set
    End Property

    '   帳票開始時
    '--------------------------------------------------------------------------------------------------
    '   機能      :   帳票開始時に１度だけ処理を行います。
    '                   
    '   返り値    :   なし
    '               
    '   機能説明  :   用紙、１ページの印字行数、帳票種別ごとのタイトルと項目、データフィールドを設定します。
    '                   
    '   備考      :   VB6→VB.NET①
    '--------------------------------------------------------------------------------------------------
    Private Sub AR_IR008_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.ReportStart

        '開始ログ出力
        PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "開始")

        Try
            '共通設定
            With MyBase.PageSettings
                .PaperKind = Printing.PaperKind.A4  'A4判
                .Orientation = PageOrientation.Portrait
            End With

            '印字行の設定
            RecordCount = DataSource.rows.count 'レコード数
            RowNumber = 0
            RecordMax = 28          '１枚に印字する行

            'タイトルの設定
            Select Case Tag
                Case "21" ' 総合振込
                    Me.Document.Name = "送信内容のご承認結果明細＜総合振込＞ - パソコンバンクサービス（国内版）"
                    olbl_Title.Text = "送信内容のご承認結果明細　　＜ 総合振込 ＞"        ' タイトル
                    olbl_Irai.Text = "振込依頼人名"          ' 依頼人名
                    olbl_FurikomiDay.Text = "振込指定日"     ' 振込指定日
                    olbl_GoukeiKuchi.Text = "合計口数"       ' 合計口数
                    olbl_GoukeiKin.Text = "合計金額"         ' 合計金額
                    olbl_FurikomiKuchi.Text = "振込口数"     ' 振込口数
                    olbl_FurikomiKin.Text = "振込金額"       ' 振込金額
                    otxt_FurikomiDay.DataField = "振込指定日"
                Case "11" ' 給与振込
                    Me.Document.Name = "送信内容のご承認結果明細＜給与振込＞ - パソコンバンクサービス（国内版）"
                    olbl_Title.Text = "送信内容のご承認結果明細　　＜ 給与振込 ＞"        ' タイトル
                    olbl_Irai.Text = "振込依頼人名"          ' 依頼人名
                    olbl_FurikomiDay.Text = "振込指定日"     ' 振込指定日
                    olbl_GoukeiKuchi.Text = "合計口数"       ' 合計口数
                    olbl_GoukeiKin.Text = "合計金額"         ' 合計金額
                    olbl_FurikomiKuchi.Text = "振込口数"     ' 振込口数
                    olbl_FurikomiKin.Text = "振込金額"       ' 振込金額
                    otxt_FurikomiDay.DataField = "振込指定日"
                Case "12" ' 賞与振込
                    Me.Document.Name = "送信内容のご承認結果明細＜賞与振込＞ - パソコンバンクサービス（国内版）"
                    olbl_Title.Text = "送信内容のご承認結果明細　　＜ 賞与振込 ＞"        ' タイトル
                    olbl_Irai.Text = "振込依頼人名"          ' 依頼人名
                    olbl_FurikomiDay.Text = "振込指定日"     ' 振込指定日
                    olbl_GoukeiKuchi.Text = "合計口数"       ' 合計口数
                    olbl_GoukeiKin.Text = "合計金額"         ' 合計金額
                    olbl_FurikomiKuchi.Text = "振込口数"     ' 振込口数
                    olbl_FurikomiKin.Text = "振込金額"       ' 振込金額
                    otxt_FurikomiDay.DataField = "振込指定日"
                Case "99" ' 個人地方税納付
                    Me.Document.Name = "送信内容のご承認結果明細＜個人地方税納付＞ - パソコンバンクサービス（国内版）"
                    olbl_Title.Text = "送信内容のご承認結果明細　　＜個人地方税納付＞"        ' タイトル
                    olbl_Irai.Text = "納付委託者名"          ' 依頼人名
                    olbl_FurikomiDay.Text = "納付期限"     ' 納付期限
                    olbl_GoukeiKuchi.Text = "合計件数"       ' 合計口数
                    olbl_GoukeiKin.Text = "合計税額"         ' 合計金額
                    olbl_FurikomiKuchi.Text = "納付件数"     ' 振込口数
                    olbl_FurikomiKin.Text = "納付税額"       ' 振込金額
                    '納付期限を表示する
                    otxt_FurikomiDay.DataField = "振込指定日2"
            End Select

            otxt_Irai.DataField = "振込依頼人名"       ' 振込依頼人名
            otxt_KaisyaC.DataField = "会社コード"        ' 会社コード設定
            otxt_Ginko.DataField = "銀行名"          ' 銀行名設定
            otxt_Shiten.DataField = "支店名"       ' 支店名設定
            otxt_Syumoku.DataField = "預金種目"      ' 預金種目
            otxt_KouzaNum.DataField = "口座番号"     ' 口座番号
            otxt_SoushinDay.DataField = "送信日"     ' データ送信日設定
            otxt_Num.DataField = "番号"              ' 番号設定
            otxt_FurikomiKuchi.DataField = "振込口数"    ' 振込口数設定
            otxt_FurikomiKin.DataField = "振込金額"      ' 振込金額設定

            'ログ出力
            PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "終了")

        Catch ex As System.Exception
            ' On failure the error is logged and reported through pfss_PrintError, then control
            ' jumps to PROC_EXIT to write the end log; the success path logs and leaves by Exit
            ' Sub, so the end log is written exactly once either way.
            PCBank.FBWCommon.TraceLog.ErrorLog(vgs_UserID, ex)
            pfss_PrintError(Me)
            GoTo PROC_EXIT
        End Try

        Exit Sub

PROC_EXIT:
        'ログ出力
        PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "終了")

    End Sub
    '   明細表示処理
    '--------------------------------------------------------------------------------------------------
    '   機能      :   データベース列を出力します。
    '                   
    '   返り値    :   なし
    '               
    '   機能説明  :   改ページを設定し、振込口数と振込金額を編集して出力します。
    '                   
    '   備考      :   VB6→VB.NET①
    '--------------------------------------------------------------------------------------------------
    Private Sub Detail_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail.Format

        'ログ出力
        PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "開始")

        RowNumber = RowNumber + 1

        ' With 28 rows per page and 56 records, row 28 gives 28 mod 28 = 0, so a break follows it;
        ' row 56 also gives 0 but equals RecordCount, so no break follows and no blank last page
        ' is made. With 30 records, only row 28 breaks.
        If (RowNumber Mod RecordMax = 0) And Not (RowNumber = RecordCount) Then
            Detail.NewPage = SectionReportModel.NewPage.After '改ページ設定
        Else
            ' The setting stays on the Detail section from row to row, so it must be reset here or
            ' every row after a break would also break.
            Detail.NewPage = SectionReportModel.NewPage.None  '改ページ無効
        End If

        '件数編集
        otxt_FurikomiKuchi.Value = pfss_Set_件数編集2(otxt_FurikomiKuchi.Value, 11)

        '金額編集
        otxt_FurikomiKin.Value = pfss_Set_金額編集2(otxt_FurikomiKin.Value, 21)

        'ログ出力
        PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "終了")

    End Sub
    '   ページヘッダー処理
    '--------------------------------------------------------------------------------------------------
    '   機能      :   ページヘッダを作成します。
    '                   
    '   返り値    :   なし
    '               
    '   機能説明  :   ページ数、送信日、振込指定日、合計口数、合計金額、口座番号を編集して出力します。
    '                   
    '   備考      :   VB6→VB.NET①
    '--------------------------------------------------------------------------------------------------
    Private Sub PageHeader_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader.BeforePrint

        'ログ出力
        PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "開始")

        Try
            'ページカウントの表示Label
            olbl_PageCount.Text = otxt_CurPage.Text + "/" + otxt_TotalPage.Text + " 頁"

            Select Case Tag

                Case "21", "11", "12" ' 総合・給与・賞与
                    ' The month and day come without leading zeros and are left-padded with spaces
                    ' to width two, so month 3, day 5 prints as " 3/ 5". These expressions read
                    ' the boxes' Text, so the boxes must hold text that VB6.Format can read as a
                    ' date.
                    otxt_SoushinDay.Value = _
                    Space(2 - Len(VB6.Format(otxt_SoushinDay.Text, "m"))) _
                    & VB6.Format(otxt_SoushinDay.Text, "m") _
                    & "/" & _
                    Space(2 - Len(VB6.Format(otxt_SoushinDay.Text, "d"))) _
                    & VB6.Format(otxt_SoushinDay.Text, "d")
                    'ヘッダーラベルに送信日
                    otxt_FurikomiDay.Value = _
                    Space(2 - Len(VB6.Format(otxt_FurikomiDay.Text, "m"))) _
                    & VB6.Format(otxt_FurikomiDay.Text, "m") _
                    & "/" & _
                    Space(2 - Len(VB6.Format(otxt_FurikomiDay.Text, "d"))) _
                    & VB6.Format(otxt_FurikomiDay.Text, "d")
                ' For tax payment, the send date keeps the month/day form, but the deadline also
                ' gets a two-digit year. The "yy" part is always two characters long, so its
                ' padding adds nothing.
                Case "99" ' 個人地方税納付
                    otxt_SoushinDay.Value = _
                    Space(2 - Len(VB6.Format(otxt_SoushinDay.Text, "m"))) _
                    & VB6.Format(otxt_SoushinDay.Text, "m") _
                    & "/" & _
                    Space(2 - Len(VB6.Format(otxt_SoushinDay.Text, "d"))) _
                    & VB6.Format(otxt_SoushinDay.Text, "d")

                    'ヘッダーラベルに送信日（納期一覧表の送信日を印字する）
                    otxt_FurikomiDay.Value = _
                    Space(2 - Len(VB6.Format(otxt_FurikomiDay.Text, "yy"))) _
                    & VB6.Format(otxt_FurikomiDay.Text, "yy") _
                    & "/" & _
                    Space(2 - Len(VB6.Format(otxt_FurikomiDay.Text, "m"))) _
                    & VB6.Format(otxt_FurikomiDay.Text, "m") _
                    & "/" & _
                    Space(2 - Len(VB6.Format(otxt_FurikomiDay.Text, "d"))) _
                    & VB6.Format(otxt_FurikomiDay.Text, "d")
            End Select

            ' The totals come from the shared vgs_ values, not from the data rows, so they must be
            ' set before the report prints.
            otxt_GoukeiKuchi.Value = vgs_GoukeiKuchi        ' 合計口数
            otxt_GoukeiKin.Value = vgs_GoukeiKin            ' 合計金額


            ' The # placeholders print no leading zeros, so a numeric account number such as
            ' 0012345 shows as 12345.
            otxt_KouzaNum.Value = VB6.Format(otxt_KouzaNum.Text, "########")           ' 口座番号

            'ログ出力
            PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "終了")

        Catch ex As System.Exception
            ' Same handling as in ReportStart: log the error, report it through pfss_PrintError,
            ' and write the end log at PROC_EXIT.
            PCBank.FBWCommon.TraceLog.ErrorLog(vgs_UserID, ex)
            pfss_PrintError(Me)
            GoTo PROC_EXIT
        End Try

        Exit Sub

PROC_EXIT:
        'ログ出力
        PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "終了")

    End Sub
End Class
