' Lays out a landscape A4 list of transfer-failure detail rows. ReportStart sets the title and
' document name from Tag, rebinds the recipient columns for the "11" variant, and seeds the
' counters RecordCount, RowNumber and RecordMax that Detail_Format uses for paging.
' Detail_BeforePrint reshapes each row's dates, amount and account before output. The header
' prints page numbering, and the footer prints the count and amount totals read from wk_合計件数 and
' wk_合計金額. Exceptions in start, header and format are logged and handed to
' cdz_AcRp.pfss_PrintError.
#Region "インポート"
Option Strict Off
Option Explicit On

Imports FBWCOMMN
Imports PCBank
Imports System.Runtime.InteropServices
Imports Microsoft.VisualBasic.Compatibility
Imports FtrLibrary.CellDef
Imports FbwLibrary
Imports FtrLibrary.FbwCommon
Imports GrapeCity.ActiveReports.Document
Imports GrapeCity.ActiveReports.Document.Section
Imports GrapeCity.ActiveReports
#End Region

#Region "振込不能確定データ作成（Ａ−Ｒ−０３）"
Partial Public Class AR_IR003
    Inherits GrapeCity.ActiveReports.SectionReport

    Public WithEvents olbl_PrintDate As GrapeCity.ActiveReports.SectionReportModel.Label

#Region "宣言"
    ''' <summary>
    ''' ReportStart reads this to choose the title, so it must be set before the report runs; a
    ''' value other than "21" or "11" leaves the designer's title and bindings unchanged.
    ''' </summary>
    Public Property Tag() As String
        Get
            Return _tag
        End Get
        Set(ByVal Value As String)
            _tag = Value
        End Set
    End Property

    ' カウント
#End Region

#Region "レポート開始"
    Private Sub AR_IR003_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart

        FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        Try
            ' A4横設定
            With Me.PageSettings
                .PaperKind = System.Drawing.Printing.PaperKind.A4
                .Orientation = GrapeCity.ActiveReports.Document.Section.PageOrientation.Landscape
            End With

            ' 画面のタイトル
            Select Case Me.Tag
                Case "21"
                    Me.Document.Name = "振込不能明細データ＜総合振込＞（訂正前） - パソコンバンクサービス（国内版）"
                    olbl_Title.Text = "振込らくらく訂正＜総合振込＞振込不能明細データ" _
                                    & ChrW(&H3000) & ChrW(&H3000) & "（訂正前）"
                ' Besides the title, this variant relabels the recipient column and binds its two
                ' text boxes to the 社員番号 and 所属コード fields.
                Case "11"
                    Me.Document.Name = "振込らくらく訂正＜給与・賞与＞振込不能明細データ" _
                                    & ChrW(&H3000) & ChrW(&H3000) & "（訂正前） - パソコンバンクサービス（国内版）"
                    olbl_Title.Text = "振込らくらく訂正＜給与・賞与＞振込不能明細データ" & ChrW(&H3000) & ChrW(&H3000) & "（訂正前）"
                    olbl_UketoriNum.Text = "社員番号、所属コード"
                    otxt_Uketori1.DataField = "社員番号"
                    otxt_Uketori2.DataField = "所属コード"
            End Select

            ' The data source is read late-bound under Option Strict Off; the row total lets
            ' Detail_Format skip a page break after the final row.
            RecordCount = Me.DataSource.rows.count
            RowNumber = 0

            ' Fixed page capacity of 14 detail rows, used as the divisor in Detail_Format.
            RecordMax = 14

            ' 終了処理
            FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
            ' Leaving here prevents the end log below from being written twice; that line is
            ' reached only after a caught exception.
            Exit Sub

        Catch ex As Exception
            FBWCommon.TraceLog.ErrorLog(cdz_Common.vgs_UserID, ex)
            cdz_AcRp.pfss_PrintError(Me)
        End Try

        FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub
#End Region

#Region "日付編集"
    Private Sub Detail_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail.BeforePrint
        FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        '==============Start━━データに日付があれば変換
        If otxt_FurikomiBi.Text <> "" Then
            ' Format "m" and "d" give month and day without leading zeros, and "@@" right-aligns
            ' each in two characters padded with spaces, so month 3 and day 5 print as " 3/ 5".
            otxt_FurikomiBi.Text = VB6.Format(VB6.Format(otxt_FurikomiBi.Text, "m"), "@@") & "/" & VB6.Format(VB6.Format(otxt_FurikomiBi.Text, "d"), "@@")
        End If
        If otxt_NyukinBi.Text <> "" Then
            otxt_NyukinBi.Text = VB6.Format(VB6.Format(otxt_NyukinBi.Text, "m"), "@@") & "/" & VB6.Format(VB6.Format(otxt_NyukinBi.Text, "d"), "@@")
        End If
        If otxt_TousyoFurikomiBi.Text <> "" Then
            otxt_TousyoFurikomiBi.Text = VB6.Format(VB6.Format(otxt_TousyoFurikomiBi.Text, "m"), "@@") & "/" & VB6.Format(VB6.Format(otxt_TousyoFurikomiBi.Text, "d"), "@@")
        End If
        ' The amount is rebuilt from the numeric Value rather than the displayed text, with width
        ' 17 and no decimals.
        otxt_FurikomiKin.Text = pfss_Set_金額編集2(otxt_FurikomiKin.Value, 17, 0)
        ' Format with no pattern just returns the value's plain string form.
        otxt_KozaNumBefore.Text = VB6.Format(otxt_KozaNumBefore.Text)
        '==============End━━━

        FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub
#End Region

#Region "フッター制御"
    Private Sub PageFooter_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.BeforePrint
        FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        '==============Start━━明細件数・合計金額編集
        otxt_MeisaiKen.Text = pfss_Set_件数編集2(wk_合計件数, 17, 0)
        ' The total amount gets width 19, wider than the per-row width of 17.
        otxt_GoukeiKin.Text = pfss_Set_金額編集2(wk_合計金額, 19, 0)
        '==============End━━━

        FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub
#End Region

#Region "ヘッダー制御"
    Private Sub PageHeader_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader.BeforePrint

        FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        Try
            '==============Start━━ページカウント
            olbl_PageCount.Text = otxt_CurPage.Text & "/" & otxt_TotalPage.Text & " 頁"
            '==============End━━━

            otxt_KozaNum.Text = VB6.Format(otxt_KozaNum.Text)

            FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
            Exit Sub
        Catch ex As Exception
            FBWCommon.TraceLog.ErrorLog(cdz_Common.vgs_UserID, ex)
            cdz_AcRp.pfss_PrintError(Me)
        End Try

        FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")

    End Sub
#End Region

#Region "明細フォーマット"
    Private Sub Detail_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail.Format
        FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        Try
            ' Counts rows across the whole report, because the counter is only reset in
            ' ReportStart.
            RowNumber = RowNumber + 1

            ' With 28 rows, row 14 forces a break after it; row 28 also gives 0 mod 14, but since
            ' it is the last row no break is set, so no blank page follows.
            If (RowNumber Mod RecordMax = 0 AndAlso Not (RowNumber = RecordCount)) Then
                Detail.NewPage = GrapeCity.ActiveReports.SectionReportModel.NewPage.After
            Else
                ' Clearing the flag is needed because the section's NewPage setting otherwise
                ' stays in effect for the rows that follow.
                Detail.NewPage = GrapeCity.ActiveReports.SectionReportModel.NewPage.None
            End If

            FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Exit Sub
        Catch ex As Exception
            FBWCommon.TraceLog.ErrorLog(cdz_Common.vgs_UserID, ex)
            cdz_AcRp.pfss_PrintError(Me)
        End Try

        FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Sub
#End Region

End Class
#End Region
