' Shows the detail rows of 合計報告TBL for one company code, designated transfer date and transmission
' date taken from vgu_GouIch, and lets the user move to other screens, print or exit. Callers run
' pfss_Start4, which copies vgu_GouIch into the labels, queries the table through pnfs_MakeQuery,
' rebuilds the work table Ｗ合計報告表示TBL from the detail rows in pnfs_AddMeisai, and then closes the
' three recordsets, so they are open only during that call. The print menu and the report button
' both pass the form to pfss_grm_Update. The visibleEvent flag keeps VisibleChanged from doing
' anything while Load is still setting the form up.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Imports PGD = Fbw_IRKRK.cdz_Common
Imports FTRLibrary.PCBank.FBWCommon.DB
Imports PCBank.FBWCommon
Friend Class FM_IRM11
	Inherits PCBank.FBWCommon.BaseForm
    ''' <summary>
    ''' Detail rows of 合計報告TBL in ID order, set by pnfs_MakeQuery and read row by row in
    ''' pnfs_AddMeisai; pnfs_AddMeisai must run after pnfs_MakeQuery or this is unset.
    ''' </summary>
    Private vmo_rsGouMei As Recordset
    ''' <summary>
    ''' One row per 報告状況 with summed counts and amounts, opened by pnfs_MakeQuery and closed by
    ''' pfss_Start4.
    ''' </summary>
    Private vmo_rsHokoku As Recordset
    ''' <summary>
    ''' Running row number for the work table, reset to 1 at the start of each pnfs_AddMeisai loop.
    ''' </summary>
    Private vms_Cnt As Integer
    Private vmo_Meisai As Recordset    '帳票へデータ流し込み用（Ｗ合計報告表示ﾃｰﾌﾞﾙ）

    Private vms_KozaNo As String

    ''' <summary>
    ''' False while Load is changing Visible, so the VisibleChanged handler returns at once during
    ''' setup.
    ''' </summary>
    Private visibleEvent As Boolean

	Private Sub FM_IRM11_VisibleChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged

        TraceLog.InfoLog(PGD.vgs_UserID, "開始")

        '不正にイベントが発生した場合の対策
        If Visible = False OrElse visibleEvent = False Then
            TraceLog.InfoLog(PGD.vgs_UserID, "終了")
            Exit Sub
        End If

        '処理種別名設定
        olbl_Furikomi.Text = "［" & vgs_FuriSyu & "］"

        ' Disables the form, pumps pending messages, then restores the previous Enabled value, so
        ' input queued during the screen switch reaches a disabled form and is not acted on.
        If Me.Visible = True And visibleEvent = True Then
            Dim s As Boolean = Enabled
            Enabled = False
            System.Windows.Forms.Application.DoEvents()
            Enabled = s
        End If

        TraceLog.InfoLog(PGD.vgs_UserID, "終了")
    End Sub

    Private Sub FM_IRM11_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        Dim s_Smsg As String

        TraceLog.InfoLog(PGD.vgs_UserID, "開始")

        ' Cleared before hiding so the Visible change below does not run the VisibleChanged work
        ' before the buttons are set.
        visibleEvent = False
        Visible = False

        pfss_Magic(Me)

        ' The send button is usable only when the flag is exactly "1"; any other value, including
        ' empty, disables it.
        If vgs_Sec_Soushin = "1" Then
            ocmd_Sosin.Enabled = True
        Else
            ocmd_Sosin.Enabled = False
        End If

        If vgs_Sec_Syoukai = "1" Then
            ocmd_Syokai.Enabled = True
        Else
            ocmd_Syokai.Enabled = False
        End If

        Visible = True
        visibleEvent = True

        TraceLog.InfoLog(PGD.vgs_UserID, "終了")
    End Sub

    Private Sub FM_IRM11_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim Cancel As Boolean = eventArgs.Cancel
        Dim UnloadMode As System.Windows.Forms.CloseReason = eventArgs.CloseReason
        TraceLog.InfoLog(PGD.vgs_UserID, "開始")

        ' A user close (title bar, Alt+F4) is cancelled whenever FM_IRM08.closeBtn is False;
        ' closes for other reasons, such as Application.Exit, go through unchanged.
        If FM_IRM08.closeBtn = False AndAlso UnloadMode = System.Windows.Forms.CloseReason.UserClosing Then
            Call pfss_UnloadMSG()
            Cancel = True
        End If

        ' Cancel is a local copy, so it must be written back here for the cancel to take effect.
        eventArgs.Cancel = Cancel
        TraceLog.InfoLog(PGD.vgs_UserID, "終了")
    End Sub

    Public Sub m_Exit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles m_Exit.Click
        TraceLog.InfoLog(PGD.vgs_UserID, "開始")
        ' Routes the menu exit through the same backup-then-exit path as the end button.
        ocsc_End_Click(ocsc_End, New System.EventArgs())
        TraceLog.InfoLog(PGD.vgs_UserID, "終了")
    End Sub

    Public Sub m_Print_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles m_Print.Click
        TraceLog.InfoLog(PGD.vgs_UserID, "開始")
        ossc_TotalReport_Click(0)
        TraceLog.InfoLog(PGD.vgs_UserID, "終了")
    End Sub

    Private Sub ocmd_Sosin_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocmd_Sosin.Click
        TraceLog.InfoLog(PGD.vgs_UserID, "開始")
        Me.Hide()
        ' FM_IRM08 is closed, not just hidden, when moving to the send screen; the inquiry and
        ' collection buttons do the same.
        FM_IRM08.Close()
        FM_IRM05.Show()
        TraceLog.InfoLog(PGD.vgs_UserID, "終了")
    End Sub

    Private Sub ocmd_Syokai_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocmd_Syokai.Click
        TraceLog.InfoLog(PGD.vgs_UserID, "開始")
        Me.Hide()
        FM_IRM08.Close()
        FM_IRM06.Show()
        TraceLog.InfoLog(PGD.vgs_UserID, "終了")
    End Sub

    Private Sub ocmd_Syukin_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocmd_Syukin.Click
        TraceLog.InfoLog(PGD.vgs_UserID, "開始")
        Me.Hide()
        FM_IRM08.Close()
        ' FM_IRM01 is re-enabled before it is shown, so it accepts input again on return.
        FM_IRM01.Enabled = True
        FM_IRM01.Show()
        TraceLog.InfoLog(PGD.vgs_UserID, "終了")
    End Sub

    Private Sub ossc_ToIchiran_0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ossc_ToIchiran_0.Click
        TraceLog.InfoLog(PGD.vgs_UserID, "開始")
        Call ossc_ToIchiran_Click(0)
        TraceLog.InfoLog(PGD.vgs_UserID, "終了")
    End Sub

    Private Sub ossc_ToIchiran_Click(ByRef Index As Integer)
        TraceLog.DebugLog(PGD.vgs_UserID, "開始")
        Me.Hide()
        '2005/04/22 負担金額の集計漏れ対応
        FM_IRM09.pfss_Start2()
        FM_IRM09.Show()
        TraceLog.DebugLog(PGD.vgs_UserID, "終了")
    End Sub

    Private Sub ocsc_End_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_End.Click
        TraceLog.InfoLog(PGD.vgs_UserID, "開始")
        ' The backup runs before Application.Exit; Application.Exit raises FormClosing with
        ' CloseReason ApplicationExitCall, so the user-close cancel in FormClosing does not block
        ' it.
        pfss_AutoBackUp()
        TraceLog.InfoLog(PGD.vgs_UserID, "終了")
        System.Windows.Forms.Application.Exit()
        TraceLog.InfoLog(PGD.vgs_UserID, "終了")
    End Sub

    Private Sub ossc_ToSyokai_0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ossc_ToSyokai_0.Click
        TraceLog.InfoLog(PGD.vgs_UserID, "開始")
        Call ossc_ToSyokai_Click(0)
        TraceLog.InfoLog(PGD.vgs_UserID, "終了")
    End Sub

    Private Sub ossc_ToSyokai_Click(ByRef Index As Integer)
        TraceLog.DebugLog(PGD.vgs_UserID, "開始")
        Me.Hide()
        ' FM_IRM08 is only shown here, not closed, unlike the send, inquiry and collection paths.
        With FM_IRM08
            .Show()
        End With
        TraceLog.DebugLog(PGD.vgs_UserID, "終了")
    End Sub

    Private Sub ossc_TotalReport_0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ossc_TotalReport_0.Click
        TraceLog.InfoLog(PGD.vgs_UserID, "開始")
        Call ossc_TotalReport_Click(0)
        TraceLog.InfoLog(PGD.vgs_UserID, "終了")
    End Sub

    Private Sub ossc_TotalReport_Click(ByRef Index As Integer)
        TraceLog.DebugLog(PGD.vgs_UserID, "開始")
        ' Lets pending UI messages finish before the form is passed to pfss_grm_Update.
        System.Windows.Forms.Application.DoEvents()
        pfss_grm_Update(Me)
        TraceLog.DebugLog(PGD.vgs_UserID, "終了")
    End Sub

    ''' <summary>
    ''' Entry point that fills this screen from vgu_GouIch; pnfs_MakeQuery must run before
    ''' pnfs_AddMeisai because the latter reads vmo_rsGouMei, and all three recordsets are closed at
    ''' the end.
    ''' </summary>
    Public Sub pfss_Start4()
        TraceLog.DebugLog(PGD.vgs_UserID, "開始")
        With vgu_GouIch
            olbl_KaisyaCd.Text = .KaisyaCd
            olbl_IraiNin.Text = .Irainin
            olbl_KouGin.Text = .KouGin
            olbl_Siten.Text = .Siten
            olbl_Yokin.Text = pffs_GetYokinNaiyo(.Yokin)
            ' Format "m" and "d" give month and day without leading zeros, for example 4 and 5 for
            ' April 5.
            olbl_SosinTuki.Text = VB6.Format(.SosinBi, "m")
            olbl_SosinBi.Text = VB6.Format(.SosinBi, "d")
            olbl_FuriTuki.Text = VB6.Format(.FuriSiteiBi, "m")
            olbl_FuriBi.Text = VB6.Format(.FuriSiteiBi, "d")
            ' The CInt round trip drops leading zeros, so "0012345" is shown as "12345"; a value
            ' that is not numeric throws here.
            olbl_KozaNo.Text = CStr(CInt(.KozaNo))
            olbl_SumiKen.Text = .GouKosu
            olbl_SumiYen.Text = .GouKingaku
        End With

        Call pnfs_MakeQuery()
        Call pnfs_AddMeisai()
        vmo_rsGouMei.Close()
        vmo_rsHokoku.Close()
        vmo_Meisai.Close()
        TraceLog.DebugLog(PGD.vgs_UserID, "終了")
    End Sub

    ''' <summary>
    ''' Builds and runs both queries and always returns True; database errors propagate as
    ''' exceptions.
    ''' </summary>
    Private Function pnfs_MakeQuery() As Boolean
        TraceLog.DebugLog(PGD.vgs_UserID, "開始")
        '概要：合計報告照会取得

        Dim s_Sql As String
        Dim s_Sql2 As String

        s_Sql = "SELECT DISTINCTROW "
        s_Sql = s_Sql & "合計報告TBL.依頼人名, "
        s_Sql = s_Sql & "合計報告TBL.仕向銀行コード, "
        s_Sql = s_Sql & "合計報告TBL.仕向銀行名, "
        s_Sql = s_Sql & "合計報告TBL.仕向支店コード, "
        s_Sql = s_Sql & "合計報告TBL.仕向支店名, "
        s_Sql = s_Sql & "合計報告TBL.預金種目, "
        s_Sql = s_Sql & "合計報告TBL.口座番号, "
        s_Sql = s_Sql & "合計報告TBL.報告状況, "
        s_Sql = s_Sql & "合計報告TBL.合計報告件数, "
        s_Sql = s_Sql & "合計報告TBL.合計報告金額, "
        s_Sql = s_Sql & "合計報告TBL.委託者コード, "
        s_Sql = s_Sql & "合計報告TBL.データ日付, "
        s_Sql = s_Sql & "合計報告TBL.データ伝送日 "
        s_Sql = s_Sql & "FROM 合計報告TBL  "
        ' Embedded double quotes in the company code are doubled so the value stays one string
        ' literal.
        s_Sql = s_Sql & "WHERE (((合計報告TBL.委託者コード)=""" & Replace(vgu_GouIch.KaisyaCd, """", """""") & """) "
        ' The year is prepended to FuriSiteiBi before DateValue parses it, and the result is
        ' written as a # date literal; the second query uses mm/dd/yyyy instead, which Access SQL
        ' reads as the same date.
        s_Sql = s_Sql & "AND ((合計報告TBL.データ日付)=#" & VB6.Format(DateValue(vgu_GouIch.FuriSiteiNen & "年" & vgu_GouIch.FuriSiteiBi), "yyyy/mm/dd") & "#) "
        s_Sql = s_Sql & "AND ((合計報告TBL.データ伝送日)=#" & VB6.Format(DateValue(vgu_GouIch.SosinNen & "年" & vgu_GouIch.SosinBi), "yyyy/mm/dd") & "#))  "
        s_Sql = s_Sql & "ORDER BY 合計報告TBL.ID"
        vmo_rsGouMei = vgo_DB.Execute(s_Sql)

        ' 未送信、送信済、エラーのレコードが存在するか確認する → existチェックなし 
        s_Sql2 = "SELECT DISTINCTROW "
        s_Sql2 = s_Sql2 & "合計報告TBL.報告状況, "
        '合計報告の項目見直しに伴う修正
        s_Sql2 = s_Sql2 & "Sum(合計報告TBL.合計報告件数) AS 合計報告件数の合計, "
        s_Sql2 = s_Sql2 & "Sum(合計報告TBL.合計報告金額) AS 合計報告金額の合計 "

        s_Sql2 = s_Sql2 & "FROM 合計報告TBL "
        ' Uses the label text, which pfss_Start4 set from vgu_GouIch.KaisyaCd, so both queries
        ' filter on the same company code.
        s_Sql2 = s_Sql2 & "WHERE (((合計報告TBL.委託者コード)='" & Replace(olbl_KaisyaCd.Text, "'", "''") & "') AND "
        s_Sql2 = s_Sql2 & "((合計報告TBL.データ日付)=#" & VB6.Format(DateValue(vgu_GouIch.FuriSiteiNen & "年" & vgu_GouIch.FuriSiteiBi), "mm/dd/yyyy") & "#) AND "
        s_Sql2 = s_Sql2 & "((合計報告TBL.データ伝送日)=#" & VB6.Format(DateValue(vgu_GouIch.SosinNen & "年" & vgu_GouIch.SosinBi), "mm/dd/yyyy") & "#)) "
        ' Grouping by 報告状況 gives one row per status with its summed counts and amounts.
        s_Sql2 = s_Sql2 & "GROUP BY 合計報告TBL.報告状況 "
        s_Sql2 = s_Sql2 & "ORDER BY 合計報告TBL.報告状況;"
        vmo_rsHokoku = vgo_DB.Execute(s_Sql2)

        pnfs_MakeQuery = True
        TraceLog.DebugLog(PGD.vgs_UserID, "終了")
    End Function

    ''' <summary>
    ''' Empties the work table in one transaction, then adds one row per vmo_rsGouMei row in a
    ''' second transaction; on failure each transaction is rolled back and the exception is
    ''' rethrown.
    ''' </summary>
    Private Sub pnfs_AddMeisai()
        TraceLog.DebugLog(PGD.vgs_UserID, "開始")
        'Article：データエンティティ（表示明細用）追加

        '-----------------------------------------------
        '  ・支払明細のデータをレコードセットに追加する
        '-----------------------------------------------

        Dim wrk_Dim1 As String
        Dim wrk_Dim2 As String

        Try
            vgo_DB.BeginTrans()                 ' *---* トランザクション開始 *---*

            '表示明細の消去
            '--------------
            wrk_Dim1 = "DELETE FROM Ｗ合計報告表示TBL"
            ' All rows are deleted, not just this company's, so the work table holds only the
            ' current query's rows.
            vgo_DB.ExecuteNonQuery(wrk_Dim1)
            vgo_DB.CommitTrans()                ' *---* トランザクション終了 *---*
        Catch ex As Exception
            TraceLog.ErrorLog(PGD.vgs_UserID, ex)
            vgo_DB.RollbackTrans()              ' *---* ロールバック *---*
            Throw ex
        End Try

        ' Opens the work table by name so rows can be added with AddNew and Update.
        vmo_Meisai = vgo_DB.Execute("Ｗ合計報告表示TBL")
        Try
            vgo_DB.BeginTrans()                 ' *---* トランザクション開始 *---*

            ' If vmo_rsGouMei is empty the loop does not run and the table stays empty after the
            ' commit.
            vms_Cnt = 1
            Do Until vmo_rsGouMei.EOF
                With vmo_Meisai

                    .AddNew()

                    '番号
                    .Fields("番号").Value = Microsoft.VisualBasic.Right("00" & vms_Cnt, 2)
                    '振込口数
                    .Fields("振込口数").Value = vmo_rsGouMei.Fields("合計報告件数").Value
                    '振込金額
                    .Fields("振込金額").Value = vmo_rsGouMei.Fields("合計報告金額").Value
                    '合計口数
                    .Fields("合計口数").Value = vmo_rsGouMei.Fields("合計報告件数").Value
                    '合計金額
                    .Fields("合計金額").Value = vmo_rsGouMei.Fields("合計報告金額").Value
                    '振込指定日
                    .Fields("振込指定日").Value = VB6.Format(vgu_GouIch.FuriSiteiBi, "m月d日")
                    '送信月日
                    .Fields("送信日").Value = VB6.Format(vgu_GouIch.SosinBi, "m月d日")
                    '振込指定月日
                    Dim wrk_Dim10 As String
                    ' Month and day are padded with spaces, not zeros, to two characters, so April
                    ' 5 becomes " 4/ 5".
                    wrk_Dim10 = Microsoft.VisualBasic.Right(Microsoft.VisualBasic.Space(2) & VB6.Format(vgu_GouIch.FuriSiteiBi, "m"), 2)
                    Dim wrk_Dim11 As String
                    wrk_Dim11 = Microsoft.VisualBasic.Right(Microsoft.VisualBasic.Space(2) & VB6.Format(vgu_GouIch.FuriSiteiBi, "d"), 2)
                    .Fields("振込指定月日").Value = wrk_Dim10 & "/" & wrk_Dim11
                    '送信月日
                    Dim wrk_Dim20 As String
                    wrk_Dim20 = Microsoft.VisualBasic.Right(Microsoft.VisualBasic.Space(2) & VB6.Format(vgu_GouIch.SosinBi, "m"), 2)
                    Dim wrk_Dim21 As String
                    wrk_Dim21 = Microsoft.VisualBasic.Right(Microsoft.VisualBasic.Space(2) & VB6.Format(vgu_GouIch.SosinBi, "d"), 2)
                    .Fields("送信月日").Value = wrk_Dim20 & "/" & wrk_Dim21
                    '振込依頼人名
                    .Fields("振込依頼人名").Value = vmo_rsGouMei.Fields("依頼人名").Value
                    '銀行名
                    .Fields("銀行名").Value = vmo_rsGouMei.Fields("仕向銀行名").Value
                    '支店名
                    .Fields("支店名").Value = vmo_rsGouMei.Fields("仕向支店名").Value
                    '口座番号
                    .Fields("口座番号").Value = vmo_rsGouMei.Fields("口座番号").Value
                    '預金種目
                    .Fields("預金種目").Value = pffs_GetYokinNaiyo(vmo_rsGouMei.Fields("預金種目").Value)
                    '会社コード
                    .Fields("会社コード").Value = vmo_rsGouMei.Fields("委託者コード").Value
                    '印刷時刻
                    .Fields("印刷時刻").Value = VB6.Format(Now, "hh:nn")

                    '照会内容
                    .Fields("照会内容").Value = vgs_FuriSyu

                    '承認状況
                    Select Case vmo_rsGouMei.Fields("報告状況").Value
                        Case "0"       '未受信
                            .Fields("承認状況").Value = "未済"
                        Case "1"       '受信済
                            .Fields("承認状況").Value = "済"
                        Case Else
                            'エラーかもしれないけど、マッチしたレコードだけを見てるから考えにくい
                    End Select

                    .Update()

                End With
                vms_Cnt = vms_Cnt + 1
                vmo_rsGouMei.MoveNext()
            Loop
            vgo_DB.CommitTrans()                ' *---* トランザクション終了 *---*
        Catch ex As Exception
            TraceLog.ErrorLog(PGD.vgs_UserID, ex)
            vgo_DB.RollbackTrans()              ' *---* ロールバック *---*
            Throw ex
        End Try
        TraceLog.DebugLog(PGD.vgs_UserID, "終了")
    End Sub

    ''' <summary>
    ''' Moves matching rows from status 0 to 1; rows already at 1 are not touched, so running it
    ''' again changes nothing.
    ''' </summary>
    Private Sub pnss_IchiUpdate()
        TraceLog.DebugLog(PGD.vgs_UserID, "開始")
        'Article：合計報告TBL更新
        Dim wrk_Dim1 As String


        wrk_Dim1 = "UPDATE 合計報告TBL SET "
        wrk_Dim1 = wrk_Dim1 & "合計報告TBL.報告状況 = 1 "
        wrk_Dim1 = wrk_Dim1 & "WHERE "
        wrk_Dim1 = wrk_Dim1 & "(((合計報告TBL.報告状況)=0) AND "
        wrk_Dim1 = wrk_Dim1 & "((合計報告TBL.委託者コード)='" & Replace(olbl_KaisyaCd.Text, "'", "''") & "') AND "
        ' The date is rebuilt from the year and the month and day label texts that pfss_Start4
        ' filled, for example "2005/4/22" formatted as "2005/04/22", so pfss_Start4 must have run
        ' first.
        wrk_Dim1 = wrk_Dim1 & "((合計報告TBL.データ日付)=#" & VB6.Format(vgu_GouIch.FuriSiteiNen & "/" & olbl_FuriTuki.Text & "/" & olbl_FuriBi.Text, "yyyy/mm/dd") & "#) AND "
        wrk_Dim1 = wrk_Dim1 & "((合計報告TBL.データ伝送日)=#" & VB6.Format(vgu_GouIch.SosinNen & "/" & olbl_SosinTuki.Text & "/" & olbl_SosinBi.Text, "yyyy/mm/dd") & "#));"
        vgo_DB.Execute(wrk_Dim1)
        TraceLog.DebugLog(PGD.vgs_UserID, "終了")
    End Sub
End Class
