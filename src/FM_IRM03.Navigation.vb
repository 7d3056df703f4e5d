' Handles navigation and record maintenance for a detail screen that shows one row of the
' rec_Meisai recordset at a time. Menu, toolbar and screen-switch buttons pass an index to
' dispatcher routines, which call routines that move the cursor, save, delete, search, open
' dialogs or switch to another form. The move, search, list, screen-switch and exit routines first
' call pnfs_RecordUpdate and stop when it returns 3, so pending edits are resolved before the
' record or screen changes. Edits are tracked in vgs_UpdateFLG. It is raised when a combo box
' loses focus with a different value or when bank search results are copied in, and it is cleared
' after a save or by pnss_HideAndShow. Deletion removes one row inside a transaction, writes a
' history entry with the outcome, requeries, and then repositions the cursor or returns to the
' list screen.
Option Strict Off
Option Explicit On

Imports FTRLibrary.PCBank.FBWCommon.DB
Imports FTRLibrary.PCBank.FBWCommon.DB.Recordset
Imports FTRLibrary.PCBank.FBWCommon
Imports FTRLibrary.PCBank.FBWCommon.DB.SqlServer
Imports FTRLibrary.PCBank.FBWCommon.DB.Factory
Imports FTRLibrary.PCBank.FBWCommon.DBTableInfo
Imports PCBank.FBWCommon
Partial Class FM_IRM03
	Inherits PCBank.FBWCommon.BaseForm

	'比較用ワーク宣言
	'trycath時のメッセージBOXの戻り値用
	'銀行検索画面起動フラグ
	'検索画面検索（検索）フラグ
	'口座選択画面起動フラグ
	'明細レコードセット
    '情報レコードセット
	'戻る処理かどうかで閉じ方を判断する
    'ログ情報

	''' <summary>
	''' 前のレコード表示ボタン押下処理
	''' </summary>
	''' <remarks></remarks>
	Public Sub m_M2_Prev_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles m_M2_Prev.Click
		' Toolbar index 5 reaches the same pnss_M2_Prev routine, so the menu and toolbar paths
		' behave identically.
		TraceLog.InfoLog(vgs_UserID, "開始")
		Call pnss_M2_Prev()
		TraceLog.InfoLog(vgs_UserID, "終了")
	End Sub

	''' <summary>
	''' 保存ボタン押下処理
	''' </summary>
	''' <remarks></remarks>
	Public Sub m_M2_Save_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles m_M2_Save.Click
		' Toolbar index 0 also calls pnss_M2_Save.
		TraceLog.InfoLog(vgs_UserID, "開始")
		Call pnss_M2_Save()
		TraceLog.InfoLog(vgs_UserID, "終了")
	End Sub

	''' <summary>
	''' 検索ボタン押下処理
	''' </summary>
	''' <remarks></remarks>
	Public Sub m_M2_Search_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles m_M2_Search.Click
		' Toolbar index 3 also calls pnss_M2_Search.
		TraceLog.InfoLog(vgs_UserID, "開始")
		Call pnss_M2_Search()
		TraceLog.InfoLog(vgs_UserID, "終了")
	End Sub

	''' <summary>
	''' 科目選択コンボボックスにフォーカスが入った時の処理
	''' </summary>
	''' <remarks></remarks>
	Private Sub ocbo_Kamoku_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocbo_Kamoku.Enter
		TraceLog.InfoLog(vgs_UserID, "開始")
		'入る前の状態を保存
		vms_CompareWork = ocbo_Kamoku.Text
		' vms_CompareWork is shared with the correction method combo box, and each Enter
		' overwrites it with the text of the control gaining focus.
		TraceLog.InfoLog(vgs_UserID, "終了")
	End Sub

	''' <summary>
	''' 科目選択コンボボックスからフォーカスが出た時の処理
	''' </summary>
	''' <remarks></remarks>
	Private Sub ocbo_Kamoku_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocbo_Kamoku.Leave
		TraceLog.InfoLog(vgs_UserID, "開始")
		'値が変わっていればデータの更新フラグをたてる
		If (vms_CompareWork <> ocbo_Kamoku.Text) Then
			' The comparison is on text, so a value changed and changed back within one focus
			' visit counts as unchanged; this handler only raises the flag and never lowers it.
			vgs_UpdateFLG = 1
		End If
		TraceLog.InfoLog(vgs_UserID, "終了")
	End Sub

	''' <summary>
	''' ０．情報ボタンクリック処理
	''' </summary>
	''' <remarks></remarks>
	Private Sub pnss_GamenJoho()
		TraceLog.DebugLog(vgs_UserID, "開始")
		'DBの更新
		vms_RetCD = pnfs_RecordUpdate
		' Return value 3 from pnfs_RecordUpdate is treated as cancel and leaves the user on this
		' screen and record; any other value goes on to the switch.
		If (vms_RetCD = 3) Then '「キャンセル」の場合
			TraceLog.DebugLog(vgs_UserID, "終了")
			Exit Sub
		End If

		'画面を表示
		FM_IRM01.Enabled = True
		' FM_IRM01 is re-enabled just before this call, while the confirm, send, inquiry and
		' report switches show their forms without touching Enabled.
		Call pnss_HideAndShow(FM_IRM01)
		TraceLog.DebugLog(vgs_UserID, "終了")

	End Sub

	''' <summary>
	''' ２．確認ボタンクリック処理
	''' </summary>
	''' <remarks></remarks>
	Private Sub pnss_GamenKakunin()
		' Same cancel gate as the info switch, then FM_IRM04 is shown and this form closes.
		TraceLog.DebugLog(vgs_UserID, "開始")
		'DBの更新
		vms_RetCD = pnfs_RecordUpdate
		If (vms_RetCD = 3) Then '「キャンセル」の場合
			TraceLog.DebugLog(vgs_UserID, "終了")
			Exit Sub
		End If

		'画面を表示
		Call pnss_HideAndShow(FM_IRM04)
		TraceLog.DebugLog(vgs_UserID, "終了")
	End Sub

	''' <summary>
	''' ３．送信ボタンクリック処理
	''' </summary>
	''' <remarks></remarks>
	Private Sub pnss_GamenSoushin()
		' Same cancel gate, then FM_IRM05.
		TraceLog.DebugLog(vgs_UserID, "開始")
		'DBの更新
		vms_RetCD = pnfs_RecordUpdate
		If (vms_RetCD = 3) Then '「キャンセル」の場合
			TraceLog.DebugLog(vgs_UserID, "終了")
			Exit Sub
		End If

		'画面を表示
		Call pnss_HideAndShow(FM_IRM05)

		TraceLog.DebugLog(vgs_UserID, "終了")

	End Sub

	''' <summary>
	''' ４．照会ボタンクリック処理
	''' </summary>
	''' <remarks></remarks>
	Private Sub pnss_GamenSyoukai()
		' Same cancel gate, then FM_IRM06.
		TraceLog.DebugLog(vgs_UserID, "開始")
		'DBの更新
		vms_RetCD = pnfs_RecordUpdate
		If (vms_RetCD = 3) Then '「キャンセル」の場合
			TraceLog.DebugLog(vgs_UserID, "終了")
			Exit Sub
		End If

		'画面を表示
		Call pnss_HideAndShow(FM_IRM06)

		TraceLog.DebugLog(vgs_UserID, "終了")

	End Sub

	''' <summary>
	''' ５．報告ボタンクリック処理
	''' </summary>
	''' <remarks></remarks>
	Private Sub pnss_GamenHoukoku()
		' Same cancel gate, then FM_IRM08.
		TraceLog.DebugLog(vgs_UserID, "開始")
		'DBの更新
		vms_RetCD = pnfs_RecordUpdate
		If (vms_RetCD = 3) Then '「キャンセル」の場合
			TraceLog.DebugLog(vgs_UserID, "終了")
			Exit Sub
		End If

		'画面を表示
		Call pnss_HideAndShow(FM_IRM08)
		TraceLog.DebugLog(vgs_UserID, "終了")
	End Sub

	''' <summary>
	''' 銀行検索画面の戻り値取得処理
	''' </summary>
	''' <remarks></remarks>
	Private Sub pnss_ReturnBankSearch()
		TraceLog.DebugLog(vgs_UserID, "開始")
        ' Any nonzero ButtonResult is taken as a selection, and the four bank and branch fields
        ' are copied from FMZ_0007. A result of 0 leaves the fields untouched and the flag
        ' unchanged.
        If FMZ_0007.Instance.ButtonResult = 0 Then 'FMZ_0007の終了ボタン以外
			'処理無し
		Else 'FMZ_0007の終了ボタン
			otxt_BankCD.Text = FMZ_0007.Instance.BankCode
			otxt_BankKN.Text = FMZ_0007.Instance.BankNameKana
			otxt_BranchCD.Text = FMZ_0007.Instance.BranchCode
			otxt_BranchKN.Text = FMZ_0007.Instance.BranchNameKana
			'データ更新の判定にする
			vgs_UpdateFLG = 1
			' The flag is raised because these text boxes are filled by code, outside the combo
			' box focus tracking; focusing the subject combo box then fires its Enter, which
			' snapshots its text.
			ocbo_Kamoku.Focus()
		End If
		TraceLog.DebugLog(vgs_UserID, "終了")
	End Sub

	''' <summary>
	''' 自画面を消し、指定された画面からのSHOWの呼び出し
	''' </summary>
	''' <remarks></remarks>
	Private Sub pnss_HideAndShow(ByRef showForm As System.Windows.Forms.Form)
		' Both flags are cleared first so that no pending-change or bank search state is carried
		' away when this form closes. The target form is shown before this one closes. closeBtn is
		' set before Close, so it is already True while this form's closing events run.
		TraceLog.DebugLog(vgs_UserID, "開始")
		'更新フラグを折る。
		vgs_UpdateFLG = 0
		vms_BankFLG = 0
		showForm.Show()
		closeBtn = True
		Me.Close()
		TraceLog.DebugLog(vgs_UserID, "終了")
	End Sub

	'*****************************************************************************************************
	'*  概要   : １．入力  削除ボタン押下判定処理
	'*****************************************************************************************************
	Private Sub pnss_M2_Delete()
		' Unlike navigation, deletion does not run pnfs_RecordUpdate first. The current record
		' must have an empty status, a correction method other than 3, and a Yes answer (6) to
		' message 4015.
		TraceLog.DebugLog(vgs_UserID, "開始")
        'ログ情報セット
        With RirekiInfo
            ' The history fields are filled before the checks, but a log entry is written only
            ' after a delete attempt, never when the checks or the prompt stop it.
            .UseDateTime = Now
            .UserID = vgs_UserID
            .ProgramID = "FM_IRM03"
            .OperateID = "230"
        End With
        'レコードが「正常」以外なら、削除不可メッセージをだして終了
        If rec_Meisai.Fields("状態").Value <> "" Then
            MessageService.DispMsg(2089, "")
            TraceLog.DebugLog(vgs_UserID, "終了")
            Exit Sub
        End If

        '訂正方法が「取消し」なら、削除不可メッセージをだして終了
        If rec_Meisai.Fields("訂正方法").Value = 3 Then
            MessageService.DispMsg(2252, "")
            TraceLog.DebugLog(vgs_UserID, "終了")
            Exit Sub
        End If

        '削除しますか？
        vms_RetCD = MessageService.DispMsg(4015, "")

        '「はい」なら削除処理
        If vms_RetCD = 6 Then
            Dim delSql As String
            ' recCnt receives the cursor position and NowPos the record count.
            Dim recCnt As Integer       '削除前のカーソル位置
            Dim NowPos As Integer       'レコード数
            '振込データから削除
            delSql = "DELETE FROM 総振らくらくデータ "
            ' The WHERE clause uses the current record's DATA_ID, so only the row being displayed
            ' is targeted.
            delSql = delSql & "WHERE DATA_ID = " & rec_Meisai.Fields("DATA_ID").Value
            Try
                '処理ログ更新
                With RirekiInfo
                    ' FurikomiDate is assigned only when the column is not null; otherwise
                    ' RirekiInfo keeps whatever value it already held.
                    If Not IsDBNull(rec_Meisai.Fields("振込日").Value) Then
                        .FurikomiDate = rec_Meisai.Fields("振込日").Value
                    End If
                    ' Each deletion is logged as one item, with that record's amount and the kana
                    ' recipient name, or an empty string when the name is null.
                    .TotalCount = 1
                    .TotalValue = rec_Meisai.Fields("振込金額").Value
                    .OtherInfo = IIf(IsDBNull(rec_Meisai.Fields("受取人名カナ").Value), "", rec_Meisai.Fields("受取人名カナ").Value)
                End With

                '削除処理実行
                vgo_IRDB.BeginTrans()
                vgo_IRDB.ExecuteNonQuery(delSql, True)
                vgo_IRDB.CommitTrans()

                '総振り合計欄・取消分の再算出
                pnss_HeadUpdate()

                '処理ログ更新
                rec_JOHO.Requery()
                ' The information recordset is reloaded after the header recalculation and
                ' returned to its first row.
                rec_JOHO.MoveFirst()
                ' The result ID is "0" on success and "9" in the Catch, so every attempted
                ' deletion produces exactly one history entry.
                RirekiInfo.ResultID = "0"
                Call RirekiLog.pfss_RirekiJoho(RirekiInfo)

            Catch ex As Exception
                'エラーログ出力
                TraceLog.ErrorLog(vgs_UserID, ex)
                '処理ログ更新
                vgo_IRDB.RollbackTrans()
                RirekiInfo.ResultID = "9"
                Call RirekiLog.pfss_RirekiJoho(RirekiInfo)
                ' Rethrowing after the rollback and failure log skips the repositioning below and
                ' passes the error to the caller.
                Throw ex
            End Try

            ' Position and count are read from the pre-requery data. With 5 records at positions 0
            ' to 4, deleting position 4 gives recCnt 4 = NowPos 5 − 1, so MoveLast lands on the
            ' new last record at 3. Deleting position 2 restores position 2 in the requeried set.
            recCnt = rec_Meisai.RecordPostion
            NowPos = rec_Meisai.RecordCount

            'レコードセットを再取得
            rec_Meisai.Requery()

            'レコード数が０ならば一覧画面に戻る
            If rec_Meisai.RecordCount = 0 Then
                ' If the deleted row was the only one, nothing is left to show, so the list screen
                ' FM_IRM02 is enabled and shown in place of this form.
                FM_IRM02.Enabled = True
                Call pnss_HideAndShow(FM_IRM02)
            Else
                '最終データを削除した場合
                If recCnt = (NowPos - 1) Then
                    rec_Meisai.MoveLast()
                Else
                    rec_Meisai.RecordPostion = recCnt
                End If
                ' The display is refreshed from whichever record the cursor now points to.
                Call pfss_DataSet()
            End If
        End If

        TraceLog.DebugLog(vgs_UserID, "終了")
    End Sub

	''' <summary>
	''' 検索処理
	''' </summary>
	''' <remarks></remarks>
	Private Sub pnss_M2_Search()
		' The cancel gate runs before the search dialog opens, so unsaved edits are resolved
		' before the grid is reloaded.
		TraceLog.DebugLog(vgs_UserID, "開始")
		'DBの更新
		vms_RetCD = pnfs_RecordUpdate
		If (vms_RetCD = 3) Then '「キャンセル」の場合
			TraceLog.DebugLog(vgs_UserID, "終了")
			Exit Sub
		End If
		'一覧画面を表示
		vms_SearchFLG = 1
		'FMZ_0006起動
		FMZ_0006.olbl_shubetu.Text = 1
		' vms_SearchFLG is set to 1, and the label receives 1 through Option Strict Off
		' conversion. ShowDialog is modal, so GridRequery runs only after FMZ_0006 closes.
		FMZ_0006.ShowDialog()
		'グリッドの再表示
		GridRequery()
		TraceLog.DebugLog(vgs_UserID, "終了")
	End Sub

	''' <summary>
	''' 先頭のレコード表示ボタン押下処理
	''' </summary>
	''' <remarks></remarks>
    Private Sub pnss_M2_First()
        ' First and Last jump directly and show no boundary message, unlike Prev and Next.
        TraceLog.DebugLog(vgs_UserID, "開始")
        'DBの更新
        vms_RetCD = pnfs_RecordUpdate
        If (vms_RetCD = 3) Then '「キャンセル」の場合
            TraceLog.DebugLog(vgs_UserID, "終了")
            Exit Sub
        End If

        'レコードを先頭へ
        rec_Meisai.MoveFirst()
        'レコードセット
        Call pfss_DataSet()
        TraceLog.DebugLog(vgs_UserID, "終了")
    End Sub

    ''' <summary>
	''' 末尾のレコード表示ボタン押下処理
	''' </summary>
	''' <remarks></remarks>
	Private Sub pnss_M2_Last()
		' Same cancel gate as First, then a jump to the final record.
		TraceLog.DebugLog(vgs_UserID, "開始")
		'DBの更新
		vms_RetCD = pnfs_RecordUpdate
		If (vms_RetCD = 3) Then '「キャンセル」の場合
			TraceLog.DebugLog(vgs_UserID, "終了")
			Exit Sub
		End If
		'レコードを末尾へ
		rec_Meisai.MoveLast()
		'レコードセット
		Call pfss_DataSet()
		TraceLog.DebugLog(vgs_UserID, "終了")
	End Sub

	''' <summary>
	''' 前レコード表示ボタン
	''' </summary>
	''' <remarks></remarks>
	Private Sub pnss_M2_Prev()
		TraceLog.DebugLog(vgs_UserID, "開始")
		'DBの更新
		vms_RetCD = pnfs_RecordUpdate
		If (vms_RetCD = 3) Then '「キャンセル」の場合
			TraceLog.DebugLog(vgs_UserID, "終了")
			Exit Sub
		End If
		'今表示してあるレコードが先頭ならば次の処理はしない
		If (rec_Meisai.RecordPostion = 0) Then
			' RecordPostion is zero-based here: 0 is the first record, so message 7130 is shown
			' and the cursor stays put. Prev checks before moving.
			MessageService.DispMsg(7130, "")
			TraceLog.DebugLog(vgs_UserID, "終了")
			Exit Sub
		End If
		'レコードを一つ前へ
        rec_Meisai.MovePrevious()
		'レコードセット
		Call pfss_DataSet()
		TraceLog.DebugLog(vgs_UserID, "終了")
	End Sub

	''' <summary>
	''' 次のレコード表示ボタン押下処理
	''' </summary>
	''' <remarks></remarks>
	Private Sub pnss_M2_Next()
		TraceLog.DebugLog(vgs_UserID, "開始")
		'DBの更新
		vms_RetCD = pnfs_RecordUpdate
		If (vms_RetCD = 3) Then '「キャンセル」の場合
			TraceLog.DebugLog(vgs_UserID, "終了")
			Exit Sub
		End If
		'レコードを一つ後ろへ
        rec_Meisai.MoveNext()
        '末尾を超えたらメッセージを出して戻す
        If rec_Meisai.EOF Then
            ' Next checks after moving. Stepping past the last record sets EOF, so message 7131 is
            ' shown and MovePrevious puts the cursor back on the last record without redisplaying
            ' it.
            MessageService.DispMsg(7131, "")
            rec_Meisai.MovePrevious()
            TraceLog.DebugLog(vgs_UserID, "終了")
            Exit Sub
        End If
        'レコードセット
        Call pfss_DataSet()
		TraceLog.DebugLog(vgs_UserID, "終了")
	End Sub

	''' <summary>
	''' 保存処理
	''' </summary>
	''' <remarks></remarks>
	Private Sub pnss_M2_Save()
		TraceLog.DebugLog(vgs_UserID, "開始")
		'データセット
		If (pnfs_RecordSave() = 1) Then
			' Save does not pass through the cancel gate. A return of 1 from pnfs_RecordSave stops
			' here and leaves vgs_UpdateFLG as it was; any other value redisplays the record and
			' clears the flag.
			TraceLog.DebugLog(vgs_UserID, "終了")
			Exit Sub
		End If
        Call pfss_DataSet()
        vgs_UpdateFLG = 0
		TraceLog.DebugLog(vgs_UserID, "終了")
	End Sub

	''' <summary>
	''' 一覧ボタン処理
	''' </summary>
	''' <remarks></remarks>
	Private Sub pnss_M2_Ichiran()
		TraceLog.DebugLog(vgs_UserID, "開始")
		'DBの更新
		vms_RetCD = pnfs_RecordUpdate
		If (vms_RetCD = 3) Then '「キャンセル」の場合
			TraceLog.DebugLog(vgs_UserID, "終了")
			Exit Sub
		End If

		'一覧画面を表示
		FM_IRM02.Enabled = True
		' After the cancel gate, the list screen is re-enabled and shown while this form closes.
		Call pnss_HideAndShow(FM_IRM02)
		TraceLog.DebugLog(vgs_UserID, "終了")
	End Sub

	''' <summary>
	''' 訂正方法コンボボックスにフォーカスが入った時の処理
	''' </summary>
	''' <remarks></remarks>
	Private Sub ocbo_Teisei_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocbo_Teisei.Enter
		TraceLog.InfoLog(vgs_UserID, "開始")
		'入る前の状態を保存
		vms_CompareWork = ocbo_Teisei.Text
		TraceLog.InfoLog(vgs_UserID, "終了")
	End Sub

	''' <summary>
	''' 訂正方法コンボボックスからフォーカスが出た時の処理
	''' </summary>
	''' <remarks></remarks>
	Private Sub ocbo_Teisei_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocbo_Teisei.Leave
		TraceLog.InfoLog(vgs_UserID, "開始")
		'値が変わっていればデータの更新フラグをたてる
		If (vms_CompareWork <> ocbo_Teisei.Text) Then
			' As with the subject combo box, this only raises the flag when the text differs from
			' the snapshot.
			vgs_UpdateFLG = 1
		End If
		TraceLog.InfoLog(vgs_UserID, "終了")
	End Sub

	''' <summary>
	''' The six screen buttons pass the fixed indices 0 to 5 to ocmd_GamenStatus_Click.
	''' </summary>
	Private Sub ocmd_GamenStatus_0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocmd_GamenStatus_0.Click
		TraceLog.InfoLog(vgs_UserID, "開始")
		Call ocmd_GamenStatus_Click(0)
		TraceLog.InfoLog(vgs_UserID, "終了")
	End Sub

	Private Sub ocmd_GamenStatus_1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocmd_GamenStatus_1.Click
		TraceLog.InfoLog(vgs_UserID, "開始")
		Call ocmd_GamenStatus_Click(1)
		TraceLog.InfoLog(vgs_UserID, "終了")
	End Sub

	Private Sub ocmd_GamenStatus_2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocmd_GamenStatus_2.Click
		TraceLog.InfoLog(vgs_UserID, "開始")
		Call ocmd_GamenStatus_Click(2)
		TraceLog.InfoLog(vgs_UserID, "終了")
	End Sub

	Private Sub ocmd_GamenStatus_3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocmd_GamenStatus_3.Click
		TraceLog.InfoLog(vgs_UserID, "開始")
		Call ocmd_GamenStatus_Click(3)
		TraceLog.InfoLog(vgs_UserID, "終了")
	End Sub

	Private Sub ocmd_GamenStatus_4_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocmd_GamenStatus_4.Click
		TraceLog.InfoLog(vgs_UserID, "開始")
		Call ocmd_GamenStatus_Click(4)
		TraceLog.InfoLog(vgs_UserID, "終了")
	End Sub

	Private Sub ocmd_GamenStatus_5_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocmd_GamenStatus_5.Click
		TraceLog.InfoLog(vgs_UserID, "開始")
		Call ocmd_GamenStatus_Click(5)
		TraceLog.InfoLog(vgs_UserID, "終了")
	End Sub

	''' <summary>
	''' 画面切替ボタン押下処理
	''' </summary>
	''' <remarks></remarks>
	Private Sub ocmd_GamenStatus_Click(ByRef Index As Integer)
		TraceLog.DebugLog(vgs_UserID, "開始")
		' Index 1 has an empty case, so that button does nothing. Indices 0, 2, 3, 4 and 5 go
		' through the cancel gate and then switch to FM_IRM01, FM_IRM04, FM_IRM05, FM_IRM06 and
		' FM_IRM08. Other values fall through with no action.
		Select Case Index
			Case 0
				Call pnss_GamenJoho()
			Case 1
			Case 2
				Call pnss_GamenKakunin()
			Case 3
				Call pnss_GamenSoushin()
			Case 4
				Call pnss_GamenSyoukai()
			Case 5
				Call pnss_GamenHoukoku()
		End Select
		TraceLog.DebugLog(vgs_UserID, "終了")
	End Sub

	''' <summary>
	''' 口座選択ボタン押下処理
	''' </summary>
	''' <remarks></remarks>
	Private Sub ocmd_Koza_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocmd_Koza.Click
		TraceLog.InfoLog(vgs_UserID, "開始")
		' This opens account selection without running pnfs_RecordUpdate first; vms_KozaFLG is set
		' to 1 before it opens, and the grid is reloaded when ShowKozaSelect returns.
		vms_KozaFLG = 1
		FMZ_0003.Instance.ShowKozaSelect()
		GridRequery()
		TraceLog.InfoLog(vgs_UserID, "終了")
	End Sub

	Private Sub ocsc_ToolButton0_0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_ToolButton0_0.Click
		TraceLog.InfoLog(vgs_UserID, "開始")
		Call ocsc_ToolButton0_Click(0)
		TraceLog.InfoLog(vgs_UserID, "終了")
	End Sub

	''' <summary>
	''' ツールバー（終了）押下処理
	''' </summary>
	''' <remarks></remarks>
	Private Sub ocsc_ToolButton0_Click(ByRef Index As Integer)
		TraceLog.DebugLog(vgs_UserID, "開始")
		' Only index 0, the exit button, is handled; any other index does nothing.
		Select Case Index
			Case 0
				Call pnss_End()
		End Select
		TraceLog.DebugLog(vgs_UserID, "終了")
	End Sub

    '*****************************************************************************************************
    '*  概要   : ツールバーの０．終了ボタン押下処理
    '*****************************************************************************************************
    Private Sub pnss_End()
        TraceLog.DebugLog(vgs_UserID, "開始")
        'DBの更新
        vms_RetCD = pnfs_RecordUpdate
        If (vms_RetCD = 3) Then '「キャンセル」の場合
            TraceLog.DebugLog(vgs_UserID, "終了")
            Exit Sub
        End If

        'アプリケーションの終了
        pfss_AutoBackUp()
        ' Backup runs only when pnfs_RecordUpdate was not cancelled. Application.Exit closes the
        ' open forms and then returns, so the final log line still runs.
        TraceLog.DebugLog(vgs_UserID, "終了")
        Application.Exit()
        TraceLog.DebugLog(vgs_UserID, "終了")
    End Sub

	''' <summary>
	''' The ten toolbar buttons forward the fixed indices 0 to 9 to ocsc_ToolButton_Click.
	''' </summary>
	Private Sub ocsc_ToolButton_0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_ToolButton_0.Click
		TraceLog.InfoLog(vgs_UserID, "開始")
		Call ocsc_ToolButton_Click(0)
		TraceLog.InfoLog(vgs_UserID, "終了")
	End Sub

	Private Sub ocsc_ToolButton_1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_ToolButton_1.Click
		TraceLog.InfoLog(vgs_UserID, "開始")
		Call ocsc_ToolButton_Click(1)
		TraceLog.InfoLog(vgs_UserID, "終了")
	End Sub

	Private Sub ocsc_toolButton_2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_ToolButton_2.Click
		TraceLog.InfoLog(vgs_UserID, "開始")
		Call ocsc_ToolButton_Click(2)
		TraceLog.InfoLog(vgs_UserID, "終了")
	End Sub

	Private Sub ocsc_toolButton_3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_ToolButton_3.Click
		TraceLog.InfoLog(vgs_UserID, "開始")
		Call ocsc_ToolButton_Click(3)
		TraceLog.InfoLog(vgs_UserID, "終了")
	End Sub

	Private Sub ocsc_toolButton_4_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_ToolButton_4.Click
		TraceLog.InfoLog(vgs_UserID, "開始")
		Call ocsc_ToolButton_Click(4)
		TraceLog.InfoLog(vgs_UserID, "終了")
	End Sub

	Private Sub ocsc_ToolButton_5_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_ToolButton_5.Click
		TraceLog.InfoLog(vgs_UserID, "開始")
		Call ocsc_ToolButton_Click(5)
		TraceLog.InfoLog(vgs_UserID, "終了")
	End Sub

	Private Sub ocsc_ToolButton_6_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_ToolButton_6.Click
		TraceLog.InfoLog(vgs_UserID, "開始")
		Call ocsc_ToolButton_Click(6)
		TraceLog.InfoLog(vgs_UserID, "終了")
	End Sub

	Private Sub ocsc_ToolButton_7_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_ToolButton_7.Click
		TraceLog.InfoLog(vgs_UserID, "開始")
		Call ocsc_ToolButton_Click(7)
		TraceLog.InfoLog(vgs_UserID, "終了")
	End Sub

	Private Sub ocsc_ToolButton_8_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_ToolButton_8.Click
		TraceLog.InfoLog(vgs_UserID, "開始")
		Call ocsc_ToolButton_Click(8)
		TraceLog.InfoLog(vgs_UserID, "終了")
	End Sub

	Private Sub ocsc_ToolButton_9_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_ToolButton_9.Click
		TraceLog.InfoLog(vgs_UserID, "開始")
		Call ocsc_ToolButton_Click(9)
		TraceLog.InfoLog(vgs_UserID, "終了")
	End Sub

	''' <summary>
	''' ツールバーボタン押下処理
	''' </summary>
	''' <remarks></remarks>
	Private Sub ocsc_ToolButton_Click(ByRef vms_I As Integer)
		TraceLog.DebugLog(vgs_UserID, "開始")
		' The index order is 0 save, 1 list, 2 delete, 3 search, 4 first, 5 previous, 6 next and 7
		' last, with 8 and 9 going to the remaining toolbar routines. Unlisted values do nothing,
		' and vms_I is only read even though it is passed ByRef.
		Select Case vms_I
			Case 0
				Call pnss_M2_Save()
			Case 1
				Call pnss_M2_Ichiran()
			Case 2
				Call pnss_M2_Delete()
			Case 3
				Call pnss_M2_Search()
			Case 4
				Call pnss_M2_First()
			Case 5
				Call pnss_M2_Prev()
			Case 6
				Call pnss_M2_Next()
			Case 7
				Call pnss_M2_Last()
			Case 8
				Call pnss_M2_Cal()
			Case 9
				Call pnss_M2_BankSearch()
		End Select
		TraceLog.DebugLog(vgs_UserID, "終了")
	End Sub

End Class
