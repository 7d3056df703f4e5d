' Menu actions and header display for a payment-detail grid form. The header path runs
' pnss_出金口座情報取得 → setData: one query loads rec_JOHO, binds it, seeds sortForm.SortIndex and fills
' the labels. The sort and search handlers open a dialog and then call GridRequery.
' pnss_ReturnSort writes the chosen order back to the header row, re-sorts vmo_RS_Origin, rebinds
' the grid and reselects the row for vgs_SerialNO. pnss_HideAndShow and pnss_Close both set
' closeBtn before closing the form, and pnss_Close also closes vmo_RS_Origin.
#Region "Option"
Option Explicit On
#End Region

#Region "Imports"

Imports Microsoft.VisualBasic.Compatibility
Imports FTRLibrary
Imports System.Data.OleDb
Imports System.Windows.Forms
Imports PCBank.FBWCommon

#End Region

Partial Friend Class FM_IRM02
    Inherits PCBank.FBWCommon.BaseForm

#Region "Private Method"

    ''' <summary>
    ''' Closes vmo_RS_Origin first, then sets closeBtn and hideFlg before Me.Close, so both flags
    ''' already hold True when the form's closing sequence runs.
    ''' </summary>
    Private Sub pnss_Close()
        '関数名    : pnss_Close()
        '機能      : 帳票情報出力を終了する
        '           オブジェクトの解放等を行う
        '返り値    : 無し
        '機能説明  : なし


        TraceLog.DebugLog(vgs_UserID, "開始")

        '====RecordSet変数クローズ処理 ====================================================================
        vmo_RS_Origin.Close()
        '==================================================================================================

        'フォーム終了チェック用フラグをONにする
        closeBtn = True

        '表示中フラグOFF
        hideFlg = True
        '======親フォームを閉じる()===============================================

        Me.Close()

        TraceLog.DebugLog(vgs_UserID, "終了")
    End Sub

    ''' <summary>
    ''' フォームの非表示と表示
    ''' </summary>
    ''' <param name="showForm">表示するform</param>
    ''' <remarks></remarks>
    Private Sub pnss_HideAndShow(ByRef showForm As System.Windows.Forms.Form)
        '関数名    : pnss_HideAndShow()
        '機能      : フォームの非表示と表示
        '返り値    : 無し
        '機能説明  : なし

        TraceLog.DebugLog(vgs_UserID, "開始")
        ' Disabling the form and its grid blocks further clicks while control passes to the next
        ' form.
        Me.Enabled = False
        odbg_Meisai_M2.Enabled = False

        ' Show is modeless, so execution continues straight on and this form closes while showForm
        ' stays open.
        showForm.Show()

        'フォーム終了チェック用フラグをONにする
        closeBtn = True
        ' Mono ignores Close on a disabled form, so the form is enabled again just before it closes.
        Me.Enabled = True
        '起動元を閉じる
        Me.Close()

        TraceLog.DebugLog(vgs_UserID, "終了")
    End Sub

    ''' <summary>
    ''' 詳細情報画面を表示する（更新画面）
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub pnss_M2_Edit() Handles m_M2_Edit.Click
        '関数名    : pnss_M2_Edit()
        '機能      : 詳細情報画面を表示する（更新画面）
        '返り値    : 無し
        '機能説明  : データグリッドで選択された行の詳細を表示する（更新）

        TraceLog.DebugLog(vgs_UserID, "開始")

        '未選択チェック
        If pnfs_SelectRow_Check() = 1 Then
            ' Each early exit writes the end log itself, so every path through the handler logs
            ' both start and end.
            TraceLog.DebugLog(vgs_UserID, "終了")
            Exit Sub
        End If

        '選択された行が無い場合
        If odbg_Meisai_M2.Rows.Count = 0 Then
            TraceLog.DebugLog(vgs_UserID, "終了")
            Exit Sub
        End If

        ' The detail form opens only when the selection check did not return 1 and the grid has at
        ' least one row.
        pnss_HideAndShow(FM_IRM03)

        TraceLog.DebugLog(vgs_UserID, "終了")

    End Sub

    ''' <summary>
    ''' 検索ダイアログを開く
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub pnss_M2_Search() Handles m_M2_Search.Click
        '関数名    : pnss_M2_Search()
        '機能      : 検索ダイアログを開
        '返り値    : 戻り値の説明
        '機能説明  : なし

        TraceLog.DebugLog(vgs_UserID, "開始")

        ' The flag and the "0" label text are set on FMZ_0006 before it opens, so the dialog sees
        ' them when it starts.
        vms_SearchFLG = 1
        FMZ_0006.olbl_shubetu.Text = CStr(0) '送信文字

        '検索ダイアログを開く
        hideFlg = True
        ' ShowDialog is modal, so GridRequery runs only after the dialog closes, and hideFlg stays
        ' True for the whole time the dialog is open.
        FMZ_0006.ShowDialog()
        GridRequery()
        hideFlg = False

        TraceLog.DebugLog(vgs_UserID, "終了")

    End Sub

    ''' <summary>
    ''' ソートダイアログを開く
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub pnss_M2_Sort() Handles m_M2_Sort.Click
        '関数名    : pnss_M2_Sort()
        '機能      : ソートダイアログを開
        '返り値    : 戻り値の説明
        '機能説明  : なし

        TraceLog.DebugLog(vgs_UserID, "開始")
        vms_SortFLG = 1

        ' Reads the stored order from rec_JOHO, so pnss_出金口座情報取得 must already have loaded that
        ' recordset.
        sortForm.SortIndex = rec_JOHO.Fields("ソート順Ｄ").Value

        'ソートダイアログを開く
        hideFlg = True
        sortForm.ShowSort()
        GridRequery()
        hideFlg = False

        TraceLog.DebugLog(vgs_UserID, "終了")

    End Sub

    ''' <summary>
    ''' ヘッダー情報の取得
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub pnss_出金口座情報取得()
        '関数名    : pnss_出金口座情報取得()
        '機能      : ヘッダー情報の取得
        '           (出金口座情報、件数等）
        '返り値    : 戻り値の説明
        '機能説明  : なし
        Dim lws_SQL As String

        TraceLog.DebugLog(vgs_UserID, "開始")
        ' The aliases 口座 and 科目 defined in this SELECT are the field names setData reads.
        lws_SQL = "SELECT HEAD_ID, 銀行センター確認コード, 当方センター確認コード, 依頼人コード, 依頼人コードメモ, "
        lws_SQL &= "依頼人名カナ, 仕向銀行コード, 仕向銀行名カナ, 仕向支店コード, 仕向支店名カナ, 預金種目, "
        lws_SQL &= "format([口座番号]) as 口座, 再振込件数, 組戻し件数, 手作業件数, 保留件数, 合計件数, 通信暗証, "
        lws_SQL &= "作成日, ソート順Ｄ, 不突合金額, CS不突合有無.内容, CSらくらく科目.内容 AS 科目 "
        ' Because of the INNER JOIN, a header whose 預金種目 has no matching code yields no row, while
        ' the LEFT JOIN keeps the header and leaves 内容 null when 不突合有無 has no match.
        lws_SQL &= "FROM (総振らくらくヘッダ INNER JOIN CSらくらく科目 ON 総振らくらくヘッダ.預金種目 = CSらくらく科目.コード) "
        lws_SQL &= "LEFT JOIN CS不突合有無 ON 総振らくらくヘッダ.不突合有無 = CS不突合有無.コード "
        lws_SQL &= "where HEAD_ID = " & vgs_FileNO
        rec_JOHO = vgo_IRDB.Execute(lws_SQL)
        'RSをデータグリッドに関連付け
        odat_Joho_M2.DataSource = rec_JOHO.DataSource

        ' Seeding sortForm from the stored ソート順Ｄ makes the sort dialog open on the order already
        ' saved for this file.
        sortForm.SortIndex = rec_JOHO.Fields("ソート順Ｄ").Value

        '出金口座情報の表示
        Call setData()

        TraceLog.DebugLog(vgs_UserID, "終了")
    End Sub

    ''' <summary>
    ''' ヘッダー情報の表示
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub setData()
        '関数名    : setData()
        '機能      : ヘッダー情報の表示
        '           (出金口座情報、件数等）
        '返り値    : 無し
        '機能説明  : なし

        TraceLog.DebugLog(vgs_UserID, "開始")
        '出金支店
        If IsDBNull(rec_JOHO.Fields("仕向支店コード").Value) = False Then
            ' Each label is set on both branches, so a DBNull value clears the label instead of
            ' leaving text from an earlier file.
            Label5_1.Text = rec_JOHO.Fields("仕向支店コード").Value
        Else
            Label5_1.Text = ""
        End If
        '出金支店名
        If IsDBNull(rec_JOHO.Fields("仕向支店名カナ").Value) = False Then
            Label6.Text = rec_JOHO.Fields("仕向支店名カナ").Value
        Else
            Label6.Text = ""
        End If
        '出金科目
        If IsDBNull(rec_JOHO.Fields("科目").Value) = False Then
            olbl_OutKamoku.Text = CStr(rec_JOHO.Fields("科目").Value)
        Else
            olbl_OutKamoku.Text = ""
        End If
        '口座番号
        If IsDBNull(rec_JOHO.Fields("口座").Value) = False Then
            Label7.Text = CStr(rec_JOHO.Fields("口座").Value)
        Else
            Label7.Text = ""
        End If
        '依頼人コード
        If IsDBNull(rec_JOHO.Fields("依頼人コード").Value) = False Then
            Label14.Text = CStr(rec_JOHO.Fields("依頼人コード").Value)
        Else
            Label14.Text = ""
        End If

        TraceLog.DebugLog(vgs_UserID, "終了")
    End Sub

    ''' <summary>
    ''' ソート順の変更
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub pnss_ReturnSort()
        '関数名    : pnss_ReturnSort()
        '機能      : ソート順の変更
        '返り値    : 無し
        '機能説明  : なし

        Dim lwi_SortType As Integer
        Dim stSQL As String
        Dim lwi_Idx As Integer

        TraceLog.DebugLog(vgs_UserID, "開始")

        'ソート順をソート順Ｄに反映
        lwi_SortType = sortForm.SortIndex

        ' -1 becomes 0, so, for example, SortIndex -1 stores ソート順Ｄ = 0 and sorts by [DATA_ID].
        If lwi_SortType = -1 Then
            lwi_SortType = 0
        End If

        stSQL = "UPDATE 総振らくらくヘッダ SET "
        stSQL = stSQL & "ソート順Ｄ = " & CStr(lwi_SortType)
        stSQL = stSQL & " WHERE HEAD_ID = " & CStr(vgs_FileNO)

        Try
            'トランザクション開始
            vgo_IRDB.BeginTrans()

            ' The update runs inside its own transaction, and any failure rolls it back before
            ' being logged.
            vgo_IRDB.ExecuteNonQuery(stSQL, True)

            'トランザクション終了
            vgo_IRDB.CommitTrans()
        Catch lwex_Err As Exception
            '例外が発生した時の処理
            TraceLog.ErrorLog(vgs_UserID, lwex_Err)
            'ロールバック
            vgo_IRDB.RollbackTrans()
            ' Rethrowing after rollback means the requery, re-sort and reselection below are
            ' skipped on failure.
            Throw lwex_Err
        End Try

        ' Requery reloads rec_JOHO so it holds the ソート順Ｄ just written.
        rec_JOHO.Requery()
        rec_JOHO.MoveFirst()
        ' Every sort list ends with [DATA_ID] as the last key, and a value outside 0 to 8 leaves
        ' vmo_RS_Origin.Sort unchanged.
        Select Case lwi_SortType
            Case 0
                'ソート順：データID
                vmo_RS_Origin.Sort = "[DATA_ID]"
            Case 1
                'ソート順：被仕向銀行コード
                vmo_RS_Origin.Sort = "[被仕向銀行コード],[被仕向支店コード],[受取人名ソートカナ],[DATA_ID]"
            Case 2
                'ソート順：受取人番号1
                vmo_RS_Origin.Sort = "[被仕向銀行コード],[被仕向支店コード],[受取人番号1],[DATA_ID]"
            Case 3
                'ソート順：受取人番号2
                vmo_RS_Origin.Sort = "[被仕向銀行コード],[被仕向支店コード],[受取人番号2],[DATA_ID]"
            Case 4
                'ソート順：受取人名ソートカナ
                vmo_RS_Origin.Sort = "[受取人名ソートカナ],[DATA_ID]"
            Case 5
                'ソート順：受取人番号1
                vmo_RS_Origin.Sort = "[受取人番号1],[DATA_ID]"
            Case 6
                'ソート順：受取人番号2
                vmo_RS_Origin.Sort = "[受取人番号2],[DATA_ID]"
            Case 7
                vmo_RS_Origin.Sort = "[訂正方法],[状態],[DATA_ID]"

            Case 8
                'ソート順：当初会社コード
                vmo_RS_Origin.Sort = "[当初会社コード],[DATA_ID]"
        End Select

        'RSをデータグリッドに関連付け
        odat_Meisai_M2.DataSource = vmo_RS_Origin.DataSource
        '戻った時、常に一番目を選択している状態
        lwi_Idx = vmo_RS_Origin.Find("DATA_ID=" & CStr(vgs_SerialNO), 0, SearchDirectionEnum.Forward)
        ' If Find returns an index out of range, for example -1 when vgs_SerialNO is no longer
        ' present, the first row is used.
        If lwi_Idx < 0 OrElse lwi_Idx >= vmo_RS_Origin.RecordCount Then
            lwi_Idx = 0
            vmo_RS_Origin.MoveFirst()
        End If

        'カレント行を選択解除
        If Me.odbg_Meisai_M2.SelectedRows.Count <> 0 Then
            For Each row As DataGridViewRow In Me.odbg_Meisai_M2.SelectedRows
                row.Selected = False
            Next row
        End If

        'すべてのレコードが削除された時のチェック
        If Not vmo_RS_Origin.EOF Then
            odbg_Meisai_M2.Rows(lwi_Idx).Selected = True
            odbg_Meisai_M2.CurrentCell = odbg_Meisai_M2.Rows(lwi_Idx).Cells(0)
            ' vgs_SerialNO is read back from the selected row, so after a fallback to row 0 it
            ' names that row's DATA_ID.
            vgs_SerialNO = CInt(odbg_Meisai_M2.Rows(lwi_Idx).Cells("DATA_ID").Value)

        End If

        TraceLog.DebugLog(vgs_UserID, "終了")

    End Sub

#End Region

End Class
