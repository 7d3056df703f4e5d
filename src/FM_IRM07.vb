' Shows the transfer header records from Ｗ振込ＨＴTBL in a grid and serves as a hub for moving to
' other screens. Load runs the list query, binds the grid and enables the send and report buttons
' from permission flags. Once visibleEvent is set, each later showing makes VisibleChanged bring
' the toolbar and the edit menu in line with FM_IRM06's combo. Button and toolbar click wrappers
' pass a fixed index to shared dispatchers, and most routes end in pnss_HideAndShow, which sets
' closeBtn before closing so that FormClosing lets the close through while a plain user close is
' cancelled. Row entry keeps rec_Ichiran's position and vgs_FileNO in step with the grid row.
Imports Microsoft.VisualBasic.Compatibility

Friend Class FM_IRM07
	Inherits PCBank.FBWCommon.BaseForm

	Private vms_HelpFLG As Integer 'キャプチャ取得用

	''' <summary>
	''' Load fills slots 0 to 5 from the designer buttons, and ocmd_GamenStatus_Click is indexed the
	''' same way; slots 3 and 5 are enabled or disabled in Load from the permission flags.
	''' </summary>
	Private ocmd_GamenStatus(6) As System.Windows.Forms.Button
	''' <summary>
	''' Load fills slots 0 to 2; slot 0 is the detail button whose visibility VisibleChanged
	''' switches.
	''' </summary>
	Private ocsc_ToolButton(3) As System.Windows.Forms.Button

	''' <summary>
	''' Recordset from the list query in Load. The grid's binding source takes its DataSource, and
	''' VisibleChanged and RowEnter read or move it, so both depend on Load having run first.
	''' </summary>
	Private rec_Ichiran As FTRLibrary.PCBank.FBWCommon.DB.Recordset

	''ツールバーボタンで閉じる操作なのか、Alt+F4やメニューからの操作なのか判定する
	Private closeBtn As Boolean
	''v9でVisibleChangeイベントが変わったため、指定回数に達しない場合、処理を呼ばない
	Private visibleEvent As Boolean

	''=========================================================================
	''=　機能：終了処理                                                   　 =
	''=　引数：Ｎｏ．　０＝ボタン押下による呼び出し or  メニューの「終了」  =
	''=　　　　　　　　１＝閉じるボタン押下　　　　　　　　　　            =
	''=　　　　　　　　２＝リセットボタン押下                              =
	''=========================================================================
	Private Sub pnss_End()
		PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

		''自動バックアップ実行
		Call cdz_IRM.pfss_AutoBackUp()

		PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")

		' Application.Exit raises FormClosing with CloseReason.ApplicationExitCall rather than
		' UserClosing, so FM_IRM07_FormClosing does not cancel this exit even while closeBtn is
		' False; the backup call comes first so it finishes before the forms start closing.
		System.Windows.Forms.Application.Exit()

		PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
	End Sub
	Private Sub pnss_GamenJoho()
		PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

		' FM_IRM01 is enabled before it is shown, so it appears ready for input.
		FM_IRM01.Enabled = True
		Call pnss_HideAndShow(FM_IRM01)

		PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
	End Sub
	Private Sub pnss_GamenSoushin()
		PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

		Call pnss_HideAndShow(FM_IRM05)

		PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
	End Sub
	Private Sub pnss_GamenHoukoku()
		PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

		Call pnss_HideAndShow(FM_IRM08)

		PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
	End Sub

	Private Sub pnss_M5_Meisai()
		PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

		Call pnss_HideAndShow(FM_IRM13)

		PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
	End Sub
	Private Sub pnss_HideAndShow(ByRef showForm As System.Windows.Forms.Form)
		PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

		showForm.Show()
		' Close called from code also reports CloseReason.UserClosing, so closeBtn must be True
		' before Close; otherwise FormClosing would call pfss_UnloadMSG and cancel. Nothing
		' outside Load sets closeBtn back to False.
		closeBtn = True
		Me.Close()

		PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")

	End Sub

	Private Sub pnss_M5_Print()
		PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

		Dim wk_WHERE As String

		'■印刷処理
		'Ｗ_MTB01_VIEW_合計一覧の内容をもとに印刷対象を決定
		wk_WHERE = ""
		Dim i As Integer
		' Joins the ID cell of each selected row, in SelectedRows order, with commas. For example,
		' selected rows with IDs 3 and 7 give "3,7", which becomes the clause " Ｗ振込ＨＴTBL.ID in
		' (3,7) ".
		For i = 0 To odbg_Ichiran_IRM51.SelectedRows.Count - 1
			If wk_WHERE <> "" Then wk_WHERE = wk_WHERE & ","
			wk_WHERE = wk_WHERE & VB6.Format(odbg_Ichiran_IRM51.SelectedRows(i).Cells("ID").Value)
		Next i
		' With no row selected the list stays empty and pfss_IK2_Update is not called.
		If wk_WHERE <> "" Then
			wk_WHERE = " Ｗ振込ＨＴTBL.ID in (" & wk_WHERE & ") "

			Call cdz_IRM.pfss_IK2_Update(Me, wk_WHERE)
		End If

		PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
	End Sub
	Private Sub pnss_M5_Return()
		PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

		Call pnss_HideAndShow(FM_IRM06)

		' Runs after this form has been closed. It maps m_Edit back onto FM_IRM06's combo, the
		' reverse of the mapping in VisibleChanged: enabled gives index 1 and disabled gives index
		' 0, so FM_IRM06 gets back the mode it had when this screen appeared.
		If m_Edit.Enabled = True Then
			FM_IRM06.ocbo_How.SelectedIndex = 1
		Else
			FM_IRM06.ocbo_How.SelectedIndex = 0
		End If


		PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
	End Sub
	''=========================================================================
	''=VisibleChangedイベント
	''=========================================================================
	Private Sub FM_IRM07_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.VisibleChanged
		PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

		' Returns when the form is being hidden, or while Load is still setting up with
		' visibleEvent False. Both Visible changes made inside Load therefore skip the body below.
		If Not Me.Visible OrElse Not visibleEvent Then
			PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
			Return
		End If

		'------------------------------------------------------------------------------------------------
		' 機能：「ID」ﾌｨｰﾙﾄﾞの現在位置を読み込み
		'------------------------------------------------------------------------------------------------
		If vms_HelpFLG = 1 Then
			vms_HelpFLG = 0
			PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
			Return
		End If

		Me.odbg_Ichiran_IRM51.Refresh()

		' Takes the ID from the recordset's current record when there is one. At EOF, vgs_FileNO
		' keeps its previous value.
		If rec_Ichiran.EOF = False Then
			vgs_FileNO = rec_Ichiran.Fields("ID").Value
		End If

		' Index 0 of FM_IRM06's combo hides the detail toolbar button and disables the edit menu;
		' any other index shows the button and enables the menu.
		If FM_IRM06.ocbo_How.SelectedIndex = 0 Then
			ocsc_ToolButton(0).Visible = False
			m_Edit.Enabled = False
		Else
			ocsc_ToolButton(0).Visible = True
			m_Edit.Enabled = True
		End If

		' Moves the current cell to the first column of the current row. With no rows, CurrentRow
		' is Nothing and no cell is set.
		If Me.odbg_Ichiran_IRM51.CurrentRow IsNot Nothing Then
			Me.odbg_Ichiran_IRM51.CurrentCell = Me.odbg_Ichiran_IRM51.CurrentRow.Cells(0)
		End If

		If Me.Visible And visibleEvent Then
			'イベントが発生していた時のみ
			Dim enabled As Boolean = Me.Enabled

			' The form stays disabled while DoEvents drains the message queue, so clicks and keys
			' already queued are processed while the form cannot act on them. The saved Enabled
			' value is then put back.
			Me.Enabled = False
			System.Windows.Forms.Application.DoEvents()
			Me.Enabled = enabled
		End If
		Me.odbg_Ichiran_IRM51.Focus()

		PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")

	End Sub
	''=========================================================================
	''=　機能：画面ロード時の処理                                         　 =
	''=========================================================================
	Private Sub FM_IRM07_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

		Dim align As Integer
		Dim csql_Ichiran As String
		' Copies each column's data alignment to its header cell so the headings line up with the
		' values under them.
		For i As Integer = 0 To odbg_Ichiran_IRM51.ColumnCount - 1
			align = odbg_Ichiran_IRM51.Columns(i).DefaultCellStyle.Alignment
			odbg_Ichiran_IRM51.Columns(i).HeaderCell.Style.Alignment = CType(align, Windows.Forms.DataGridViewContentAlignment)
		Next

		' visibleEvent stays False until the end of Load, so the hide here and the show near the
		' end both reach VisibleChanged and return from it early.
		visibleEvent = False
		Me.Visible = False
		ocmd_GamenStatus(0) = ocmd_GamenStatus_0
		ocmd_GamenStatus(1) = ocmd_GamenStatus_1
		ocmd_GamenStatus(2) = ocmd_GamenStatus_2
		ocmd_GamenStatus(3) = ocmd_GamenStatus_3
		ocmd_GamenStatus(4) = ocmd_GamenStatus_4
		ocmd_GamenStatus(5) = ocmd_GamenStatus_5
		ocsc_ToolButton(0) = ocsc_ToolButton_0
		ocsc_ToolButton(1) = ocsc_ToolButton_1
		ocsc_ToolButton(2) = ocsc_ToolButton_2

		Call pfss_Magic(Me)

		vms_HelpFLG = 0

		csql_Ichiran = "SELECT DISTINCTROW "
		csql_Ichiran += "Ｗ振込ＨＴTBL.ID, "
		csql_Ichiran += "Ｗ振込ＨＴTBL.依頼人名カナ, "
		csql_Ichiran += "Ｗ振込ＨＴTBL.依頼人コード, "
		' Jet/Access functions build the date column from the first four characters of 取組日. For
		' example, "0305" gives Val 3 and Val 5, and the '@@' format pads each to two characters,
		' giving " 3/ 5".
		csql_Ichiran += "Format(Val(Left([取組日],2)),'@@') & '/' & Format(Val(Mid([取組日],3,2)),'@@') AS 振込日, "
		csql_Ichiran += "Ｗ振込ＨＴTBL.データ合計件数, "
		csql_Ichiran += "Ｗ振込ＨＴTBL.合計金額, "
		csql_Ichiran += "CS預金種目.内容 AS 科目 "
		csql_Ichiran += "FROM Ｗ振込ＨＴTBL "
		' The LEFT JOIN keeps header rows whose 預金種目 has no match in CS預金種目; for those rows 科目 is
		' Null.
		csql_Ichiran += "LEFT JOIN CS預金種目 "
		csql_Ichiran += "ON Ｗ振込ＨＴTBL.預金種目 = CS預金種目.コード "
		csql_Ichiran += "ORDER BY Ｗ振込ＨＴTBL.ID "

		rec_Ichiran = vgo_DB.Execute(csql_Ichiran)

		' The grid is bound through odat_Ichiran_IRM51, so grid rows follow the query's ORDER BY
		' ID.
		Me.odat_Ichiran_IRM51.DataSource = rec_Ichiran.DataSource

		' The send button (3) and the report button (5) are enabled only when their permission
		' string is exactly "1"; any other value disables them.
		If vgs_Sec_Soushin = "1" Then
			ocmd_GamenStatus(3).Enabled = True
		Else
			ocmd_GamenStatus(3).Enabled = False
		End If

		If vgs_Sec_Houkoku = "1" Then
			ocmd_GamenStatus(5).Enabled = True
		Else
			ocmd_GamenStatus(5).Enabled = False
		End If
		closeBtn = False
		Me.Visible = True
		visibleEvent = True
		PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
	End Sub
	'終了処理
	Private Sub FM_IRM07_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
		PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

		Dim Cancel As Boolean = eventArgs.Cancel
		Dim UnloadMode As System.Windows.Forms.CloseReason = eventArgs.CloseReason
		' Only a UserClosing close that pnss_HideAndShow did not start is cancelled, after
		' pfss_UnloadMSG runs; this covers the title-bar close and Alt+F4. Application.Exit and
		' other close reasons pass through.
		If Not closeBtn AndAlso UnloadMode = System.Windows.Forms.CloseReason.UserClosing Then
			Call pfss_UnloadMSG()
			Cancel = True
		End If
		eventArgs.Cancel = Cancel

		PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
	End Sub
	''=========================================================================
	''=　機能：終了処理                                                   　 =
	''=========================================================================
	Public Sub m_End_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles m_End.Click
		PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

		Call pnss_End()

		PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
	End Sub
	Public Sub m_M5_Meisai_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles m_M5_Meisai.Click
		PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

		Call pnss_M5_Meisai()

		PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
	End Sub
	Public Sub m_M5_Print_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles m_M5_Print.Click
		PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

		Call pnss_M5_Print()

		PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
	End Sub
	Public Sub m_M5_Return_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles m_M5_Return.Click
		PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

		Call pnss_M5_Return()

		PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
	End Sub

	Private Sub ocmd_GamenStatus_0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocmd_GamenStatus_0.Click
		PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
		Call ocmd_GamenStatus_Click(0)
		PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
	End Sub
	Private Sub ocmd_GamenStatus_1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocmd_GamenStatus_1.Click
		PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
		Call ocmd_GamenStatus_Click(1)
		PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
	End Sub
	Private Sub ocmd_GamenStatus_2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocmd_GamenStatus_2.Click
		PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
		Call ocmd_GamenStatus_Click(2)
		PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
	End Sub
	Private Sub ocmd_GamenStatus_3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocmd_GamenStatus_3.Click
		PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
		Call ocmd_GamenStatus_Click(3)
		PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
	End Sub
	Private Sub ocmd_GamenStatus_4_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocmd_GamenStatus_4.Click
		PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
		Call ocmd_GamenStatus_Click(4)
		PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
	End Sub
	Private Sub ocmd_GamenStatus_5_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocmd_GamenStatus_5.Click
		PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
		Call ocmd_GamenStatus_Click(5)
		PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
	End Sub
	''=========================================================================
	''=　機能：Frame(ID="ocmd_GamenStatus")用メソッド
	''=========================================================================
	Private Sub ocmd_GamenStatus_Click(ByRef vms_Index As Integer)
		PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

		' Indices 1, 2 and 4 have no branch, so those buttons do nothing here. Indices 0, 3 and 5
		' each close this form through pnss_HideAndShow.
		Select Case vms_Index
			'------------------------------------------------------------------------------------------------
			Case 0	' 振込不能情報
				Call pnss_GamenJoho()
				'------------------------------------------------------------------------------------------------
			Case 1	' 内容訂正
				'------------------------------------------------------------------------------------------------
			Case 2	' 確認
				'------------------------------------------------------------------------------------------------
			Case 3	' 送信
				Call pnss_GamenSoushin()
				'------------------------------------------------------------------------------------------------
			Case 4	' 照会
				'------------------------------------------------------------------------------------------------
			Case 5	' 合計報告
				Call pnss_GamenHoukoku()
		End Select

		PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
	End Sub
	''=========================================================================
	''=　機能：ツールバーボタンが押された時の処理
	''=========================================================================
	Private Sub ocsc_ToolButton_0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_ToolButton_0.Click
		PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
		Call ocsc_ToolButton_Click(0)
		PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
	End Sub
	Private Sub ocsc_ToolButton_1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_ToolButton_1.Click
		PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
		Call ocsc_ToolButton_Click(1)
		PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
	End Sub
	Private Sub ocsc_toolButton_2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_ToolButton_2.Click
		PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
		Call ocsc_ToolButton_Click(2)
		PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
	End Sub
	Private Sub ocsc_ToolButton_Click(ByRef vms_Index As Integer)
		PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

		' Indices 0 and 1 leave this screen through pnss_HideAndShow, while index 2 prints and
		' keeps the form open. Any other index does nothing.
		Select Case vms_Index
			'------------------------------------------------------------------------------------------------
			Case 0	' Button: 明細表示
				Call pnss_M5_Meisai()
				'------------------------------------------------------------------------------------------------
			Case 1	' Button: 前画面へ
				Call pnss_M5_Return()
				'------------------------------------------------------------------------------------------------
			Case 2	' Button: プリント
				Call pnss_M5_Print()
		End Select

		PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
	End Sub
	'ツールバーの【終了】ボタン
	Private Sub ocsc_ToolButton0_0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_ToolButton0_0.Click
		PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
		Call ocsc_ToolButton0_Click(0)
		PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
	End Sub
	'ツールバーの【終了】ボタン
	Private Sub ocsc_ToolButton0_Click(ByRef vms_Index As Integer)
		PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
		' Only index 0 is handled, and it ends the whole application through pnss_End.
		Select Case vms_Index
			Case 0
				Call pnss_End()
		End Select
		PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
	End Sub

	Private Sub odbg_Ichiran_IRM51_CellMouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles odbg_Ichiran_IRM51.CellMouseDown
		PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

		Select Case e.Button
			Case Windows.Forms.MouseButtons.Left
				' 左がクリックされた時の処理
			Case Windows.Forms.MouseButtons.Right
				' RowIndex is -1 on the column header, so right-clicking a header selects nothing.
				' A data row is marked selected, so pnss_M5_Print, which reads SelectedRows,
				' includes it.
				If e.RowIndex >= 0 Then
					odbg_Ichiran_IRM51.Rows(e.RowIndex).Selected = True
				End If
		End Select

		PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")

	End Sub

	Private Sub odbg_Ichiran_IRM51_RowEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles odbg_Ichiran_IRM51.RowEnter
		PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

		' Uses the grid row index directly as the recordset position, which holds while the grid
		' shows the rows in the recordset's ID order. vgs_FileNO then holds the ID of the row just
		' entered.
		odbg_Ichiran_IRM51.Rows(e.RowIndex).Selected = True
		rec_Ichiran.RecordPostion = e.RowIndex
		vgs_FileNO = odbg_Ichiran_IRM51.Rows(e.RowIndex).Cells("ID").Value

		PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
	End Sub
End Class
