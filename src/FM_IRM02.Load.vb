Option Strict Off
Option Explicit On

Imports PCBank.FBWCommon
Imports Microsoft.VisualBasic.Compatibility

Partial Friend Class FM_IRM02
    Inherits PCBank.FBWCommon.BaseForm

    '==========================================================================================
    '　処理概要　：　フォームロード
    '　引数１　　：　eventSender、eventArgs
    '　戻り値　　：　なし
    '==========================================================================================
    Private Sub FM_IRM02_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        ' Both flags stay in their load state until the form has been shown at the end.
        ' VisibleChanged therefore ignores the Visible changes made here and does not start a
        ' requery in the middle of loading.
        visibleEvent = False
        loadEvent = True
        ' The form stays hidden while the header, the detail list and the initial selection are
        ' built, and it is shown only once, at the end.
        Me.Visible = False

        'コントロール配列セット
        ocmd_GamenStatus(0) = ocmd_GamenStatus_0
        ' ocmd_GamenStatus_N_Click uses Array.IndexOf to turn the clicked button back into its
        ' slot in this array. Each button must therefore stay at the index that matches its
        ' suffix, from 0 to 5.
        ocmd_GamenStatus(1) = ocmd_GamenStatus_1
        ocmd_GamenStatus(2) = ocmd_GamenStatus_2
        ocmd_GamenStatus(3) = ocmd_GamenStatus_3
        ocmd_GamenStatus(4) = ocmd_GamenStatus_4
        ocmd_GamenStatus(5) = ocmd_GamenStatus_5
        ocsc_ToolButton(0) = ocsc_ToolButton_0
        ocsc_ToolButton(1) = ocsc_ToolButton_1
        ocsc_ToolButton(2) = ocsc_ToolButton_2
        ocsc_ToolButton(3) = ocsc_ToolButton_3
        ocsc_ToolButton(4) = ocsc_ToolButton_4
        ocsc_ToolButton(5) = ocsc_ToolButton_5
        ocsc_ToolButton(6) = ocsc_ToolButton_6
        olbl_Futotu(0) = olbl_Futotu_0
        olbl_Futotu(1) = olbl_Futotu_1
        olbl_Futotu(2) = olbl_Futotu_2
        olbl_Futotu(3) = olbl_Futotu_3
        'ボタンに色づけをします
        Call MyBase.pfss_Magic(Me)

        ' The search and sort menu handlers set their flag to 1 before opening a dialog, and
        ' GridRequery reads and clears it on return. GridRequery clears the two IRS flags without
        ' reading them.
        vms_SearchFLG = 0
        vms_SortFLG = 0
        vms_IRS22FLG = 0
        vms_IRS24FLG = 0

        ' Each status button is enabled only when its security flag is exactly "1".
        ocmd_GamenStatus(2).Enabled = (cdz_Common.vgs_Sec_Kakunin = "1")
        ' Buttons 0 and 1 are not touched here and keep the state they have from the designer.
        ocmd_GamenStatus(3).Enabled = (cdz_Common.vgs_Sec_Soushin = "1")
        ocmd_GamenStatus(4).Enabled = (cdz_Common.vgs_Sec_Syoukai = "1")
        ocmd_GamenStatus(5).Enabled = (cdz_Common.vgs_Sec_Houkoku = "1")

        '出金口座情報（ヘッダー）の取得と表示
        Call pnss_出金口座情報取得()
        ' This call needs rec_JOHO, which was loaded by the previous call. pnss_振込不能明細取得 also
        ' reads ソート順Ｄ from rec_JOHO through pnss_Sort.
        Call pnss_不突合表示()

        '振込不能明細の取得（ソート順Ｄの順）
        Call pnss_振込不能明細取得()

        '前回選択していた明細を選択
        Call pnss_RowSelect()
        ' This runs after the list is bound and a row is selected, so it sees the final grid
        ' state.
        Call pnss_ButtonControl()

        ' While closeBtn is False, a user close through the title bar is routed to the
        ' confirmation in FormClosing. pnss_Close and pnss_HideAndShow set it to True before they
        ' call Close.
        closeBtn = False

        '画面表示
        Me.Visible = True
        loadEvent = False
        visibleEvent = True
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    ''' <summary>
    ''' Only a change to visible outside Load does any work. Hiding the form returns at once.
    ''' </summary>
    Private Sub FM_IRM02_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.VisibleChanged
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        ' visibleEvent is False during Load, so the Visible changes made there do not requery.
        If Me.Visible = False OrElse visibleEvent = False Then
            TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
            Exit Sub
        End If

        ' hideFlg keeps RowEnter from taking the first row as vgs_SerialNO while the grid refills.
        hideFlg = True
        ' GridRequery checks the return flags and decides whether to leave the list as it is,
        ' apply a new sort, or reload the header and the details.
        Call GridRequery()
        hideFlg = False
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    Private Sub FM_IRM02_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        Dim Cancel As Boolean = eventArgs.Cancel
        ' Closes started from code set closeBtn first. They pass through this handler with Cancel
        ' unchanged.
        Dim UnloadMode As System.Windows.Forms.CloseReason = eventArgs.CloseReason
        ' 画面終了ボタン (X) が押された場合は、処理を分岐する
        If (Not closeBtn) AndAlso UnloadMode = System.Windows.Forms.CloseReason.UserClosing Then
            ' 「終了しますか？」表示処理
            Call cdz_Common.pfss_UnloadMSG()
            ' This close request is always cancelled, whatever pfss_UnloadMSG does.
            Cancel = True
        End If
        eventArgs.Cancel = Cancel
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    '==========================================================================================
    '　処理概要　：　画面切替ボタンクリック（ocmd_GamenStatus_0～5）
    '　引数１　　：　eventSender、eventArgs
    '　戻り値　　：　なし
    '==========================================================================================
    Private Sub ocmd_GamenStatus_N_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) _
        Handles ocmd_GamenStatus_0.Click, ocmd_GamenStatus_1.Click, ocmd_GamenStatus_2.Click, _
                ocmd_GamenStatus_3.Click, ocmd_GamenStatus_4.Click, ocmd_GamenStatus_5.Click
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        ' The index is the slot filled in Load, from 0 to 5. A sender that is not in the array
        ' gives -1.
        ocmd_GamenStatus_Click(Array.IndexOf(ocmd_GamenStatus, eventSender))
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    '==========================================================================================
    '　処理概要　：　一覧の再表示（他画面・ダイアログからの戻り）
    '　引数１　　：　なし
    '　戻り値　　：　なし
    '==========================================================================================
    Private Sub GridRequery()
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        '検索から戻った時（検索画面で選択行を移動済み）
        If vms_SearchFLG = 1 Then
            vms_SearchFLG = 0
            TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Exit Sub
        End If

        'ソートから戻った時
        If vms_SortFLG = 1 Then
            ' The flag is cleared only after pnss_ReturnSort, so RowEnter ignores the rebinding.
            Call pnss_ReturnSort()
            vms_SortFLG = 0
            TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Exit Sub
        End If

        '送信データ一覧(FM_IRS07)・照合表(FM_IRS09)から戻った時も、ヘッダーと明細を再取得する
        vms_IRS22FLG = 0
        ' Any return that is not from search or sort reaches this point and triggers a full reload
        ' of both the header and the detail list.
        vms_IRS24FLG = 0

        ' MoveFirst puts rec_JOHO on its single header row before setData and pnss_不突合表示 read
        ' fields from the current row.
        rec_JOHO.Requery()
        rec_JOHO.MoveFirst()
        Call setData()
        Call pnss_不突合表示()

        ' Requery keeps the Sort and the grid's binding.
        vmo_RS_Origin.Requery()
        ' This reselects the row for vgs_SerialNO, falls back to the first row if that row is
        ' gone, and refreshes the detail panel.
        Call pnss_RowSelect()

        'ボタンを制御する
        Call pnss_ButtonControl()

        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    '==========================================================================================
    '　処理概要　：　振込不能明細の取得（総振らくらくデータ）
    '　引数１　　：　なし
    '　戻り値　　：　なし
    '==========================================================================================
    Private Sub pnss_振込不能明細取得()
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        Dim lws_SQL As String

        ' The aliases are the grid's DataPropertyNames. 振込日, 当初振込日 and 入金日 are shown as " 3/ 5".
        lws_SQL = "SELECT 総振らくらくデータ.DATA_ID, 総振らくらくデータ.HEAD_ID, 総振らくらくデータ.送信HEAD_ID, "
        ' 状態 is blank for rows that are 未送信, and 取消 is filled only when 取消区分 is 9. pnss_M2_Delete
        ' allows a delete only when 状態 is blank.
        lws_SQL &= "総振らくらくデータ.送信状態, 総振らくらくデータ.訂正方法, 総振らくらくデータ.振込日, "
        lws_SQL &= "総振らくらくデータ.訂正方法表示文言 AS 訂正, "
        lws_SQL &= "iif(CS送信状態.[内容] <> ""未送信"",CS送信状態.[内容],"""") AS 状態, "
        ' Format with "m" or "d" gives a number without a leading zero, and "@@" pads it on the
        ' left to two characters. 5 March therefore becomes " 3/ 5". For 振込 only, a NULL date
        ' gives an empty string.
        lws_SQL &= "iif(isnull(総振らくらくデータ.[振込日]),"""",Format(format(総振らくらくデータ.[振込日],""m""),""@@"") & ""/"" & Format(format(総振らくらくデータ.[振込日],""d""),""@@"")) as 振込, "
        lws_SQL &= "iif(総振らくらくデータ.取消区分 = 9,""取消"","""") AS 取消, "
        lws_SQL &= "CS振込不能事由.内容 AS 振込不能, 総振らくらくデータ.振込不能事由, "
        lws_SQL &= "総振らくらくデータ.受取人名カナ, 総振らくらくデータ.受取人名ソートカナ, 総振らくらくデータ.振込金額 AS 振込金, "
        lws_SQL &= "Format(総振らくらくデータ.受取人番号１,""0"") AS 受取１, 総振らくらくデータ.受取人番号１, 総振らくらくデータ.受取人番号２, "
        lws_SQL &= "総振らくらくデータ.当初会社コード, "
        lws_SQL &= "Format(format(総振らくらくデータ.[当初振込日],""m""),""@@"") & ""/"" & Format(format(総振らくらくデータ.[当初振込日],""d""),""@@"") as 前振込, "
        lws_SQL &= "Format(format(総振らくらくデータ.[入金日],""m""),""@@"") & ""/"" & Format(format(総振らくらくデータ.[入金日],""d""),""@@"") as 入金, "
        lws_SQL &= "総振らくらくデータ.被仕向銀行コード, 総振らくらくデータ.被仕向銀行名カナ, "
        lws_SQL &= "総振らくらくデータ.被仕向支店コード, 総振らくらくデータ.被仕向支店名カナ, "
        lws_SQL &= "CSらくらく科目（振込先）.内容 AS 科目, Format(総振らくらくデータ.口座番号,""0"") AS 出金口座番号, "
        lws_SQL &= "総振らくらくデータ.受信日時 AS 受信, "
        lws_SQL &= "総振らくらくデータ.当初受取人名カナ, "
        lws_SQL &= "総振らくらくデータ.当初被仕向銀行コード, 総振らくらくデータ.当初被仕向銀行名カナ, "
        lws_SQL &= "総振らくらくデータ.当初被仕向支店コード, 総振らくらくデータ.当初被仕向支店名カナ, "
        lws_SQL &= "総振らくらくデータ.当初預金種目, 総振らくらくデータ.当初口座番号 "
        ' The LEFT JOINs keep detail rows whose code has no match in a lookup table. In such a
        ' row, 振込不能 or 科目 is NULL.
        lws_SQL &= "FROM ((総振らくらくデータ LEFT JOIN CS振込不能事由 ON 総振らくらくデータ.振込不能事由 = CS振込不能事由.コード) "
        lws_SQL &= "LEFT JOIN CSらくらく科目（振込先） ON 総振らくらくデータ.預金種目 = CSらくらく科目（振込先）.コード) "
        lws_SQL &= "LEFT JOIN CS送信状態 ON 総振らくらくデータ.送信状態 = CS送信状態.コード "
        lws_SQL &= "WHERE 総振らくらくデータ.HEAD_ID = PARAM1"

        ' PARAM1 binds vgs_FileNO, so only the detail rows that belong to the current header are
        ' loaded.
        vmo_RS_Origin = cdz_IRM.vgo_IRDB.Execute(lws_SQL, New Dictionary(Of String, Object) From {{"PARAM1", cdz_IRM.vgs_FileNO}})

        ' The saved order ソート順Ｄ is applied before the grid is bound.
        Call pnss_Sort()
        ' pnss_ReturnSort binds this same DataSource again after it changes Sort.
        odat_Meisai_M2.DataSource = vmo_RS_Origin.DataSource

        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    '==========================================================================================
    '　処理概要　：　並替処理（ヘッダーのソート順Ｄ）
    '　引数１　　：　なし
    '　戻り値　　：　なし
    '==========================================================================================
    Private Sub pnss_Sort()
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        ' The same orders as pnss_ReturnSort. A value outside 0 to 8 leaves the query's order.
        Select Case rec_JOHO.Fields("ソート順Ｄ").Value
            ' DATA_ID as the final key decides ties. For example, under order 4, two rows with the
            ' same 受取人名ソートカナ appear by ascending DATA_ID.
            Case 0                                                  ' 作成順(実データ順)
                vmo_RS_Origin.Sort = "[DATA_ID]"
            Case 1                                                  ' 受取人名カナ
                vmo_RS_Origin.Sort = "[被仕向銀行コード],[被仕向支店コード],[受取人名ソートカナ],[DATA_ID]"
            Case 2                                                  ' 受取人番号１
                vmo_RS_Origin.Sort = "[被仕向銀行コード],[被仕向支店コード],[受取人番号1],[DATA_ID]"
            Case 3                                                  ' 受取人番号２
                vmo_RS_Origin.Sort = "[被仕向銀行コード],[被仕向支店コード],[受取人番号2],[DATA_ID]"
            Case 4                                                  ' 受取人名カナのみ
                vmo_RS_Origin.Sort = "[受取人名ソートカナ],[DATA_ID]"
            Case 5                                                  ' 受取人番号１のみ
                vmo_RS_Origin.Sort = "[受取人番号1],[DATA_ID]"
            Case 6                                                  ' 受取人番号２のみ
                vmo_RS_Origin.Sort = "[受取人番号2],[DATA_ID]"
            Case 7                                                  ' 訂正方法
                ' 状態 is the column computed in the query and is blank for 未送信 rows. Within one
                ' 訂正方法, it groups rows by send status.
                vmo_RS_Origin.Sort = "[訂正方法],[状態],[DATA_ID]"
            Case 8                                                  ' 当初会社コード
                vmo_RS_Origin.Sort = "[当初会社コード],[DATA_ID]"
        End Select

        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    '==========================================================================================
    '　処理概要　：　前回選択していた明細（vgs_SerialNO）の選択と詳細表示
    '　引数１　　：　なし
    '　戻り値　　：　なし
    '==========================================================================================
    Private Sub pnss_RowSelect()
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
        Dim lwi_Idx As Integer

        'カレント行を選択解除
        For Each row As DataGridViewRow In Me.odbg_Meisai_M2.SelectedRows
            ' Every selected row is cleared first, so only the restored row ends up selected.
            row.Selected = False
        Next row

        'すべてのレコードが削除された時
        If vmo_RS_Origin.RecordCount = 0 Then
            ' When the list is empty, the detail panel is cleared and vgs_SerialNO keeps its
            ' previous value.
            Call setDetailDataClear()
            TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Exit Sub
        End If

        ' A DATA_ID no longer in the list, for example after a delete, selects the first row.
        lwi_Idx = vmo_RS_Origin.Find("DATA_ID=" & CStr(cdz_IRM.vgs_SerialNO), 0, FTRLibrary.mdlEnum.SearchDirectionEnum.adSearchForward)
        ' Find searches from position 0, and the position it returns is used directly as the grid
        ' row index.
        If lwi_Idx < 0 OrElse lwi_Idx >= vmo_RS_Origin.RecordCount Then
            lwi_Idx = 0
            vmo_RS_Origin.MoveFirst()
        End If

        ' For example, if vgs_SerialNO is 120 and that row is third in the current order, Find
        ' gives 2 and Rows(2) is selected. If 120 is gone, row 0 is selected and vgs_SerialNO
        ' takes that row's DATA_ID.
        odbg_Meisai_M2.Rows(lwi_Idx).Selected = True
        odbg_Meisai_M2.CurrentCell = odbg_Meisai_M2.Rows(lwi_Idx).Cells(0)
        cdz_IRM.vgs_SerialNO = CInt(odbg_Meisai_M2.Rows(lwi_Idx).Cells("DATA_ID").Value)
        ' setDetailData runs last, after the row is selected and vgs_SerialNO is written.
        Call setDetailData()

        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    '==========================================================================================
    '　処理概要　：　不突合情報の表示
    '　引数１　　：　なし
    '　戻り値　　：　なし
    '==========================================================================================
    Private Sub pnss_不突合表示()
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        ' 内容 is CS不突合有無.内容, the only unaliased 内容 column of rec_JOHO.
        olbl_Futotu(1).Text = IIf(IsDBNull(rec_JOHO.Fields("内容").Value), "", rec_JOHO.Fields("内容").Value)
        ' The amount is shown with thousands separators, so 1234567 becomes 1,234,567. A NULL
        ' amount leaves the label empty.
        If IsDBNull(rec_JOHO.Fields("不突合金額").Value) = False Then
            olbl_Futotu(3).Text = VB6.Format(rec_JOHO.Fields("不突合金額").Value, "#,##0")
        Else
            olbl_Futotu(3).Text = ""
        End If

        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    '==========================================================================================
    '　処理概要　：　明細の削除
    '　引数１　　：　なし
    '　戻り値　　：　なし
    '==========================================================================================
    Private Sub pnss_M2_Delete() Handles m_M2_Delete.Click
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
        Dim lwo_Row As DataGridViewRow

        '未選択チェック
        If odbg_Meisai_M2.SelectedRows.Count = 0 Then
            Call cdz_Common.pfss_ErrMsg(7287)
            TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Exit Sub
        End If
        '複数選択チェック
        If pnfs_SelectRow_Check() = 1 Then
            ' A return value of 1 stops the delete. After both checks pass, the first selected row
            ' is the one that is deleted.
            TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Exit Sub
        End If
        lwo_Row = odbg_Meisai_M2.SelectedRows(0)

        'ログ情報セット
        With RirekiInfo
            ' RirekiInfo is filled before the status checks. It is written to the history log only
            ' after the user confirms the delete.
            .UseDateTime = Now
            .UserID = cdz_Common.vgs_UserID
            .ProgramID = "FM_IRM02"
            .OperateID = "230"
        End With

        'レコードが「正常」以外なら、削除不可メッセージをだして終了
        If lwo_Row.Cells("状態").Value <> "" Then
            ' The query blanks 未送信, so any non-empty 状態 means the row already has another send
            ' status. Only unsent rows can be deleted.
            MessageService.DispMsg(2089, "")
            TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Exit Sub
        End If

        '訂正方法が「手作業」なら、削除不可メッセージをだして終了
        If lwo_Row.Cells("訂正方法").Value = 3 Then
            ' The test reads the raw 訂正方法 code, not the 訂正 display text.
            MessageService.DispMsg(2252, "")
            TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Exit Sub
        End If

        '削除しますか？
        vms_RetCD = MessageService.DispMsg(4015, "")
        ' Any answer other than Yes leaves the data and the log untouched.
        If vms_RetCD <> MsgBoxResult.Yes Then
            TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Exit Sub
        End If

        Try
            '処理ログ更新
            With RirekiInfo
                ' When 振込日 is NULL, FurikomiDate keeps whatever value RirekiInfo already held.
                If Not IsDBNull(lwo_Row.Cells("振込日").Value) Then
                    .FurikomiDate = lwo_Row.Cells("振込日").Value
                End If
                .TotalCount = 1
                .TotalValue = lwo_Row.Cells("振込金").Value
                .OtherInfo = IIf(IsDBNull(lwo_Row.Cells("受取人名カナ").Value), "", lwo_Row.Cells("受取人名カナ").Value)
            End With

            '削除処理実行（ヘッダーの件数も同じトランザクションで再算出）
            cdz_IRM.vgo_IRDB.BeginTrans()
            ' The DELETE and pfss_HeadUpdate run in one transaction. If updating the header fails,
            ' the rollback brings the deleted row back.
            cdz_IRM.vgo_IRDB.ExecuteNonQuery("DELETE FROM 総振らくらくデータ WHERE DATA_ID = PARAM1", True, _
                                             New Dictionary(Of String, Object) From {{"PARAM1", lwo_Row.Cells("DATA_ID").Value}})
            Call cdz_IRM.pfss_HeadUpdate()
            cdz_IRM.vgo_IRDB.CommitTrans()

            ' ResultID 0 is logged after the commit and 9 after a rollback, so each confirmed
            ' delete writes exactly one history entry.
            RirekiInfo.ResultID = "0"
            Call RirekiLog.pfss_RirekiJoho(RirekiInfo)

        Catch ex As Exception
            'エラーログ出力
            TraceLog.ErrorLog(cdz_Common.vgs_UserID, ex)
            cdz_IRM.vgo_IRDB.RollbackTrans()
            RirekiInfo.ResultID = "9"
            Call RirekiLog.pfss_RirekiJoho(RirekiInfo)
            ' The rethrow skips the refresh below, so the grid keeps showing the row that failed
            ' to delete.
            Throw
        End Try

        '一覧を再表示
        hideFlg = True
        ' If vgs_SerialNO still holds the deleted DATA_ID, pnss_RowSelect cannot find it and
        ' selects the first row instead.
        Call GridRequery()
        hideFlg = False

        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Sub

End Class
