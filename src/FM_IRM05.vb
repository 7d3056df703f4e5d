' Lists send headers whose 送信状態 is 2 in odbg_Ichiran_M4 and sends the selected ones.
' pnss_M4_Soushin checks both passwords and the cycle code, writes each selected header into the
' FSEND file through pffs_ChangeDBtoZEN, and hands that file to pffs_FileSend. After a successful
' send, pnss_処理状態更新 moves the headers to state 9, pnss_SyogoSet posts the state-9 headers with
' 預金種目 9, and pnss_StatusReset then moves every state-9 header and its data rows to 3, so that
' order must hold. rec_Ichiran backs the grid and is positioned by grid row index, and the two IRS
' flags let GridRequery skip its reload after a dialog returns.
Option Strict Off
Option Explicit On

Imports FTRLibrary.PCBank.FBWCommon.DB
Imports PCBank.FBWCommon
Imports PCBank.FBWCommon.RirekiLog

Friend Class FM_IRM05
	Inherits PCBank.FBWCommon.BaseForm
	Private vms_HelpFLG As Integer '// ヘルプ用フラグ
	''' <summary>
	''' Set to 1 just before FM_IRS11 is shown. The next GridRequery clears it and returns without
	''' reloading, so the grid and the typed passwords survive the detail dialog.
	''' </summary>
	Private vms_IRS41FLG As Integer '// 画面左上の「照会」ボタン表示制御/振込不能情報照会フラグ
	''' <summary>
	''' Set to 1 just before the completion dialog FM_IRS12 after a send. The next GridRequery then
	''' only runs pnss_ReturnIRS42 and clears the flag, instead of reloading.
	''' </summary>
	Private vms_IRS42FLG As Integer '// IRS42制御フラグ／IRS42取消し用フラグ
	
	Private ocmd_GamenStatus(6) As Button
	Private ocsc_ToolButton(2) As Button
	
	''' <summary>
	''' Backs the grid. RowEnter and pnss_M4_Soushin move RecordPostion to a grid row index, so they
	''' rely on the grid rows keeping the recordset's order.
	''' </summary>
	Dim rec_Ichiran As Recordset
	
	''' <summary>
	''' Stays False while Load is still setting up, so the Visible changes made there do not trigger
	''' a grid reload.
	''' </summary>
	Private visibleEvent As Boolean '// VisibleChangedイベント発生フラグ
	
	''' <summary>
	''' Set only by pnss_HideAndShow right before Close, so FormClosing can tell a screen switch
	''' from the user closing the window.
	''' </summary>
	Private closeBtn As Boolean '// ×ボタン押下済フラグ
	
	Dim RirekiInfo As strRirekiInfo
	
	
	''' <summary>
	''' Reloads the grid each time the form becomes visible once Load has finished. Hiding the form,
	''' and the visibility changes made inside Load, are ignored.
	''' </summary>
	Private Sub FM_IRM05_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
		TraceLog.InfoLog(vgs_UserID, "開始")
		
		If Not Visible Then
			TraceLog.InfoLog(vgs_UserID, "終了")
			Exit Sub
		End If
		If visibleEvent = False Then
			TraceLog.InfoLog(vgs_UserID, "終了")
			Exit Sub
		End If
		GridRequery()
		
		TraceLog.InfoLog(vgs_UserID, "終了")
	End Sub
	
	''' <summary>
	''' Returns early when one of the dialog flags is set. Otherwise it clears the passwords and
	''' center labels, reloads rec_Ichiran, and shows or hides the tool buttons and menu items
	''' depending on whether any header is waiting. With an empty list, neither send nor detail can
	''' be started.
	''' </summary>
	Private Sub GridRequery()
		
		TraceLog.DebugLog(vgs_UserID, "開始")
		
		If vms_IRS41FLG = 1 Then
			vms_IRS41FLG = 0
			TraceLog.DebugLog(vgs_UserID, "終了")
			Exit Sub
		End If
		
		'// 振込依頼書代理発行（IRS42）からの戻
		If vms_IRS42FLG = 1 Then
			pnss_ReturnIRS42()
			vms_IRS42FLG = 0
			TraceLog.DebugLog(vgs_UserID, "終了")
			Exit Sub
		End If
		
		'画面情報クリア
		otxt_TsuushinPass.Text = ""
		otxt_SoushinPass.Text = ""
		
		olbl_BankCenterCD.Text = ""
		olbl_MeCenterCD.Text = ""
		olbl_TelNo.Text = ""
		
		'一覧データセット
		Call pnss_出金口座一覧()
		
		Dim i As Integer
		'一覧データなしの時
		If rec_Ichiran.RecordCount = 0 Then
			' Both tool buttons (indices 0 and 1) are hidden when the list is empty and visible
			' otherwise.
			For i = 0 To 2 - 1
				ocsc_ToolButton(i).Visible = False
			Next 
			Me.m_M4_Send.Enabled = False
			Me.m_M4_Syousai.Enabled = False
		Else
			For i = 0 To 2 - 1
				ocsc_ToolButton(i).Visible = True
			Next 
			Me.m_M4_Send.Enabled = True
			Me.m_M4_Syousai.Enabled = True
		End If
		
		' DoEvents runs pending messages first, so a RowEnter raised by the new data can fill the
		' 通信 password before the focus choice below. An empty 通信 password gets focus; otherwise
		' focus goes to the 送信 password.
		Application.DoEvents()
		If Trim(otxt_TsuushinPass.Text) = "" Then
			otxt_TsuushinPass.Focus()
		Else
			otxt_SoushinPass.Focus()
		End If
		
		TraceLog.DebugLog(vgs_UserID, "終了")
	End Sub
	
	Private Sub FM_IRM05_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		
		TraceLog.InfoLog(vgs_UserID, "開始")
		
		Dim vmlHorzAlignment As Integer
		Dim vmlCol As Integer
		
		' Copies each column's cell alignment to its header cell, so headers line up with their
		' data.
		For vmlCol = 0 To odbg_Ichiran_M4.ColumnCount - 1
			vmlHorzAlignment = odbg_Ichiran_M4.Columns(vmlCol).DefaultCellStyle.Alignment
			odbg_Ichiran_M4.Columns(vmlCol).HeaderCell.Style.Alignment = vmlHorzAlignment
		Next 
		
		' Both Visible changes below happen while this is False, so VisibleChanged returns without
		' reloading for them. Setting it True at the end lets later visibility changes reload the
		' grid.
		visibleEvent = False
		
		Visible = False
		
		ocmd_GamenStatus(0) = ocmd_GamenStatus_0
		ocmd_GamenStatus(1) = ocmd_GamenStatus_1
		ocmd_GamenStatus(2) = ocmd_GamenStatus_2
		ocmd_GamenStatus(3) = ocmd_GamenStatus_3
		ocmd_GamenStatus(4) = ocmd_GamenStatus_4
		ocmd_GamenStatus(5) = ocmd_GamenStatus_5
		
		ocsc_ToolButton(0) = ocsc_ToolButton_0
		ocsc_ToolButton(1) = ocsc_ToolButton_1
		
		Call pfss_Magic(Me)
		vms_HelpFLG = 0 '// ヘルプ用フラグ
		vms_IRS41FLG = 0
		vms_IRS42FLG = 0
		' The 照会 (index 4) and 合計報告 (index 5) screen buttons are enabled only when their matching
		' global is exactly "1"; any other value disables them.
		If vgs_Sec_Syoukai = "1" Then
			ocmd_GamenStatus(4).Enabled = True
		Else
			ocmd_GamenStatus(4).Enabled = False
		End If
		If vgs_Sec_Houkoku = "1" Then
			ocmd_GamenStatus(5).Enabled = True
		Else
			ocmd_GamenStatus(5).Enabled = False
		End If
		
		closeBtn = False
		
		Visible = True
		
		visibleEvent = True
		
		TraceLog.InfoLog(vgs_UserID, "終了")
		
	End Sub
	
	Private Sub FM_IRM05_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
		
		TraceLog.InfoLog(vgs_UserID, "開始")
		
		Dim Cancel As Boolean = eventArgs.Cancel
		Dim UnloadMode As System.Windows.Forms.CloseReason = eventArgs.CloseReason
		
		' A close the user starts from the window (UserClosing) is cancelled and pfss_UnloadMSG is
		' shown instead, unless a screen switch set closeBtn first. Closes for other reasons, such
		' as Application.Exit in pnss_End, pass through.
		If closeBtn = False And UnloadMode = System.Windows.Forms.CloseReason.UserClosing Then
			pfss_UnloadMSG()
			Cancel = True
		End If
		
		eventArgs.Cancel = Cancel
		
		TraceLog.InfoLog(vgs_UserID, "終了")
		
	End Sub
	
	''' <summary>
	''' Loads the headers whose 送信状態 is 2 into rec_Ichiran and binds the grid to it. Because of the
	''' inner joins, a header appears only if its 送信状態, 預金種目 and 銀行センター確認コード each match a row in
	''' CS送信状態, CSらくらく科目 and 通信情報TBL.
	''' </summary>
	Private Sub pnss_出金口座一覧()
		
		TraceLog.DebugLog(vgs_UserID, "開始")
		
		Dim Sql As String
		Dim vmlOyakudaterec As Recordset
		
		'SQL作成
		Sql = "SELECT 送信HEAD_ID, 仕向銀行コード, 仕向銀行名カナ, 仕向支店コード, 仕向支店名カナ, "
		Sql = Sql & "CSらくらく科目.内容 AS 科目, format(口座番号) as 口座, 依頼人名カナ, 依頼人コード, ファイル内容, "
		' 振込 is month and day, each formatted with "@@" to two characters, so month 3 and day 15
		' give " 3/15" with space padding.
		Sql = Sql & "Format(Format([取組日],""m""),""@@"") & ""/"" & Format(Format([取組日],""d""),""@@"") AS 振込, "
		Sql = Sql & "送信件数, 合計金額, CS送信状態.内容 AS 状態, 送信状態, "
		Sql = Sql & "総振らくらく送信ヘッダ.銀行センター確認コード, 当方センター確認コード "
		Sql = Sql & "from (((総振らくらく送信ヘッダ "
		Sql = Sql & "INNER JOIN CS送信状態 ON 総振らくらく送信ヘッダ.送信状態 = CS送信状態.コード) "
		Sql = Sql & "INNER JOIN CSらくらく科目 ON 総振らくらく送信ヘッダ.預金種目 = CSらくらく科目.コード) "
		Sql = Sql & "INNER JOIN 通信情報TBL ON 総振らくらく送信ヘッダ.銀行センター確認コード = 通信情報TBL.銀行センター確認コード) "
		Sql = Sql & "where 送信状態 = 2"
		
		rec_Ichiran = vgo_IRDB.Execute(Sql)
		
		'// 振込不能表示データセット
		odat_Ichiran_M4.DataSource = rec_Ichiran.DataSource
		
		TraceLog.DebugLog(vgs_UserID, "終了")
	End Sub
	
	''' <summary>
	''' Shows the target form before closing this one. closeBtn is set first so FormClosing lets the
	''' close through without asking.
	''' </summary>
	Private Sub pnss_HideAndShow(ByRef showForm As Form)
		
		TraceLog.DebugLog(vgs_UserID, "開始")
		
		showForm.Show()
		
		closeBtn = True
		
		Close()
		
		TraceLog.DebugLog(vgs_UserID, "終了")
		
	End Sub
	
	
	''' <summary>
	''' Sets 送信状態 to 9 on the header of every selected row, with one transaction per row. Errors
	''' jump to L0, which stores Err.Number in vmlDBError and resumes at the next statement, so the
	''' check after Update sees the failure. A failure rolls back that row, shows message
	''' 2060 and the loop goes on with the next row. Rows updated without error stay committed.
	''' </summary>
	Private Sub pnss_処理状態更新()
		
		TraceLog.DebugLog(vgs_UserID, "開始")
		
		On Error GoTo L0
		Dim sql As String
		Dim HeadId As Integer
		
		Dim vmlDBError As Integer
		Dim vmlRet As Integer
		vmlDBError = 0
		
		Dim UpdRs As Recordset
		With Me.odbg_Ichiran_M4
			' Works per selected grid row, looking each header up again by 送信HEAD_ID. A header
			' that is no longer found is skipped without a message.
			For vmlRet = 0 To CShort(.SelectedRows.Count) - 1
				HeadId = CInt(.SelectedRows(vmlRet).Cells("送信HEAD_ID").Value)
				
				sql = "SELECT * "
				sql = sql & " FROM 総振らくらく送信ヘッダ"
				sql = sql & " WHERE 送信HEAD_ID = " & CStr(HeadId)
				
				UpdRs = vgo_IRDB.Execute(sql)
				
				If UpdRs.EOF = False Then
					vgo_IRDB.BeginTrans()
					UpdRs.Fields("送信状態").Value = 9 '// 照会済み
					UpdRs.Update()
					If vmlDBError <> 0 Then
						'// エラー発生
						vgo_IRDB.RollbackTrans()
						Call MessageService.DispMsg(2060, New String() {CStr(vmlDBError), CStr(HeadId)})
						vmlDBError = 0
						Err.Clear()
					Else
						vgo_IRDB.CommitTrans()
					End If
				End If
				
			Next 
		End With
		
		TraceLog.DebugLog(vgs_UserID, "終了")
		Exit Sub
		
L0: 
		TraceLog.ErrorLog(vgs_UserID, Err.Description)
		vmlDBError = Err.Number
		Resume Next
		
		TraceLog.DebugLog(vgs_UserID, "終了")
		
	End Sub
	
	''' <summary>
	''' Runs instead of a reload after the completion dialog. rec_Ichiran was requeried beforehand,
	''' so when no state-2 header remains, the tool buttons and menu items are turned off and the
	''' center labels cleared. When headers remain, the screen is left as it is.
	''' </summary>
	Private Sub pnss_ReturnIRS42()
		
		TraceLog.DebugLog(vgs_UserID, "開始")
		
		If rec_Ichiran.RecordCount = 0 Then
			Dim i As Integer
			For i = 0 To 1
				ocsc_ToolButton(i).Visible = False
			Next 
			
			m_M4_Send.Enabled = False
			m_M4_Syousai.Enabled = False
			
			olbl_BankCenterCD.Text = ""
			olbl_MeCenterCD.Text = ""
			olbl_TelNo.Text = ""
		End If
		
		TraceLog.DebugLog(vgs_UserID, "終了")
		
	End Sub
	
	
	''' <summary>
	''' Returns 1 after message 7107 when the selected rows do not all share the same 仕向銀行コード,
	''' 銀行センター確認コード and 当方センター確認コード; otherwise returns 0. Each row is compared with the one before
	''' it, so a mismatch anywhere is caught: codes A, A, B fail at the third row. With no row
	''' selected it returns 0, and the caller checks the count separately.
	''' </summary>
	Private Function pnfs_RecordSelect() As Integer
		
		TraceLog.DebugLog(vgs_UserID, "開始")
		
		Dim CenterCode As String
		Dim CenterCode1 As String
		Dim CenterCode2 As String
		
		Dim row As DataGridViewRow
		Dim intRowIndex As Integer
		
		With Me.odbg_Ichiran_M4
			
			For intRowIndex = 0 To .SelectedRows.Count - 1
				
				row = .SelectedRows(intRowIndex)
				
				If intRowIndex = 0 Then
					CenterCode = CStr(row.Cells("仕向銀行コード").Value)
					CenterCode1 = CStr(row.Cells("銀行センター確認コード").Value)
					' Appending "" turns a null 当方センター確認コード into an empty string, so rows with a
					' null code and rows with an empty code compare equal.
					CenterCode2 = CStr(row.Cells("当方センター確認コード").Value & "")
				Else
					If CenterCode <> row.Cells("仕向銀行コード").Value Or CenterCode1 <> row.Cells("銀行センター確認コード").Value Or CenterCode2 <> row.Cells("当方センター確認コード").Value & "" Then
						Call pfss_ErrMsg(7107)
						
						pnfs_RecordSelect = 1
						TraceLog.DebugLog(vgs_UserID, "終了")
						Exit Function
					Else
						CenterCode = CStr(row.Cells("仕向銀行コード").Value)
						CenterCode1 = CStr(row.Cells("銀行センター確認コード").Value)
						CenterCode2 = CStr(row.Cells("当方センター確認コード").Value & "")
					End If
				End If
				
			Next intRowIndex
			
		End With
		
		pnfs_RecordSelect = 0
		
		TraceLog.DebugLog(vgs_UserID, "終了")
		
	End Function
	
	Private Sub pnss_GamenHoukoku()
		
		TraceLog.DebugLog(vgs_UserID, "開始")
		
		pnss_HideAndShow(FM_IRM08)
		
		TraceLog.DebugLog(vgs_UserID, "終了")
		
	End Sub
	
	Private Sub pnss_GamenJoho()
		
		TraceLog.DebugLog(vgs_UserID, "開始")
		
		FM_IRM01.Enabled = True
		
		pnss_HideAndShow(FM_IRM01)
		
		TraceLog.DebugLog(vgs_UserID, "終了")
		
	End Sub
	
	Private Sub pnss_GamenSyoukai()
		
		TraceLog.DebugLog(vgs_UserID, "開始")
		
		pnss_HideAndShow(FM_IRM06)
		
		TraceLog.DebugLog(vgs_UserID, "終了")
		
	End Sub
	
	Public Sub m_End_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) _
        Handles m_End.Click
		
		TraceLog.InfoLog(vgs_UserID, "開始")
		
		Call pnss_End()
		
		TraceLog.InfoLog(vgs_UserID, "終了")
		
	End Sub
	
	''' <summary>
	''' The form and both tool buttons stay disabled for the whole send, so a second click cannot
	''' start another one. They are re-enabled when pnss_M4_Soushin returns by any path.
	''' </summary>
	Public Sub m_M4_Send_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) _
        Handles m_M4_Send.Click
		
		TraceLog.InfoLog(vgs_UserID, "開始")
		
		Me.ocsc_ToolButton_0.Enabled = False
		Me.ocsc_ToolButton_1.Enabled = False
		Me.Enabled = False
		
		Call pnss_M4_Soushin()
		
		Me.Enabled = True
		Me.ocsc_ToolButton_1.Enabled = True
		Me.ocsc_ToolButton_0.Enabled = True
		
		TraceLog.InfoLog(vgs_UserID, "終了")
		
	End Sub
	
	Public Sub m_M4_Syousai_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) _
        Handles m_M4_Syousai.Click
		
		TraceLog.InfoLog(vgs_UserID, "開始")
		
		Call pnss_M4_Syousai()
		
		TraceLog.InfoLog(vgs_UserID, "終了")
		
	End Sub
	
	Private Sub ocmd_GamenStatus_0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) _
        Handles ocmd_GamenStatus_0.Click
		
		TraceLog.InfoLog(vgs_UserID, "開始")
		
		Dim Index As Integer = 0
		Call ocmd_GamenStatus_Click(Index)
		
		TraceLog.InfoLog(vgs_UserID, "終了")
		
	End Sub
	
	Private Sub ocmd_GamenStatus_1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) _
        Handles ocmd_GamenStatus_1.Click
		
		TraceLog.InfoLog(vgs_UserID, "開始")
		
		Dim Index As Integer = 1
		Call ocmd_GamenStatus_Click(Index)
		
		TraceLog.InfoLog(vgs_UserID, "終了")
		
	End Sub
	
	Private Sub ocmd_GamenStatus_2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) _
        Handles ocmd_GamenStatus_2.Click
		
		TraceLog.InfoLog(vgs_UserID, "開始")
		
		Dim Index As Integer = 2
		Call ocmd_GamenStatus_Click(Index)
		
		TraceLog.InfoLog(vgs_UserID, "終了")
		
	End Sub
	
	Private Sub ocmd_GamenStatus_3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) _
        Handles ocmd_GamenStatus_3.Click
		
		TraceLog.InfoLog(vgs_UserID, "開始")
		
		Dim Index As Integer = 3
		Call ocmd_GamenStatus_Click(Index)
		
		TraceLog.InfoLog(vgs_UserID, "終了")
		
	End Sub
	
	Private Sub ocmd_GamenStatus_4_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) _
        Handles ocmd_GamenStatus_4.Click
		
		TraceLog.InfoLog(vgs_UserID, "開始")
		
		Dim Index As Integer = 4
		Call ocmd_GamenStatus_Click(Index)
		
		TraceLog.InfoLog(vgs_UserID, "終了")
		
	End Sub
	
	Private Sub ocmd_GamenStatus_5_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) _
        Handles ocmd_GamenStatus_5.Click
		
		TraceLog.InfoLog(vgs_UserID, "開始")
		
		Dim Index As Integer = 5
		Call ocmd_GamenStatus_Click(Index)
		
		TraceLog.InfoLog(vgs_UserID, "終了")
		
	End Sub
	
	''' <summary>
	''' Screen buttons 1 to 3 do nothing here. Buttons 0, 4 and 5 switch to FM_IRM01, FM_IRM06 and
	''' FM_IRM08 through pnss_HideAndShow, which closes this form.
	''' </summary>
	Private Sub ocmd_GamenStatus_Click(ByRef vms_I As Integer)
		
		TraceLog.DebugLog(vgs_UserID, "開始")
		
		
		Select Case vms_I
			Case 0 '// 振込不能情報
				Call pnss_GamenJoho()
				
			Case 1 '// 内容訂正
				
			Case 2 '// 確認
				
			Case 3 '// 送信
				
			Case 4 '// 照会
				Call pnss_GamenSyoukai()
				
			Case 5 '// 合計報告
				Call pnss_GamenHoukoku()
				
		End Select
		
		TraceLog.DebugLog(vgs_UserID, "終了")
		
	End Sub
	
	Private Sub ocsc_ToolButton0_0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) _
        Handles ocsc_ToolButton0_0.Click
		
		TraceLog.InfoLog(vgs_UserID, "開始")
		
		Dim Index As Integer = 0
		Call ocsc_ToolButton0_Click(Index)
		
		TraceLog.InfoLog(vgs_UserID, "終了")
		
	End Sub
	
	''' <summary>
	''' Only index 0 has an action, which ends the application.
	''' </summary>
	Private Sub ocsc_ToolButton0_Click(ByRef Index As Integer)
		
		TraceLog.DebugLog(vgs_UserID, "開始")
		
		Dim KeyAscii As Integer = Index
		If KeyAscii = 0 Then
			pnss_End()
		End If
		
		TraceLog.DebugLog(vgs_UserID, "終了")
		
	End Sub
	
	''' <summary>
	''' Runs pfss_AutoBackUp before Application.Exit, so the backup happens on every exit taken
	''' through this routine.
	''' </summary>
	Private Sub pnss_End()
		
		TraceLog.DebugLog(vgs_UserID, "開始")
		Call pfss_AutoBackUp()
		TraceLog.DebugLog(vgs_UserID, "終了")
		
		System.Windows.Forms.Application.Exit()
		
		TraceLog.DebugLog(vgs_UserID, "終了")
		
	End Sub
	
	''' <summary>
	''' Any failed check exits before FSEND is touched. A file-write failure exits with FSEND partly
	''' built. A failed send writes at most a history record. Header states change only after
	''' pffs_FileSend returns 0.
	''' </summary>
	Private Sub pnss_M4_Soushin()
		
		TraceLog.DebugLog(vgs_UserID, "開始")
		
		odbg_Ichiran_M4.Focus()
		
		Dim Send As Send_Global
		Dim vmlRet As Integer
		Dim strFilePass As String
		
		Dim lngSelectCount As Integer
		Dim i As Integer
		Dim CenterCodeKakunin As String
		Dim CenterCodeTouho As String
		'UPGRADE_WARNING: オブジェクト Info の既定プロパティを解決できませんでした。詳細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'をクリックしてください。
		Dim vmlInfoDBZEN As InfoDBZEN
		Dim lngFfile As Integer
		Dim row As DataGridViewRow
		
		' The history record starts with the time, user and operation; the result and totals are
		' filled in later, depending on how the send ends.
		With RirekiInfo
			.UseDateTime = Now
			.UserID = vgs_UserID
			.ProgramID = "FM_IRM05"
			.OperateID = "120"
		End With
		
		If pffs_CheackTusin(otxt_TsuushinPass.Text, True) = False Then
			otxt_TsuushinPass.Select()
			TraceLog.DebugLog(vgs_UserID, "終了")
			Exit Sub
		End If
		
		If pffs_CheackSosin(otxt_SoushinPass.Text, True) = False Then
			otxt_SoushinPass.Select()
			TraceLog.DebugLog(vgs_UserID, "終了")
			Exit Sub
		End If
		
		'サイクルコード
		'全角チェック
		If pffs_CheckZenkaku(otxt_CycleCD.Text) = 1 Then
			otxt_CycleCD.Select()
			TraceLog.DebugLog(vgs_UserID, "終了")
			Exit Sub
		End If
		
		' The cycle code must be exactly two characters, numeric and within 0 to 99: "05" passes,
		' "5" fails on length and "5a" fails as non-numeric, each with message 7041.
		If Len(otxt_CycleCD.Text) <> 2 Then
			Call pfss_ErrMsg(7041)
			otxt_CycleCD.Select()
			TraceLog.DebugLog(vgs_UserID, "終了")
			Exit Sub
		Else
			If IsNumeric(otxt_CycleCD.Text) = True Then
				If Val(otxt_CycleCD.Text) < 0 Or Val(otxt_CycleCD.Text) > 99 Then
					Call pfss_ErrMsg(7041)
					otxt_CycleCD.Select()
					TraceLog.DebugLog(vgs_UserID, "終了")
					Exit Sub
				End If
			Else
				Call pfss_ErrMsg(7041)
				otxt_CycleCD.Select()
				TraceLog.DebugLog(vgs_UserID, "終了")
				Exit Sub
			End If
		End If
		
		' The selected rows must share their center codes, because one send carries a single pair
		' of codes, taken from the first selected row below.
		vmlRet = pnfs_RecordSelect()
		If vmlRet = 1 Then
			TraceLog.DebugLog(vgs_UserID, "終了")
			Exit Sub
		End If
		
		lngSelectCount = Me.odbg_Ichiran_M4.SelectedRows.Count
		
		If Not (lngSelectCount > 0) Then
			Call pfss_ErrMsg(7016)
			TraceLog.DebugLog(vgs_UserID, "終了")
			Exit Sub
		End If
		
		'銀行側センターコード設定
		rec_Ichiran.RecordPostion = odbg_Ichiran_M4.SelectedRows(0).Index
		' rec_Ichiran is positioned at the grid index of the first selected row. After
		' pnfs_RecordSelect, the codes read here hold for every selected row.
		CenterCodeKakunin = rec_Ichiran.Fields("銀行センター確認コード").Value
		CenterCodeTouho = rec_Ichiran.Fields("当方センター確認コード").Value & ""
		
		With vmlInfoDBZEN
			.DBName = vgs_DBName
			.Syubetu = 21
			.fileName = vgs_Path & "FSEND"
			.RecSize = 120
			.flgCRLF = 1
			.flgEOF = 1
		End With
		' Opening FSEND for Output and closing it at once leaves an empty file, so
		' pffs_ChangeDBtoZEN starts without an earlier send's data.
		lngFfile = FreeFile
		FileOpen(lngFfile, vmlInfoDBZEN.fileName, OpenMode.Output, OpenAccess.Default, OpenShare.Default, -1)
		FileClose(lngFfile)
		
		' Densou_JOHO is sized to the count and filled from index 1, so index 0 stays unused;
		' three rows fill indices 1 to 3.
		ReDim Densou_JOHO(lngSelectCount)
		
		For i = 0 To lngSelectCount - 1
			
			row = odbg_Ichiran_M4.SelectedRows(i)
			
			vmlInfoDBZEN.DBfno = CInt(row.Cells("送信HEAD_ID").Value)
			
			Densou_JOHO(i + 1).Shiten_Name = CStr(row.Cells("仕向支店名カナ").Value)
			
			' The second argument is 1 for every row but the last and 2 for the last row. With one
			' selected row, only the last-row call is made.
			If i = lngSelectCount - 1 Then
				'最後のレコードの場合、ファイルをクローズする
				vmlRet = pffs_ChangeDBtoZEN(vmlInfoDBZEN, 2, 1, strFilePass, RirekiInfo)
			Else
				vmlRet = pffs_ChangeDBtoZEN(vmlInfoDBZEN, 1, 1, strFilePass, RirekiInfo)
			End If
			' A result above 1000 aborts with message 5999 before any send or status change; FSEND
			' keeps the rows already written.
			If vmlRet > 1000 Then
				'データファイルエラー'
				Call pfss_ErrMsg(5999)
				TraceLog.DebugLog(vgs_UserID, "終了")
				Exit Sub
			End If
			
		Next 
		
		' With one row, the history carries its 振込, count, amount and a comma-joined key list,
		' read from rec_Ichiran, which is still positioned at that row. With several rows only the
		' count goes in, for example "3件確定" for three rows.
		If lngSelectCount = 1 Then
			With RirekiInfo
				.FurikomiDate = rec_Ichiran.Fields("振込").Value
				.TotalCount = rec_Ichiran.Fields("送信件数").Value
				.TotalValue = rec_Ichiran.Fields("合計金額").Value
				.OtherInfo = rec_Ichiran.Fields("仕向銀行コード").Value & "," & rec_Ichiran.Fields("仕向支店コード").Value & "," & rec_Ichiran.Fields("科目").Value & "," & rec_Ichiran.Fields("口座").Value & "," & rec_Ichiran.Fields("依頼人コード").Value
			End With
		End If
		If lngSelectCount > 1 Then
			With RirekiInfo
				.FurikomiDate = Nothing
				.TotalCount = 0
				.TotalValue = Nothing
				.OtherInfo = lngSelectCount & "件確定"
			End With
		End If
		
		'// 通信依頼(IRS42)
		Send.ServiceNum = 211 '総振らくらく
		Send.CenterCode1 = CenterCodeKakunin.ToCharArray
		If Trim(CenterCodeTouho) = "" Then
			Send.CenterCode2 = "00000000000000".ToCharArray
		Else
			Send.CenterCode2 = CenterCodeTouho.ToCharArray
		End If
		Send.PassWord1 = otxt_TsuushinPass.Text
		Send.PassWord2 = otxt_SoushinPass.Text
		Send.CycleCode = otxt_CycleCD.Text.ToCharArray
		Send.SendProc = 0 ' 即時送信
		Send.ItakuCode = "".ToCharArray
		System.Windows.Forms.Application.DoEvents()
		'// ファイル送信
		vmlRet = pffs_FileSend(Me, Send)
		' 0 means success. A result of 1 re-enables and selects tool button 0 and returns without
		' a history record. Any other result records ResultID "9". Every nonzero result returns
		' before any header state changes.
		If vmlRet <> 0 Then '// 戻り値が正常終了以外
			If vmlRet <> 1 Then
				'通信履歴情報出力（validロジック# 018）
				RirekiInfo.ResultID = "9"
				pfss_RirekiJoho(RirekiInfo)
			Else
				'転送パスワード違い 4度目
				ocsc_ToolButton_0.Enabled = True
				ocsc_ToolButton_0.Select()
				odbg_Ichiran_M4.Select()
			End If
			TraceLog.DebugLog(vgs_UserID, "終了")
			Exit Sub
		End If
		
		'通信履歴情報出力（validロジック# 018）
		
		RirekiInfo.UseDateTime = Now
		' The timestamp is refreshed so the success record carries the time the send ended rather
		' than when it began.
		RirekiInfo.ResultID = "0"
		pfss_RirekiJoho(RirekiInfo)
		
		System.Windows.Forms.Application.DoEvents()
		
		Me.Activate()
		
		'2007/1/15確認依頼からコピー
		'// 処理状態更新
		Call pnss_処理状態更新()
		
		'照会済の初期金額、初期残高から出金を行う
		Call pnss_SyogoSet()
		
		'// 完了画面(IRS12)表示
		vms_IRS42FLG = 1
		FM_IRS12.ShowDialog()
		
		' Requerying before GridRequery lets pnss_ReturnIRS42 count only the headers still in
		' state 2, now that the sent ones are in state 9.
		rec_Ichiran.Requery()
		
		' 画面更新
		Call GridRequery()
		
		' Must run after pnss_SyogoSet, which finds its headers only while they are still in state
		' 9.
		Call pnss_StatusReset()
		
		otxt_TsuushinPass.Text = ""
		otxt_SoushinPass.Text = ""
		otxt_CycleCD.Text = "01"
		
		otxt_TsuushinPass.Focus()
		
		rec_Ichiran.Requery()
		
		TraceLog.DebugLog(vgs_UserID, "終了")
		
	End Sub
	
	
	''' <summary>
	''' Moves every header in state 9 to 3, stamping 送信日 with the current time. It then moves the
	''' header's 総振らくらくデータ rows to 3, with 振込日 set to the header's 取組日. The two updates use separate
	''' transactions, so a header update can commit while its data update rolls back. Errors jump to
	''' L0, which records Err.Number and resumes, so each check below sees a failure of the
	''' statement before it.
	''' </summary>
	Private Sub pnss_StatusReset()
		
		TraceLog.DebugLog(vgs_UserID, "開始")
		
		On Error GoTo L0
		Dim strSQL As String
		Dim udtRs As Recordset
		Dim HeadId As Integer
		
		Dim vmlDBError As Integer
		Dim vmlRet As Integer
		vmlDBError = 0
		
		Dim putErrFLG As Boolean
		Dim addRow As Boolean
		
		strSQL = "select * from 総振らくらく送信ヘッダ WHERE 送信状態 = 9"
		
		udtRs = vgo_IRDB.Execute(strSQL)
		
		With udtRs
			Do Until .EOF
				
				vgo_IRDB.BeginTrans()
				
				HeadId = udtRs.Fields("送信HEAD_ID").Value
				
				'総振らくらく送信ヘッダ更新
				'振込不能表示データ更新
				strSQL = ""
				strSQL = strSQL & " UPDATE 総振らくらく送信ヘッダ "
				strSQL = strSQL & " SET"
				strSQL = strSQL & "   送信状態 = 3 "
				strSQL = strSQL & "  ,送信日   =#" & Now & "#"
				strSQL = strSQL & " WHERE 送信HEAD_ID = " & CStr(HeadId)
				
				vgo_IRDB.ExecuteNonQuery(strSQL, True)
				
				If vmlDBError <> 0 Then
					'// エラー発生
					vgo_IRDB.RollbackTrans()
					' Message 2060 names the error number and the header. The data-row failure
					' below uses 2240, with an empty second value.
					vmlRet = MessageService.DispMsg(2060, New String() {CStr(vmlDBError), CStr(HeadId)})
					
					vmlDBError = 0
					Err.Clear()
				Else
					vgo_IRDB.CommitTrans()
				End If
				
				vmlDBError = 0
				'UPGRADE_WARNING: True=-1、False=0 という定数に変更されました。定数に対する差分をチェックする必要があります。 このステートメントは、デフォルト以外のプロパティやメソッドがある場合に適切 に解析されない可能性がある、コードを含む場合があります。詳細は、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="2EED02CB-5C0E-4DC1-AE94-4FAA3A30F51A"'をクリックしてください。
				addRow = True
				
				'振込不能情報データ更新
				vgo_IRDB.BeginTrans()
				
				strSQL = ""
				strSQL = strSQL & " UPDATE 総振らくらくデータ "
				strSQL = strSQL & " SET"
				strSQL = strSQL & "   送信状態 = 3 "
				strSQL = strSQL & "  ,振込日   =#" & udtRs.Fields("取組日").Value & "#"
				strSQL = strSQL & " WHERE 送信HEAD_ID = " & udtRs.Fields("送信HEAD_ID").Value
				
				vgo_IRDB.ExecuteNonQuery(strSQL, True)
				
				If vmlDBError <> 0 Then
					'// エラー発生
					vgo_IRDB.RollbackTrans()
					If addRow = True Then
						Call MessageService.DispMsg(2240, New String() {CStr(vmlDBError), ""})
					End If
					vmlDBError = 0
					Err.Clear()
					'UPGRADE_WARNING: False=0 に変更されました。定数に対する差分をチェックする必要があります。 このステートメントは、デフォルト以外のプロパティやメソッドがある場合に適切 に解析されない可能性がある、コードを含む場合があります。詳細は、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="028C479F-DBE7-4E42-A2DD-2466D12DFD7E"'をクリックしてください。
					addRow = False
				Else
					vgo_IRDB.CommitTrans()
				End If
				
				.MoveNext()
				
			Loop 
			.Close()
		End With
		
		TraceLog.DebugLog(vgs_UserID, "終了")
		Exit Sub
		
L0: 
		TraceLog.ErrorLog(vgs_UserID, Err.Description)
		vmlDBError = Err.Number
		Resume Next
		
		TraceLog.DebugLog(vgs_UserID, "終了")
		
	End Sub
	
	''' <summary>
	''' More than one selected row stops with message 7018. Zero or one selected row opens FM_IRS11
	''' modally, and because vms_IRS41FLG is set, the following GridRequery only clears the flag.
	''' </summary>
	Private Sub pnss_M4_Syousai()
		
		TraceLog.DebugLog(vgs_UserID, "開始")
		
		If odbg_Ichiran_M4.SelectedRows.Count > 1 Then
			Call pfss_ErrMsg(7018)
			TraceLog.DebugLog(vgs_UserID, "終了")
			Exit Sub
		End If
		
		vms_IRS41FLG = 1
		FM_IRS11.ShowDialog()
		
		Call GridRequery()
		
		TraceLog.DebugLog(vgs_UserID, "終了")
		
	End Sub
	
	Private Sub ocsc_ToolButton_0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) _
        Handles ocsc_ToolButton_0.Click
		
		TraceLog.InfoLog(vgs_UserID, "開始")
		
		' Disables the form while the action runs, as the menu send does, so a send or detail view
		' started here cannot be entered twice.
		Me.ocsc_ToolButton_0.Enabled = False
		Me.ocsc_ToolButton_1.Enabled = False
		Me.Enabled = False
		
		Dim Index As Integer = 0
		Call ocsc_ToolButton_Click(Index)
		
		Me.ocsc_ToolButton_0.Enabled = True
		Me.ocsc_ToolButton_1.Enabled = True
		Me.Enabled = True
		
		TraceLog.InfoLog(vgs_UserID, "終了")
		
	End Sub
	
	Private Sub ocsc_ToolButton_1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) _
        Handles ocsc_ToolButton_1.Click
		
		TraceLog.InfoLog(vgs_UserID, "開始")
		
		Dim Index As Integer = 1
		Call ocsc_ToolButton_Click(Index)
		
		TraceLog.InfoLog(vgs_UserID, "終了")
		
	End Sub
	
	''' <summary>
	''' Index 0 sends and index 1 opens details, using the same routines as the menu items.
	''' </summary>
	Private Sub ocsc_ToolButton_Click(ByRef vms_I As Integer)
		
		TraceLog.DebugLog(vgs_UserID, "開始")
		
		Select Case vms_I
			Case 0 '// 通信開始
				Call pnss_M4_Soushin()
				
			Case 1 '// 詳細
				Call pnss_M4_Syousai()
				
		End Select
		
		TraceLog.DebugLog(vgs_UserID, "終了")
		
	End Sub
	
	
	Private Sub odbg_Ichiran_M4_CellMouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles odbg_Ichiran_M4.CellMouseDown
		
		TraceLog.DebugLog(vgs_UserID, "開始")
		
		' A right click on a data row marks that row selected. Header clicks have a negative
		' RowIndex and are ignored, and left clicks are left to the grid.
		Select Case e.Button
			Case System.Windows.Forms.MouseButtons.Left
				
			Case System.Windows.Forms.MouseButtons.Right
				If Not (e.RowIndex < 0) Then
					odbg_Ichiran_M4.Rows(e.RowIndex).Selected = True
				End If
				
		End Select
		
		TraceLog.DebugLog(vgs_UserID, "終了")
		
	End Sub
	
	''' <summary>
	''' Keeps rec_Ichiran, vgs_SousinNO and the labels in step with the current grid row. With an
	''' empty list, only the labels are cleared.
	''' </summary>
	Private Sub odbg_Ichiran_M4_RowEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles odbg_Ichiran_M4.RowEnter
		
		TraceLog.DebugLog(vgs_UserID, "開始")
		
		Dim sql As String
		Dim rstFurikomiSaki As Recordset
		
		With Me.odbg_Ichiran_M4
			
			If rec_Ichiran.RecordCount = 0 Then
				olbl_BankCenterCD.Text = ""
				olbl_MeCenterCD.Text = ""
				olbl_TelNo.Text = ""
				TraceLog.DebugLog(vgs_UserID, "終了")
				Exit Sub
			End If
			
			'カーソル移動
			.Rows(e.RowIndex).Selected = True
			rec_Ichiran.RecordPostion = e.RowIndex
			
			'選択されたカーソル行の送信HEAD_ID取得
			vgs_SousinNO = rec_Ichiran.Fields("送信HEAD_ID").Value
			
			'データセット
			olbl_BankCenterCD.Text = rec_Ichiran.Fields("銀行センター確認コード").Value & ""
			olbl_MeCenterCD.Text = rec_Ichiran.Fields("当方センター確認コード").Value & ""
			' A non-blank value from pffs_GetAnsyo for the 当方 code replaces the 通信 password; a
			' blank value leaves whatever was typed.
			Dim tmpPasswd As String = pffs_GetAnsyo(olbl_MeCenterCD.Text)
			Select Case tmpPasswd
				Case Is <> ""
					otxt_TsuushinPass.Text = tmpPasswd
			End Select
			
			' Single quotes are doubled so a code containing one stays inside the SQL literal. The
			' phone number is read through vgo_DB, not vgo_IRDB.
			sql = "SELECT 使用電話番号 From 通信情報TBL WHERE 銀行センター確認コード = '" & Replace(olbl_BankCenterCD.Text, "'", "''") & "'"
			rstFurikomiSaki = vgo_DB.Execute(sql)
			olbl_TelNo.Text = rstFurikomiSaki.Fields("使用電話番号").Value
		End With
		TraceLog.DebugLog(vgs_UserID, "終了")
	End Sub
	
	Private Sub otxt_CycleCD_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles otxt_CycleCD.Enter
		
		TraceLog.InfoLog(vgs_UserID, "開始")
		
		'UPGRADE_WARNING: Textオブジェクト otxt_CycleCD.Text にはデフォルト プロパティの競合があります 細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6BA9B8D2-2A32-4B9E-9D28-9C8077A692BE"' をクリックしてください。
		otxt_CycleCD.SelectionStart = 0
		'UPGRADE_WARNING: Textオブジェクト otxt_CycleCD.Text にはデフォルト プロパティの競合があります 細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6BA9B8D2-2A32-4B9E-9D28-9C8077A692BE"' をクリックしてください。
		otxt_CycleCD.SelectionLength = 2
		
		TraceLog.InfoLog(vgs_UserID, "終了")
		
	End Sub
	
	Private Sub otxt_SoushinPass_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles otxt_SoushinPass.Enter
		
		TraceLog.InfoLog(vgs_UserID, "開始")
		
		'UPGRADE_WARNING: Textオブジェクト otxt_SoushinPass.Text にはデフォルト プロパティの競合があります 細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6BA9B8D2-2A32-4B9E-9D28-9C8077A692BE"' をクリックしてください。
		otxt_SoushinPass.SelectionStart = 0
		'UPGRADE_WARNING: Textオブジェクト otxt_SoushinPass.Text にはデフォルト プロパティの競合があります 細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6BA9B8D2-2A32-4B9E-9D28-9C8077A692BE"' をクリックしてください。
		otxt_SoushinPass.SelectionLength = 6
		
		TraceLog.InfoLog(vgs_UserID, "終了")
		
	End Sub
	
	Private Sub otxt_TsuushinPass_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles otxt_TsuushinPass.Enter
		
		TraceLog.InfoLog(vgs_UserID, "開始")
		
		'UPGRADE_WARNING: Textオブジェクト otxt_TsuushinPass.Text にはデフォルト プロパティの競合があります 細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6BA9B8D2-2A32-4B9E-9D28-9C8077A692BE"' をクリックしてください。
		otxt_TsuushinPass.SelectionStart = 0
		'UPGRADE_WARNING: Textオブジェクト otxt_TsuushinPass.Text にはデフォルト プロパティの競合があります 細については、'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6BA9B8D2-2A32-4B9E-9D28-9C8077A692BE"' をクリックしてください。
		otxt_TsuushinPass.SelectionLength = 6
		
		TraceLog.InfoLog(vgs_UserID, "終了")
		
	End Sub
	''' <summary>
	''' For state-9 headers with 預金種目 9, calls pffs_ZandakaWRT and then pfss_SyukkinSave with each
	''' header's HEAD_ID, 取組日, 合計金額 and 送信件数. pfss_ZandakaKeisan and pfss_SyukkinSUM run once after
	''' the loop, and only if such a header exists.
	''' </summary>
	Private Sub pnss_SyogoSet()
		
		TraceLog.DebugLog(vgs_UserID, "開始")
		
		'1円待ちをチェックし、必要ならセット
		
		Dim strSQL As String
		Dim udtUtagaiHeadRs As Recordset
		strSQL = "select * from 総振らくらく送信ヘッダ Where 送信状態 = 9 AND 預金種目 = 9"
		udtUtagaiHeadRs = vgo_IRDB.Execute(strSQL)
		
		If udtUtagaiHeadRs.RecordCount <> 0 Then
			Do Until udtUtagaiHeadRs.EOF
				Call pffs_ZandakaWRT(udtUtagaiHeadRs.Fields("HEAD_ID").Value, udtUtagaiHeadRs.Fields("取組日").Value, udtUtagaiHeadRs.Fields("合計金額").Value, udtUtagaiHeadRs.Fields("送信件数").Value)
				Call pfss_SyukkinSave(udtUtagaiHeadRs.Fields("HEAD_ID").Value, udtUtagaiHeadRs.Fields("取組日").Value, udtUtagaiHeadRs.Fields("合計金額").Value, True, udtUtagaiHeadRs.Fields("送信件数").Value, -1, udtUtagaiHeadRs.Fields("送信HEAD_ID").Value)
				udtUtagaiHeadRs.MoveNext()
			Loop 
			
			'残高計算
			Call pfss_ZandakaKeisan()
			
			'出金額集計残高品目
			Call pfss_SyukkinSUM()
		End If
		
		udtUtagaiHeadRs.Close()
		
		TraceLog.DebugLog(vgs_UserID, "終了")
		
	End Sub
End Class
