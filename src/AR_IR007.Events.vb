' Event handlers for an ActiveReports section report that prints a transfer-content listing on A4
' landscape. ReportStart runs first: it picks the document name and title from Tag, fills the
' totals from the first data row, binds each detail text box to a column and sets the paging
' counters. Detail_Format then uses those counters on each row to reformat the amount and decide
' page breaks. PageHeader_BeforePrint builds the page label. Each handler logs start and end
' markers, and on an exception it logs the error and calls pfss_PrintError.
Imports System.Math
Imports System.Runtime.InteropServices
Imports GrapeCity.ActiveReports
Imports GrapeCity.ActiveReports.Document.Section
Imports PCBank.FBWCommon

Partial Public Class AR_IR007
    Inherits GrapeCity.ActiveReports.SectionReport

    Public WithEvents olbl_PrintDate As GrapeCity.ActiveReports.SectionReportModel.Label

    ''' <summary>
    ''' Tag must be set before the report runs, because ReportStart reads it. Values other than
    ''' "21", "11" and "12" leave the document name and title unchanged.
    ''' </summary>
    Public Property Tag() As String
        Get
            Return _tag
        End Get
        Set(ByVal value As String)
            _tag = value
        End Set
    End Property

    Private Sub AR_IR007_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        ' The totals come from row 0 of DataSource, so an empty source throws here. Control then
        ' goes to the Catch, which skips the rest of the setup, including the paging counters.
        Try
            Select Case (Tag)
                Case "21"
                    Me.Document.Name = "送信内容照会＜総合振込＞（全明細） - パソコンバンクサービス（国内版）"
                    olbl_Title.Value = "送信内容照会　＜総合振込＞（全明細）"
                Case "11"
                    Me.Document.Name = "送信内容照会＜給与振込＞（全明細） - パソコンバンクサービス（国内版）"
                    olbl_Title.Value = "送信内容照会　＜給与振込＞（全明細）"
                Case "12"
                    Me.Document.Name = "送信内容照会＜賞与振込＞（全明細） - パソコンバンクサービス（国内版）"
                    olbl_Title.Value = "送信内容照会　＜賞与振込＞（全明細）"
            End Select

            '----- TotalControl Set START -----
            otxt_FurikomiKingaku_Total.Text = cdz_AcRp.pfss_Set_金額編集2(Me.DataSource.Rows(0).Item("合計金額"), 17, 0)
            ' Val turns the stored count into a number, so a non-numeric value becomes 0 before it
            ' is formatted to width 9.
            otxt_Kensu.Text = cdz_AcRp.pfss_Set_件数編集2(Val(Me.DataSource.Rows(0).Item("データ合計件数")), 9, 0)
            '----- TotalControl Set END -----

            '----- DataField Set START -----
            otxt_BankCode.DataField = "仕向銀行コード"
            otxt_BankNameKana.DataField = "仕向銀行名カナ"
            otxt_ShitenCode.DataField = "仕向支店コード"
            otxt_ShitenNameKana.DataField = "仕向支店名カナ"
            otxt_Yokin.DataField = "CS預金種目.内容"
            otxt_KouzaNo.DataField = "仕向口座番号"
            otxt_FurikomiIraiKana.DataField = "依頼人名カナ"
            otxt_KaisyaCode.DataField = "依頼人コード"
            otxt_Tuki.DataField = "指定月"
            otxt_Day.DataField = "指定日"
            otxt_UketorininKana.DataField = "受取人名カナ"
            otxt_BankCode_Detail.DataField = "被仕向銀行コード"
            otxt_BankKana_Detail.DataField = "被仕向銀行名カナ"
            otxt_ShitenCode_Detail.DataField = "被仕向支店コード"
            otxt_ShitenKana_Detail.DataField = "被仕向支店名カナ"
            otxt_Yokin_Detail.DataField = "CS預金種目_1.内容"
            otxt_KouzaNo_Detail.DataField = "被仕向口座番号"
            otxt_FurikomiKingaku.DataField = "振込金額"
            otxt_UketoriNo.DataField = "受取人番号１"
            otxt_UketoriIraiNo.DataField = "受取人番号２欄"
            otxt_IraininMeisai.DataField = "依頼人明細欄"
            otxt_Fuka.DataField = "付加"
            '----- DataField Set END -----

            '----- 用紙印刷設定 START -----
            With Me.PageSettings
                .PaperKind = System.Drawing.Printing.PaperKind.A4
                .Orientation = PageOrientation.Landscape
            End With
            '----- 用紙印刷設定　END -----

            RecordCount = Me.DataSource.rows.count
            RowNumber = 0
            RecordMax = 13
        Catch ex As Exception
            TraceLog.ErrorLog(cdz_Common.vgs_UserID, ex)

            ' The end marker is logged before leaving, so every start entry is still paired with
            ' an end entry on failure.
            pfss_PrintError(Me)
            TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
            Exit Sub
        End Try
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    Private Sub Detail_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail.Format
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        Try
            ' A blank amount is left as it is; otherwise the bound text is reformatted with the
            ' same width 17 used for the total.
            If Trim(otxt_FurikomiKingaku.Value) <> "" Then
                otxt_FurikomiKingaku.Text = cdz_AcRp.pfss_Set_金額編集2(otxt_FurikomiKingaku.Text, 17, 0)
            End If

            '----- 改頁処理 START -----
            RowNumber += 1

            'レコード最終行に達すればページを変える
            If RowNumber Mod RecordMax = 0 AndAlso _
                RowNumber <> RecordCount Then
                ' This breaks after every 13th row except the last one. With 26 rows, row 13 gets
                ' After, but row 26 equals RecordCount and gets None, so no empty page follows.
                ' With 27 rows, breaks follow rows 13 and 26.
                Me.Detail.NewPage = SectionReportModel.NewPage.After
            Else
                ' NewPage is reset explicitly because Detail is one section object reused for
                ' every row, so an After set for an earlier row would otherwise carry over.
                Me.Detail.NewPage = SectionReportModel.NewPage.None
            End If

            '----- 改頁処理　END -----
        Catch ex As Exception
            TraceLog.ErrorLog(cdz_Common.vgs_UserID, ex)

            pfss_PrintError(Me)
            TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
            Exit Sub
        End Try
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    Private Sub PageHeader_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader.BeforePrint
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        Try
            ' Builds a label such as "2/5 頁" from the text the two page fields hold when the
            ' header prints.
            olbl_PageCount.Text = otxt_CurPage.Text & "/" & otxt_TotalPage.Text & " 頁"
        Catch ex As Exception
            TraceLog.ErrorLog(cdz_Common.vgs_UserID, ex)

            pfss_PrintError(Me)
            TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
            Exit Sub
        End Try
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

End Class
