' Lays out an A4 portrait section report listing, per designated date, a PC count, PC and bank
' withdrawal amounts and their difference. Before each row prints, it reformats the row's date,
' count and amount fields, and before each page header prints, the page counter, header amount and
' balance timestamp. ReportStart sets the shared counters RecordCount, RowNumber and RecordMax
' once. Detail_Format then uses them on every row to force a page break after each 32nd row.
' Errors in ReportStart, PageHeader_BeforePrint and Detail_Format are logged and handed to
' cdz_AcRp.pfss_PrintError.
Imports System.Math
Imports GrapeCity.ActiveReports
Imports PCBank.FBWCommon
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

Public Class AR_IR010

    ''' <summary>
    ''' Total rows in the data source, read once at report start; used only to skip the page break
    ''' after the last row.
    ''' </summary>
    Private RecordCount As Integer
    ''' <summary>
    ''' Running count of detail rows formatted so far; reset to 0 at report start and incremented
    ''' once per row in Detail_Format.
    ''' </summary>
    Private RowNumber As Integer
    Private RecordMax As Integer

    ' //*********************************************************************************
    ' //　関数名　 : ReportStart                                                                    
    ' //　機能     : レポート開始処理                                                              
    ' //　説明     :                                                                       
    ' //  　　                                                                           
    ' //　備考     :                                                                       
    ' //             
    ' //　作成     : 2010.08.26                                                           
    ' //  
    ' //*********************************************************************************
    Private Sub AR_IR010_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart

        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        '例外が発生する可能性のある処理をここに記述する
        Try
            ' 帳票設定
            With Me.PageSettings
                .PaperKind = Drawing.Printing.PaperKind.A4
                .Orientation = GrapeCity.ActiveReports.Document.Section.PageOrientation.Portrait
            End With

            'レコードカウント取得
            RecordCount = DataSource.rows.count

            'Detail内で、１ページ内に印字する行数をセットする
            RowNumber = 0
            ' Rows per page, so breaks fall after rows 32, 64, 96 and so on.
            RecordMax = 32
        Catch ex As Exception
            ' ログ出力                                                        
            TraceLog.ErrorLog(cdz_Common.vgs_UserID, ex)
            'DB データセットチェックエラーイベントが発生した場合は、処理を終了する
            cdz_AcRp.pfss_PrintError(Me)
        End Try

        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")

    End Sub

    ''' <summary>
    ''' Unless the row is the total row labelled 合計, a non-empty date becomes yyyy/m/d with month
    ''' and day padded to two characters by "@@", so August 5 prints as "2010/ 8/ 5". Numeric count
    ''' and amounts are rebuilt by the cdz_AcRp helpers with widths 9 and 17 and no decimals.
    ''' </summary>
    Private Sub Detail_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail.BeforePrint

        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        '例外が発生する可能性のある処理をここに記述する

        '▽指定日
        If otxt_ShiteiBi.Text <> "合計" Then
            '//指定日
            otxt_ShiteiBi.Text = IIf(otxt_ShiteiBi.Text = "", "", VB6.Format(otxt_ShiteiBi.Text, "yyyy") & "/" & VB6.Format(VB6.Format(otxt_ShiteiBi.Text, "m"), "@@") & "/" & VB6.Format(VB6.Format(otxt_ShiteiBi.Text, "d"), "@@"))
        End If
        '▲指定日

        '▽ＰＣ件数
        If IsNumeric(otxt_PCKensuu.Text) Then
            '//ＰＣ件数
            otxt_PCKensuu.Text = cdz_AcRp.pfss_Set_件数編集2(otxt_PCKensuu.Value, 9, 0)
        Else
            ' Non-numeric values are blanked here and in the amount fields below, so raw text
            ' never prints.
            otxt_PCKensuu.Text = ""
        End If
        '▲ＰＣ件数

        '▽ＰＣ出金金額
        If IsNumeric(otxt_PCZandaka.Text) Then
            '//ＰＣ出金金額
            otxt_PCZandaka.Text = cdz_AcRp.pfss_Set_金額編集2(otxt_PCZandaka.Value, 17, 0)
        Else
            otxt_PCZandaka.Text = ""
        End If
        '▲ＰＣ出金金額

        '▽銀行出金金額
        If IsNumeric(otxt_GinkouZandaka.Text) Then
            '//銀行出金金額
            otxt_GinkouZandaka.Text = cdz_AcRp.pfss_Set_金額編集2(otxt_GinkouZandaka.Value, 17, 0)
        Else
            otxt_GinkouZandaka.Text = ""
        End If
        '▲銀行出金金額

        '▽差額
        If IsNumeric(otxt_Sagaku.Text) Then
            '//差額
            otxt_Sagaku.Text = cdz_AcRp.pfss_Set_金額編集2(otxt_Sagaku.Value, 17, 0)
        Else
            otxt_Sagaku.Text = ""
        End If
        '▲差額

        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")

    End Sub

    Private Sub PageHeader_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader.BeforePrint
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        '例外が発生する可能性のある処理をここに記述する
        Try

            ' Joins the current and total page fields, e.g. "3/10 頁".
            olbl_PageCount.Text = otxt_CurPage.Text & "/" & otxt_TotalPage.Text & " 頁"

            otxt_Futotugou.Text = cdz_AcRp.pfss_Set_金額編集2(otxt_Futotugou.Value, 17, 0)
            ' Month, day and hour are space-padded to two characters and minutes zero-padded by
            ' "nn", so 8/5 9:07 prints as " 8/ 5  9:07".
            otxt_ZandakaTime.Text = VB6.Format(VB6.Format(otxt_ZandakaTime.Text, "m"), "@@") & "/" & VB6.Format(VB6.Format(otxt_ZandakaTime.Text, "d"), "@@") & " " & VB6.Format(VB6.Format(otxt_ZandakaTime.Text, "h"), "@@") & ":" & VB6.Format(otxt_ZandakaTime.Text, "nn")


            otxt_KozaNum.Text = VB6.Format(otxt_KozaNum.Text, "")
        Catch ex As Exception
            ' ログ出力                                                        
            TraceLog.ErrorLog(cdz_Common.vgs_UserID, ex)
            'DB データセットチェックエラーイベントが発生した場合は、処理を終了する
            cdz_AcRp.pfss_PrintError(Me)
        End Try
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    Private Sub Detail_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail.Format

        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
        '例外が発生する可能性のある処理をここに記述する
        Try

            RowNumber = RowNumber + 1   '行カウントインクリメント

            ' A break is requested only on a multiple of RecordMax that is not the final row; with
            ' 64 records, row 32 breaks but row 64 does not, so no empty trailing page is
            ' produced.
            If RowNumber Mod RecordMax = 0 _
                AndAlso RowNumber <> RecordCount Then
                Detail.NewPage = GrapeCity.ActiveReports.SectionReportModel.NewPage.After
            Else
                ' Every other row resets NewPage explicitly, because the same Detail section is
                ' formatted for each row and would otherwise keep After from the previous break.
                Detail.NewPage = GrapeCity.ActiveReports.SectionReportModel.NewPage.None
            End If

        Catch ex As Exception
            ' ログ出力                                                        
            TraceLog.ErrorLog(cdz_Common.vgs_UserID, ex)
            'DB データセットチェックエラーイベントが発生した場合は、処理を終了する
            cdz_AcRp.pfss_PrintError(Me)
        End Try
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")

    End Sub
End Class
