' Lays out an A4 landscape section report of corrected transfer send data, with the title and the
' recipient columns chosen by Tag when the report starts. ReportStart also stores the record
' count, resets RowNumber and sets RecordMax, which Detail_Format then uses to force a page break
' after every 13 detail rows. The BeforePrint handlers reformat date, amount and account fields
' just before each section prints. The page footer shows totals taken from cdz_IRM.
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

Partial Public Class AR_IR005
    Inherits GrapeCity.ActiveReports.SectionReport

    Public WithEvents olbl_PrintDate As GrapeCity.ActiveReports.SectionReportModel.Label

    ''' <summary>
    ''' Must be set before the report runs; ReportStart reads it to pick the layout, where "21" is a
    ''' general transfer and "11" is salary or bonus.
    ''' </summary>
    Public Property Tag() As String
        Get
            Return _tag
        End Get
        Set(ByVal value As String)
            _tag = value
        End Set
    End Property

#Region "ReportStart"
    '--------------------------------------------------------------------------------
    '       ReportStart
    '--------------------------------------------------------------------------------
    Private Sub AR_IR005_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart

        Call PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        Try

            '用紙設定
            With Me.PageSettings
                .PaperKind = Drawing.Printing.PaperKind.A4    'サイズ設定
                .Orientation = GrapeCity.ActiveReports.Document.Section.PageOrientation.Landscape  '印字方向（横）
            End With


            ' Any other value keeps the designer's title and columns; "11" also rebinds the two
            ' recipient fields to employee number and department code.
            Select Case Tag
                Case "21"   '総合振込
                    Me.Document.Name = "振込らくらく訂正＜総合振込＞送信データ - パソコンバンクサービス（国内版）"
                    olbl_Title.Text = "振込らくらく訂正＜総合振込＞送信データ"
                Case "11"   '給与・賞与
                    Me.Document.Name = "振込らくらく訂正＜給与・賞与＞送信データ - パソコンバンクサービス（国内版）"
                    olbl_Title.Text = "振込らくらく訂正＜給与・賞与＞送信データ"
                    olbl_UketoriNum.Text = "社員番号、所属コード"
                    otxt_Uketori1.DataField = "社員番号"
                    otxt_Uketori2.DataField = "所属コード"
            End Select

            'データソースのレコード数取得
            RecordCount = DataSource.rows.count

            ' Detail_Format adds one to this counter for each record and compares it with
            ' RecordCount, so the counter must start at zero.
            RowNumber = 0

            '１頁の最大レコード数を設定 
            RecordMax = 13

        Catch ex As Exception
            ' After an error the handler logs it and calls the shared print-error routine, then
            ' still writes the end log below.
            Call PCBank.FBWCommon.TraceLog.ErrorLog(cdz_Common.vgs_UserID, ex)
            Call cdz_AcRp.pfss_PrintError(Me)

        End Try

        Call PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")

    End Sub


#End Region

#Region "Detail"
    ''' <summary>
    ''' Each date becomes month "/" day, and "@@" pads each part to two characters with a leading
    ''' space, so month 3 and day 5 give " 3/ 5"; empty dates are left blank.
    ''' </summary>
    Private Sub Detail_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail.BeforePrint

        Call PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        '入金日の編集
        If otxt_NyukinBi.Text <> "" Then otxt_NyukinBi.Text = VB6.Format(VB6.Format(otxt_NyukinBi.Text, "m"), "@@") & "/" & VB6.Format(VB6.Format(otxt_NyukinBi.Text, "d"), "@@")

        '登録振込日の編集
        If otxt_TousyoFurikomiBi.Text <> "" Then otxt_TousyoFurikomiBi.Text = VB6.Format(VB6.Format(otxt_TousyoFurikomiBi.Text, "m"), "@@") & "/" & VB6.Format(VB6.Format(otxt_TousyoFurikomiBi.Text, "d"), "@@")

        '（訂正前）振込金額の編集
        otxt_FurikomiKin.Text = cdz_AcRp.pfss_Set_金額編集2(otxt_FurikomiKin.Value, 17, 0)

        '（訂正前）口座番号の編集
        otxt_KozaNumBefore.Text = VB6.Format(otxt_KozaNumBefore.Text)


        Call PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")

    End Sub


    ''' <summary>
    ''' Runs on every page, but it prints the grand totals held in cdz_IRM, using widths 17 for the
    ''' count and 19 for the amount.
    ''' </summary>
    Private Sub PageFooter_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.BeforePrint
        Call PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        '合計件数の編集
        otxt_MeisaiKen.Text = cdz_AcRp.pfss_Set_件数編集2(cdz_IRM.wk_合計件数, 17, 0)
        '合計金額の編集
        otxt_GoukeiKin.Text = cdz_AcRp.pfss_Set_金額編集2(cdz_IRM.wk_合計金額, 19, 0)

        Call PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub
#End Region

#Region "PageHeader"
    '--------------------------------------------------------------------------------
    '       PageHeader_BeforePrint
    '--------------------------------------------------------------------------------
    Private Sub PageHeader_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader.BeforePrint

        Call PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        ' The page label joins the current-page and total-page text boxes, for example "2/5 頁".
        Try
            '頁の編集
            olbl_PageCount.Text = otxt_CurPage.Text & "/" & otxt_TotalPage.Text & " 頁"

            '振込指定日の編集
            otxt_FurikomiShiteiBi.Text = VB6.Format(VB6.Format(otxt_FurikomiShiteiBi.Text, "m"), "@@") & "/" & VB6.Format(VB6.Format(otxt_FurikomiShiteiBi.Text, "d"), "@@")

            '送信日の編集
            'ﾊｲﾌﾝ指定の場合
            If otxt_Syori.Value = "手作業" Then
                ' For manual processing the memo and status are cleared, and the send date shows
                ' dashes whatever value was loaded.
                otxt_FurikomiMemo.Text = ""
                otxt_Status.Text = ""
                otxt_SoushinBi.Text = "--/--"
            Else
                If otxt_SoushinBi.Text = "" Then
                    otxt_SoushinBi.Text = "--/--"
                Else
                    ' Trim removes the leading space that "@@" adds to a one-digit month, so " 3/
                    ' 5" becomes "3/ 5".
                    otxt_SoushinBi.Text = Trim(VB6.Format(VB6.Format(otxt_SoushinBi.Text, "m"), "@@") & "/" & VB6.Format(VB6.Format(otxt_SoushinBi.Text, "d"), "@@"))
                End If
            End If

            '（訂正後）口座番号の編集
            otxt_KozaNum.Text = VB6.Format(otxt_KozaNum.Text)

        Catch ex As Exception
            Call PCBank.FBWCommon.TraceLog.ErrorLog(cdz_Common.vgs_UserID, ex)
            Call cdz_AcRp.pfss_PrintError(Me)

        End Try

        Call PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")

    End Sub
#End Region

#Region "Detail_Format"
    '改ページ判定
    Private Sub Detail_Format(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Detail.Format

        Call PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        Try
            '行カウンタ
            RowNumber = RowNumber + 1

            '改ページ
            If (RowNumber Mod RecordMax) = 0 AndAlso RowNumber <> RecordCount Then
                ' With RecordMax 13 and RecordCount 26, row 13 breaks after itself. Row 26 equals
                ' RecordCount, so it gets no break and no blank page follows the last record.
                Me.Detail.NewPage = GrapeCity.ActiveReports.SectionReportModel.NewPage.After
            Else
                ' NewPage is reset on every other row, because the value set on a break row would
                ' otherwise stay for the rows after it.
                Me.Detail.NewPage = GrapeCity.ActiveReports.SectionReportModel.NewPage.None
            End If

        Catch ex As Exception
            Call PCBank.FBWCommon.TraceLog.ErrorLog(cdz_Common.vgs_UserID, ex)
            Call cdz_AcRp.pfss_PrintError(Me)

        End Try

        Call PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")

    End Sub

#End Region

End Class
