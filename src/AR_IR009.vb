' Prints a paged list from the bound data source on A4 portrait paper and reformats its date,
' count and amount text boxes before they are drawn. ReportStart runs first: it reads the row
' count and resets the counters that Detail_Format relies on. Detail_Format then counts each
' detail row and forces a page break after every 32nd row. The two BeforePrint handlers rewrite
' text-box contents in place. The page header handles the total-level fields, and the detail
' section handles the per-row fields.
Option Strict Off
Option Explicit On

Imports GrapeCity.ActiveReports
Imports GrapeCity.ActiveReports.Document.Section
Imports GrapeCity.ActiveReports.SectionReportModel
Imports PCBank.FBWCommon
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

Public Class AR_IR009

    '外部変数宣言 -------------------------------------------------------------------------
    Private RecordCount As Integer                          'レコード数
    ''' <summary>
    ''' Starts at zero in ReportStart and goes up by one in each Detail_Format call, so it holds the
    ''' 1-based index of the detail row being laid out.
    ''' </summary>
    Private RowNumber As Integer                            '現在のレコード数
    ''' <summary>
    ''' Used as the divisor in Detail_Format, so ReportStart must set it to a non-zero value before
    ''' any detail row is formatted.
    ''' </summary>
    Private RecordMax As Integer                            '１ページの最大レコード数

    '*******************************************************************************
    '　機　能： レポートスタート時のイベント
    '　機能説明：レポート開始処理
    '　備　考：
    '*******************************************************************************
    Private Sub AR_IR009_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart

        Call TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        ' If an error occurs, the handler logs it, reports it through pfss_PrintError and jumps to
        ' FinallyLog. On success, the end log is written inside the Try block and Exit Sub skips
        ' the label, so the end log is written once either way.
        Try
            With MyBase.PageSettings
                .PaperKind = Printing.PaperKind.A4
                .Orientation = PageOrientation.Portrait
            End With

            ' With Option Strict Off, this is a late-bound call, so DataSource must expose a rows
            ' collection with a count. Detail_Format compares this value with RowNumber so that no
            ' break is issued after the last row.
            RecordCount = DataSource.rows.count         'レコード数をセット
            RowNumber = 0                               '明細行numberをクリア
            RecordMax = 32

            Call TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")

        Catch ex As Exception
            Call TraceLog.ErrorLog(cdz_Common.vgs_UserID, ex)
            Call pfss_PrintError(Me)
            GoTo FinallyLog
        End Try

        Exit Sub

FinallyLog:
        Call TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")

    End Sub

    '*******************************************************************************
    '　機　能： 各セクションのフォーマットイベント
    '　機能説明： 各セクションの初期化などを実行し、必要なら改ページ処理を行う
    '　備　考：
    '*******************************************************************************
    Private Sub Detail_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail.BeforePrint

        Call TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        '金額種類が'入金金額'の場合は、指定日付を「yyyy/mm/dd」形式にする
        If otxt_KingakuSyurui.Text = "入金金額" Then
            ' Month and day are formatted without a leading zero and then padded to two characters
            ' with "@@". A single-digit value therefore gets a leading space, not a zero. An empty
            ' date stays empty.
            otxt_ShiteiBi.Text = IIf(otxt_ShiteiBi.Text = "", "", _
                        VB6.Format(otxt_ShiteiBi.Text, "yyyy") & "/" & _
                        VB6.Format(VB6.Format(otxt_ShiteiBi.Text, "m"), "@@") & "/" & _
                        VB6.Format(VB6.Format(otxt_ShiteiBi.Text, "d"), "@@"))
        Else
            '金額種類が'入金金額'以外は指定日付を空とする
            otxt_ShiteiBi.Text = ""
        End If

        'ＰＣ件数、ＰＣ残高を編集
        otxt_PCKensuu.Text = pfss_Set_件数編集2(IIf(StringUtils.IsEmpty(otxt_PCKensuu.Text) = True, 0, otxt_PCKensuu.Text), 9)
        otxt_PCZandaka.Text = pfss_Set_金額編集2(IIf(StringUtils.IsEmpty(otxt_PCZandaka.Text) = True, 0, otxt_PCZandaka.Text), 17)

        '銀行残高
        If otxt_GinkouZandaka.Text = "" Then
            ' Under Option Strict Off, the number 0 is implicitly converted to the text "0".
            otxt_GinkouZandaka.Text = 0
        End If
        otxt_GinkouZandaka.Text = pfss_Set_金額編集2(otxt_GinkouZandaka.Text, 17)

        '差額
        If otxt_Sagaku.Text = "" Then
            otxt_Sagaku.Text = 0
        End If
        otxt_Sagaku.Text = pfss_Set_金額編集2(otxt_Sagaku.Text, 17)

        Call TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    '*******************************************************************************
    '　機　能： 各セクションのフォーマットイベント
    '　機能説明： 各セクションの初期化などを実行し、必要なら改ページ処理を行う
    '　備　考：
    '*******************************************************************************
    Private Sub PageHeader_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader.BeforePrint

        Call TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        ' Fields in the header hold total data, so they are formatted once per page here rather
        ' than per detail row.
        Try
            'ページ番号（合計数）を設定 -----------------------------------------------------
            olbl_PageCount.Text = otxt_CurPage.Text & "/" & otxt_TotalPage.Text & " 頁"

            'レポート項目編集処理を行う(合計データのため、ここで処理) ----------------------
            '不突合金額
            otxt_Futotugou.Text = pfss_Set_金額編集2(otxt_Futotugou.Text, 17)

            '銀行残高
            otxt_ZandakaTime.Text = VB6.Format(VB6.Format(otxt_ZandakaTime.Text, "m"), "@@") & "/" & _
                                    VB6.Format(VB6.Format(otxt_ZandakaTime.Text, "d"), "@@") & " " & _
                                    VB6.Format(VB6.Format(otxt_ZandakaTime.Text, "h"), "@@") & ":" & _
                                    VB6.Format(otxt_ZandakaTime.Text, "nn")

            otxt_KozaNum.Text = VB6.Format(otxt_KozaNum.Text, "")

            Call TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
        Catch ex As Exception
            Call TraceLog.ErrorLog(cdz_Common.vgs_UserID, ex)
            Call pfss_PrintError(Me)
            GoTo FinallyLog
        End Try

        Exit Sub

FinallyLog:
        Call TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    '*******************************************************************************
    '　機　能： 各セクションのフォーマットイベント
    '　機能説明： 各セクションの初期化などを実行し、必要なら改ページ処理を行う
    '　備　考：
    '*******************************************************************************
    Private Sub Detail_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail.Format

        Call TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        Try
            ' Every detail row passes through here once, so RowNumber equals the number of rows
            ' laid out so far.
            RowNumber = RowNumber + 1                       '明細行numberをインクリメント

            '１ページ内のレコード件数が一致した時、改ページを発行
            ' （RecordMax(１ページ内の件数) で明細が終わる場合)
            If RowNumber Mod RecordMax = 0 AndAlso RowNumber <> RecordCount Then
                ' For example, with 64 rows, row 32 gets a break after it. Row 64 is a multiple of
                ' 32 but equals RecordCount, so it takes the else branch, which avoids an empty
                ' trailing page.
                Detail.NewPage = GrapeCity.ActiveReports.SectionReportModel.NewPage.After
            Else
                ' NewPage stays set on the section between rows, so it must be reset explicitly
                ' after a break row.
                Detail.NewPage = GrapeCity.ActiveReports.SectionReportModel.NewPage.None
            End If

            Call TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")

        Catch ex As Exception
            Call TraceLog.ErrorLog(cdz_Common.vgs_UserID, ex)
            Call pfss_PrintError(Me)
            GoTo FinallyLog
        End Try

        Exit Sub

FinallyLog:
        Call TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")

    End Sub
End Class
