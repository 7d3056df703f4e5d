' Handles button, menu and grid events for a screen that lists transfer detail rows in the grid
' odbg_Meisai_M2, backed by the recordset vmo_RS_Origin. Screen buttons hand control to other
' forms through pnss_HideAndShow. The indexed tool-button handlers all pass through
' ocsc_ToolButton_Click, which dispatches to the edit, delete, search, sort, pick-up, send and
' match actions. Grid events keep the recordset position, cdz_IRM.vgs_SerialNO and the detail
' labels in step with the selected row, while the shared hideFlg silences RowEnter during a modal
' dialog and the grid reload that follows it. pnss_ButtonControl decides which tool buttons and
' menu items are usable, based on the record count and a send-header lookup.
Option Strict Off
Option Explicit On

Imports FTRLibrary.PCBank.FBWCommon
Imports PCBank.FBWCommon
Imports Microsoft.VisualBasic.Compatibility

Partial Friend Class FM_IRM02
    Inherits PCBank.FBWCommon.BaseForm

	'==========================================================================================
	'　処理概要　：　画面切替ボタンクリック
	'　引数１　　：　なし
	'　戻り値　　：　なし
	'==========================================================================================
	Private Sub ocmd_GamenStatus_Click(ByRef vms_I As Integer) 'UPGRADE_INFO (#0046) Arguments declared 'ByVal' can not be assigned to, changing to local variable 'vms_I'.
		TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

		' vms_I is the index of the clicked screen button. Index 1 keeps this form and only moves
		' focus to the grid, 0 and 2 to 5 each hand control to another form, and any other value
		' does nothing between the two log lines.
		Select Case vms_I

			Case 0 '振込依頼
				pnss_GamenJoho()
			Case 1 '明細
				odbg_Meisai_M2.Focus()
			Case 2 '確認
				pnss_GamenKakunin()
			Case 3 '送信
				pnss_GamenSoushin()
			Case 4 '照会
				pnss_GamenSyoukai()
			Case 5 '報告
				pnss_GamenHoukoku()
		End Select
		TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
	End Sub

	'==========================================================================================
	'　処理概要　：　終了ボタンクリック
	'　引数１　　：　なし
	'　戻り値　　：　なし
	'==========================================================================================
	Private Sub ocsc_ToolButton0_0_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles ocsc_ToolButton0_0.Click
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

		' The single exit tool button goes through the indexed handler with index 0, which is the
		' only index that handler acts on.
		Dim Index As Integer = 0
		ocsc_ToolButton0_Click(Index)
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    ''' <summary>
    ''' Index 0 ends the application; any other index falls through the Select and only writes the
    ''' log lines.
    ''' </summary>
    Private Sub ocsc_ToolButton0_Click(ByRef Index As Integer) 'UPGRADE_INFO (#0046) Arguments declared 'ByVal' can not be assigned to, changing to local variable 'Index'.
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        Select Case Index

            Case 0
                pnss_End()
        End Select
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    '==========================================================================================
    '　処理概要　：　終了処理
    '　引数１　　：　なし
    '　戻り値　　：　なし
    '==========================================================================================
    Private Sub pnss_End() Handles m_End.Click
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        ' pnss_Close runs first and the automatic backup second, and both complete before
        ' Application.Exit is requested, so the backup is taken after this screen has been closed.
        pnss_Close()
        'ファイルのバックアップ作成処理
        cdz_IRM.pfss_AutoBackUp()

        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
        System.Windows.Forms.Application.Exit()
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    '==========================================================================================
    '　処理概要　：　選択行1行チェック
    '　引数１　　：　なし
    '　戻り値　　：　0:正常、1:異常
    '==========================================================================================
    Private Function pnfs_SelectRow_Check() As Integer
        ' Only the case of more than one selected row is rejected. With one row or none selected
        ' it returns 0 with no message, so callers that need a row must check the selection count
        ' themselves.
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        '選択行が複数の場合
        If odbg_Meisai_M2.SelectedRows.Count > 1 Then
            ' The message is shown here, so a caller that gets 1 only has to stop.
            Call cdz_Common.pfss_ErrMsg(7018)
            pnfs_SelectRow_Check = 1
        Else
            pnfs_SelectRow_Check = 0
        End If

        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Function

    '==========================================================================================
    '　処理概要　：　ボタン制御
    '　引数１　　：　なし
    '　戻り値　　：　なし
    '==========================================================================================
    Private Sub pnss_ButtonControl()
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
        Dim vms_i As Integer

        'データが存在しない場合、何も処理しない
        If vmo_RS_Origin.RecordCount = 0 Then
            ' With an empty recordset all six tool buttons 0 to 5 are hidden; button 6 is not
            ' touched by this method.
            For vms_i = 0 To 5
                ocsc_ToolButton(vms_i).Visible = False
            Next

            ' When the match menu m_M2_Zandaka is disabled, only m_Edit is turned off; otherwise
            ' the individual M2 menu items are disabled instead. Which set changes therefore
            ' depends on that menu's current state.
            If m_M2_Zandaka.Enabled = False Then
                m_Edit.Enabled = False
            Else
                m_M2_Edit.Enabled = False
                m_M2_Delete.Enabled = False
                m_M2_Search.Enabled = False
                m_M2_Sort.Enabled = False
                m_M2_PickUp.Enabled = False
                m_M2_WaitView.Enabled = False

            End If
        Else
            ' Buttons 0 to 4 come back whenever rows exist; button 5 is decided separately below
            ' from the send header table.
            For vms_i = 0 To 4
                ocsc_ToolButton(vms_i).Visible = True
            Next
            m_Edit.Enabled = True
            m_M2_Edit.Enabled = True
            m_M2_Delete.Enabled = True
            m_M2_Search.Enabled = True
            m_M2_Sort.Enabled = True
            m_M2_PickUp.Enabled = True

            ' HEAD_ID is compared with cdz_IRM.vgs_FileNO inserted as it stands. The send button
            ' and the wait-view menu appear only when a header row for the current file number
            ' exists; no matching header gives RecordCount 0, and both stay hidden.
            Dim strSQL As String = "Select HEAD_ID From 総振らくらく送信ヘッダ Where HEAD_ID = " & cdz_IRM.vgs_FileNO
            Dim RS As FTRLibrary.PCBank.FBWCommon.DB.Recordset = cdz_IRM.vgo_IRDB.Execute(strSQL)
            If RS.RecordCount = 0 Then
                ocsc_ToolButton(5).Visible = False
                m_M2_WaitView.Enabled = False
            Else
                ocsc_ToolButton(5).Visible = True
                m_M2_WaitView.Enabled = True
            End If
            ' Only the count is used, so the recordset is closed as soon as the count has been
            ' read.
            RS.Close()

            ' The confirm screen button (index 2) is enabled only for the exact string "1" in
            ' vgs_Sec_Kakunin. On the empty-data branch above it is left as it was.
            If cdz_Common.vgs_Sec_Kakunin = "1" Then
                ocmd_GamenStatus(2).Enabled = True
            Else
                ocmd_GamenStatus(2).Enabled = False
            End If
        End If

        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    '==========================================================================================
    '　処理概要　：　共通ボタン処理
    '　引数１　　：　なし
    '　戻り値　　：　なし
    '==========================================================================================
    Private Sub pnss_GamenJoho()
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        ' FM_IRM01 is the only target form that is enabled before the switch; the other screen
        ' handlers pass their form straight to pnss_HideAndShow.
        FM_IRM01.Enabled = True
        pnss_HideAndShow(FM_IRM01)

        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    '==========================================================================================
    '　処理概要　：　共通ボタン処理
    '　引数１　　：　なし
    '　戻り値　　：　なし
    '==========================================================================================
    Private Sub pnss_GamenKakunin()
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        pnss_HideAndShow(FM_IRM04)

        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    '==========================================================================================
    '　処理概要　：　共通ボタン処理
    '　引数１　　：　なし
    '　戻り値　　：　なし
    '==========================================================================================
    Private Sub pnss_GamenSoushin()
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")


        pnss_HideAndShow(FM_IRM05)

        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    '==========================================================================================
    '　処理概要　：　共通ボタン処理
    '　引数１　　：　なし
    '　戻り値　　：　なし
    '==========================================================================================
    Private Sub pnss_GamenSyoukai()
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        pnss_HideAndShow(FM_IRM06)

        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    '==========================================================================================
    '　処理概要　：　共通ボタン処理
    '　引数１　　：　なし
    '　戻り値　　：　なし
    '==========================================================================================
    Private Sub pnss_GamenHoukoku()
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        pnss_HideAndShow(FM_IRM08)

        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    '==========================================================================================
    '　処理概要　：　ツールボタンクリック
    '　引数１　　：　なし
    '　戻り値　　：　なし
    '==========================================================================================
    Private Sub ocsc_ToolButton_0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_ToolButton_0.Click
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        ' Each of the seven tool-button handlers passes a fixed index from 0 to 6 to
        ' ocsc_ToolButton_Click, so these indexes must match the Select Case in that method.
        Dim Index As Integer = 0
        ocsc_ToolButton_Click(Index)
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    Private Sub ocsc_ToolButton_1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_ToolButton_1.Click
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        Dim Index As Integer = 1
        ocsc_ToolButton_Click(Index)
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    Private Sub ocsc_toolButton_2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_ToolButton_2.Click
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        Dim Index As Integer = 2
        ocsc_ToolButton_Click(Index)
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    Private Sub ocsc_toolButton_3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_ToolButton_3.Click
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        Dim Index As Integer = 3
        ocsc_ToolButton_Click(Index)
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    Private Sub ocsc_toolButton_4_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_ToolButton_4.Click
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        Dim Index As Integer = 4
        ocsc_ToolButton_Click(Index)
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    Private Sub ocsc_ToolButton_5_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_ToolButton_5.Click
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        ' Index 5 is the send action, whose button pnss_ButtonControl shows only when a send
        ' header exists for the current file.
        Dim Index As Integer = 5
        ocsc_ToolButton_Click(Index)

        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    Private Sub ocsc_ToolButton_6_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_ToolButton_6.Click
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        ' Index 6 is the match action; pnss_ButtonControl never changes this button's visibility.
        Dim Index As Integer = 6
        ocsc_ToolButton_Click(Index)
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    '==========================================================================================
    '　処理概要　：　ツールボタンクリック
    '　引数１　　：　なし
    '　戻り値　　：　なし
    '==========================================================================================
    Private Sub ocsc_ToolButton_Click(ByRef vms_I As Integer) 'UPGRADE_INFO (#0046) Arguments declared 'ByVal' can not be assigned to, changing to local variable 'vms_I'.
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        Try

            'ツールメニュークリック時、データを選択する
            If vmo_RS_Origin.EOF = False Then
                ' Stepping forward and then back leaves the cursor on the record it started on
                ' (from the last record it goes to EOF and back). This serves the comment's aim of
                ' selecting the current record before the action runs, and it is skipped at EOF,
                ' where there is no current record.
                vmo_RS_Origin.MoveNext()
                vmo_RS_Origin.MovePrevious()
            End If

            ' Indexes outside 0 to 6 fall to Case Else and do nothing but log.
            Select Case vms_I

                Case 0 '修正
                    pnss_M2_Edit()
                Case 1 '削除
                    pnss_M2_Delete()
                Case 2 '検索
                    pnss_M2_Search()

                Case 3 'ソート
                    pnss_M2_Sort()
                Case 4 '単項目抽出
                    pnss_M2_PickUp()
                Case 5 '送信
                    '運用変更及び改良新規　№28:送信ファイル
                    pnss_M2_SendData()
                Case 6 '照合
                    '運用変更及び改良新規　№28:送信ファイル
                    pnss_M2_Syougou()
                Case Else
            End Select
            TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            ' Exit Sub inside the Try lets the success path log its end once. An exception from
            ' any action is logged and not rethrown, and execution then reaches the end log below.
            Exit Sub
        Catch objERR As Exception
            TraceLog.ErrorLog(cdz_Common.vgs_UserID, objERR)
        End Try

        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Sub


    '==========================================================================================
    '　処理概要　：　一覧CellMouseDoubleClick
    '　引数１　　：　eventSender、eventArgs
    '　戻り値　　：　なし
    '==========================================================================================
    Private Sub odbg_Meisai_M2_CellMouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles odbg_Meisai_M2.CellMouseDoubleClick
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        If e.RowIndex < -1 Then
            TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
            Exit Sub
        End If

        ' More than one selected row stops the double-click after pnfs_SelectRow_Check has shown
        ' its error message.
        If pnfs_SelectRow_Check() = 1 Then
            TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Exit Sub
        End If

        ' RowIndex -1 is the column header. A header double-click opens the editor only if exactly
        ' one row is selected and it is the current row, because zero rows exit below and several
        ' rows exited above; the serial number is then taken from that row's DATA_ID.
        If e.RowIndex = -1 Then
            If odbg_Meisai_M2.SelectedRows.Count = 0 Then
                TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
                Exit Sub
            End If
            If Not odbg_Meisai_M2.CurrentRow.Selected Then
                TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
                Exit Sub
            End If

            cdz_IRM.vgs_SerialNO = CInt(odbg_Meisai_M2.SelectedRows.Item(0).Cells("DATA_ID").Value)
        Else
            '選択状態ではない行の場合
            If odbg_Meisai_M2.CurrentRow.Index <> e.RowIndex OrElse Not odbg_Meisai_M2.Rows(e.RowIndex).Selected Then
                TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
                Exit Sub
            End If
        End If

        pnss_M2_Edit()

        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    Private Sub odbg_Meisai_M2_CellMouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles odbg_Meisai_M2.CellMouseDown
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        ' Left clicks are left to the grid's own selection handling. A right click marks the row
        ' under the pointer as selected, and right clicks on the header (RowIndex -1) are ignored.
        Select Case e.Button
            Case MouseButtons.Left

            Case MouseButtons.Right
                If e.RowIndex >= 0 Then
                    Me.odbg_Meisai_M2.Rows(e.RowIndex).Selected = True
                End If
        End Select
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    '==========================================================================================
    '　処理概要　：　詳細データクリア
    '　引数１　　：　なし
    '　戻り値　　：　なし
    '==========================================================================================
    Public Sub setDetailDataClear()
        ' Blanks the same thirteen labels that setDetailData fills.
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        olbl_FurikomiFnou.Text = ""
        Label3.Text = ""
        Label12.Text = ""
        Label9.Text = ""
        Label11.Text = ""
        olbl_UketoriKN.Text = ""
        olbl_FurikomiGaku.Text = ""
        olbl_UketoriNo1.Text = ""
        olbl_UketoriNo2.Text = ""
        olbl_BankKN.Text = ""
        olbl_BranchKN.Text = ""
        olbl_Kamoku.Text = ""
        olbl_OutKozaNo.Text = ""

        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    '==========================================================================================
    '　処理概要　：　詳細データセット
    '　引数１　　：　なし
    '　戻り値　　：　なし
    '==========================================================================================
    Public Sub setDetailData()
        ' Reads the current record of vmo_RS_Origin, so the recordset must already sit on the
        ' wanted row; RowEnter sets RecordPostion for this. Every field that is DBNull becomes an
        ' empty label, and other values are shown through CStr.
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        If IsDBNull(vmo_RS_Origin.Fields("振込不能").Value) = False Then
            olbl_FurikomiFnou.Text = CStr(vmo_RS_Origin.Fields("振込不能").Value)
        Else
            olbl_FurikomiFnou.Text = ""
        End If

        If IsDBNull(vmo_RS_Origin.Fields("訂正").Value) = False Then
            Label3.Text = CStr(vmo_RS_Origin.Fields("訂正").Value)
        Else
            Label3.Text = ""
        End If

        If IsDBNull(vmo_RS_Origin.Fields("振込").Value) = False Then
            Label12.Text = CStr(vmo_RS_Origin.Fields("振込").Value)
        Else
            Label12.Text = ""
        End If

        If IsDBNull(vmo_RS_Origin.Fields("当初会社コード").Value) = False Then
            Label9.Text = CStr(vmo_RS_Origin.Fields("当初会社コード").Value)
        Else
            Label9.Text = ""
        End If

        If IsDBNull(vmo_RS_Origin.Fields("前振込").Value) = False Then
            Label11.Text = CStr(vmo_RS_Origin.Fields("前振込").Value)
        Else
            Label11.Text = ""
        End If

        If IsDBNull(vmo_RS_Origin.Fields("受取人名カナ").Value) = False Then
            olbl_UketoriKN.Text = CStr(vmo_RS_Origin.Fields("受取人名カナ").Value)
        Else
            olbl_UketoriKN.Text = ""
        End If

        If IsDBNull(vmo_RS_Origin.Fields("振込金").Value) = False Then
            ' The amount is the only formatted field, with thousands separators and no decimals:
            ' 1234567 shows as 1,234,567 and 0 shows as 0.
            olbl_FurikomiGaku.Text = VB6.Format(vmo_RS_Origin.Fields("振込金").Value, "#,##0")
        Else
            olbl_FurikomiGaku.Text = ""
        End If

        If IsDBNull(vmo_RS_Origin.Fields("受取１").Value) = False Then
            olbl_UketoriNo1.Text = CStr(vmo_RS_Origin.Fields("受取１").Value)
        Else
            olbl_UketoriNo1.Text = ""
        End If

        If IsDBNull(vmo_RS_Origin.Fields("受取人番号２").Value) = False Then
            olbl_UketoriNo2.Text = CStr(vmo_RS_Origin.Fields("受取人番号２").Value)
        Else
            olbl_UketoriNo2.Text = ""
        End If

        If IsDBNull(vmo_RS_Origin.Fields("被仕向銀行名カナ").Value) = False Then
            olbl_BankKN.Text = CStr(vmo_RS_Origin.Fields("被仕向銀行名カナ").Value)
        Else
            olbl_BankKN.Text = ""
        End If

        If IsDBNull(vmo_RS_Origin.Fields("被仕向支店名カナ").Value) = False Then
            olbl_BranchKN.Text = CStr(vmo_RS_Origin.Fields("被仕向支店名カナ").Value)
        Else
            olbl_BranchKN.Text = ""
        End If

        If IsDBNull(vmo_RS_Origin.Fields("科目").Value) = False Then
            olbl_Kamoku.Text = CStr(vmo_RS_Origin.Fields("科目").Value)
        Else
            olbl_Kamoku.Text = ""
        End If

        If IsDBNull(vmo_RS_Origin.Fields("出金口座番号").Value) = False Then
            olbl_OutKozaNo.Text = CStr(vmo_RS_Origin.Fields("出金口座番号").Value)
        Else
            olbl_OutKozaNo.Text = ""
        End If
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    '==========================================================================================
    '　処理概要　：　マスタ検索ロウのイベント
    '　引数１　　：　eventSender、eventArgs
    '　戻り値　　：　なし
    '==========================================================================================
    Private Sub odbg_Meisai_M2_RowEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles odbg_Meisai_M2.RowEnter
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        ' The handler is skipped if the search flag or the sort flag is 1, if hideFlg is set for
        ' an open dialog, or if loadEvent is true; any one of these is enough.
        If Not (vms_SearchFLG <> 1 AndAlso vms_SortFLG <> 1 AndAlso hideFlg = False) OrElse loadEvent = True Then
            TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
            Exit Sub
        End If

        '2011/09/01 目合16
        'レコード数が0のとき何もしない
        If vmo_RS_Origin.RecordCount <> 0 Then
            '一覧の項目選択時
            odbg_Meisai_M2.Rows(e.RowIndex).Selected = True
            ' The grid row's DATA_ID becomes the shared serial number, which the double-click path
            ' relies on.
            cdz_IRM.vgs_SerialNO = CInt(odbg_Meisai_M2.Rows(e.RowIndex).Cells("DATA_ID").Value)

            ' The grid row index is used directly as the recordset position, so grid rows must
            ' stay in the recordset's order for the details to match the row.
            vmo_RS_Origin.RecordPostion = e.RowIndex
            ' Mono raises SelectionChanged before RowEnter, so the details are read again here.
            Call setDetailData()
        End If
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    '運用変更及び改良新規　№03:単項目抽出
    '==========================================================================================
    '　処理概要　：　単項目抽出
    '　引数１　　：　なし
    '　戻り値　　：　なし
    '==========================================================================================
    Public Sub pnss_M2_PickUp() Handles m_M2_PickUp.Click
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
        Dim vms_i As Integer
        Dim vmd_Takin_Suii As Decimal


        ' The running total starts from zero on every pick-up.
        vmd_Takin_Suii = 0

        'データが存在しない場合、何も処理しない
        If odbg_Meisai_M2.SelectedRows.Count = 0 Then
            ' At least one selected row is required; otherwise message 7287 is shown and nothing
            ' else happens.
            Call cdz_Common.pfss_ErrMsg(7287)
            TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Exit Sub
        End If

        ' The array is sized one past the selected-row count to leave room for a -1 end marker.
        ' With 3 rows selected, ReDim (4) gives slots 0 to 4, the rows fill slots 0 to 2, and slot
        ' 3 receives -1.
        ReDim cdz_IRM.vgs_Tyusyutu(odbg_Meisai_M2.SelectedRows.Count + 1)

        For vms_i = 0 To odbg_Meisai_M2.SelectedRows.Count - 1
            ' Every selected row must pass all the checks. The first failing row shows its message
            ' and leaves the method before any dialog opens, with the array partly filled and no
            ' end marker.
            If odbg_Meisai_M2.SelectedRows.Item(vms_i).Cells("取消").Value <> "" Then
                MessageService.DispMsg(2065, "")
                TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
                Exit Sub
            End If

            If odbg_Meisai_M2.SelectedRows.Item(vms_i).Cells("訂正").Value = "手作業" Or odbg_Meisai_M2.SelectedRows.Item(vms_i).Cells("訂正").Value = "保留" Then
                MessageService.DispMsg(2092, "")
                TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
                Exit Sub
            End If

            If odbg_Meisai_M2.SelectedRows.Item(vms_i).Cells("状態").Value <> "" Then
                MessageService.DispMsg(2046, "")
                TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
                Exit Sub
            End If

            '単項目抽出後の振込合計金額チェック
            If IsDBNull(rec_JOHO.Fields("依頼人コード").Value) Or IsDBNull(rec_JOHO.Fields("依頼人名カナ").Value) Then
                MessageService.DispMsg(2103, "")
                TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
                Exit Sub
            End If

            ' The sum of the selected amounts may not exceed 999,999,999,999. For example, rows of
            ' 600,000,000,000 and 500,000,000,000 reach 1,100,000,000,000 on the second row and
            ' stop with message 2251.
            vmd_Takin_Suii = (vmd_Takin_Suii + CDec(odbg_Meisai_M2.SelectedRows.Item(vms_i).Cells("振込金").Value))
            If vmd_Takin_Suii > 999999999999.0 Then
                MessageService.DispMsg(2251, "")
                TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
                Exit Sub
            End If

            cdz_IRM.vgs_Tyusyutu(vms_i) = CInt(odbg_Meisai_M2.SelectedRows.Item(vms_i).Cells("DATA_ID").Value)

        Next

        ' After the For loop completes, vms_i equals SelectedRows.Count, so the -1 lands just
        ' after the last stored ID.
        cdz_IRM.vgs_Tyusyutu(vms_i) = -1

        ' hideFlg makes RowEnter ignore the grid while the modal dialog is open and while the grid
        ' is requeried. It is cleared only after GridRequery returns.
        hideFlg = True
        '2018.01.25 Add
        FM_IRS06.ShowDialog()
        Call GridRequery()
        hideFlg = False
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    '==========================================================================================
    '　処理概要　：　振込データ送信
    '　引数１　　：　なし(Optional vms_IRS22FLG As Integer = 0)
    '　戻り値　　：　なし
    '==========================================================================================
    '挿入 2016.10.20	Start 不具合修正_No.4 端数データ作成リスト作成方法変更
    Public Sub pnss_M2_SendData() Handles m_M2_WaitView.Click
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        ' vms_IRS22FLG is set to 1 before the dialog opens and is not reset by this method.
        vms_IRS22FLG = 1

        ' The same hideFlg bracket as in pnss_M2_PickUp keeps RowEnter quiet until the grid has
        ' been requeried.
        hideFlg = True
        FM_IRS07.ShowDialog()
        Call GridRequery()
        hideFlg = False
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    '==========================================================================================
    '　処理概要　：　照合
    '　引数１　　：　なし(Optional vms_IRS22FLG As Integer = 0)
    '　戻り値　　：　なし
    '==========================================================================================
    '挿入 2016.10.20	Start 不具合修正_No.4 端数データ作成リスト作成方法変更
    Public Sub pnss_M2_Syougou() Handles m_M2_Zandaka.Click
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        ' The flag is set before the dialog opens and is left at 1 afterwards.
        vms_IRS24FLG = 1 '1読み込み、0通常、2端数外部データ読み込み

        ' hideFlg again covers both the modal dialog and the requery that follows it.
        hideFlg = True
        FM_IRS09.ShowDialog()
        Call GridRequery()
        hideFlg = False
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Sub
    '挿入 2016.10.20	End 
    '==========================================================================================
    '　処理概要　：　一覧SelectionChanged
    '　引数１　　：　eventSender、eventArgs
    '　戻り値　　：　なし
    '==========================================================================================
    Private Sub odbg_Meisai_M2_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles odbg_Meisai_M2.SelectionChanged
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        ' With no current row, such as an empty grid, the detail labels keep their previous
        ' contents. Otherwise they are refreshed from the recordset's current record.
        If odbg_Meisai_M2.CurrentRow Is Nothing Then
            TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
            Exit Sub
        End If

        Call setDetailData()


        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    Private Sub odbg_Meisai_M2_CellMouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles odbg_Meisai_M2.CellMouseUp
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
        Select Case e.Button
            Case MouseButtons.Left
                ' A left click can leave exactly one row selected while a different, unselected
                ' row is current. In that case the current cell is moved onto the selected row,
                ' which makes it the current row, and the details are read again so that they
                ' match the selection.
                If odbg_Meisai_M2.SelectedRows.Count = 1 Then
                    If Not odbg_Meisai_M2.CurrentRow.Selected Then
                        odbg_Meisai_M2.CurrentCell = odbg_Meisai_M2.SelectedRows(0).Cells(0)
                        Call setDetailData()
                    End If
                End If
            Case MouseButtons.Right

        End Select
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")

    End Sub

End Class
