' Lists the send headers of the file in vgs_FileNO in a grid and shows the current header's
' details in labels. From that list the user can toggle a header's confirmed state, release
' headers, open a detail dialog, print, or move to another screen. pnss_ReadData reloads
' rec_kakunin and binds it to the grid, and GridRequery wraps that reload with button and menu
' state. The grid's row events move rec_kakunin's position and set the shared vgs_SousinNO, which
' the update and delete SQL then use. Screen changes show the target form and close this one with
' closeBtn set, so FormClosing lets that close through.
#Region "インポート"
Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic.Compatibility
Imports PCBank.FBWCommon
#End Region

Partial Friend Class FM_IRM04
	Inherits PCBank.FBWCommon.BaseForm
	
#Region "Windowsフォーム デザイナー変数宣言"
	'ボタン配列対応ステータスボタン
	Private ocmd_GamenStatus(6) As Button
	'ボタン配列対応ツールボタン
	Private ocsc_ToolButton(3) As Button
#End Region
	
	''' <summary>
	''' Recordset behind the grid, replaced by every pnss_ReadData call. RowEnter moves its
	''' position, so field reads such as rec_kakunin("状態") refer to the row the user last entered.
	''' </summary>
	Private rec_kakunin As FTRLibrary.PCBank.FBWCommon.DB.Recordset
	''' <summary>
	''' True only once pnss_HideAndUnload is about to close this form; while it is False, a close by
	''' the user is intercepted in FormClosing.
	''' </summary>
	Private closeBtn As Boolean
	''' <summary>
	''' False while Load runs, so Visible changes made there do not reload the grid; set True at the
	''' end of Load.
	''' </summary>
	Private visibleEvent As Boolean
	
	''' <summary>
	''' Reloads the grid only when the form becomes visible and Load has finished; a hide, or a
	''' Visible change made during Load, exits at once.
	''' </summary>
	Private Sub FM_IRM04_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
		TraceLog.InfoLog(vgs_UserID, "開始")
		If Visible = False OrElse visibleEvent = False Then
			TraceLog.InfoLog(vgs_UserID, "終了")
			Exit Sub
		End If
		GridRequery()
		If Visible = True And visibleEvent = True Then
			' The form is briefly disabled while DoEvents processes pending messages, and then its
			' previous Enabled state is restored rather than forced to True.
			Dim wasEnabled As Boolean = Me.Enabled
			Me.Enabled = False
			System.Windows.Forms.Application.DoEvents()
			Me.Enabled = wasEnabled
		End If
		TraceLog.InfoLog(vgs_UserID, "終了")
	End Sub
	
	''' <summary>
	''' When vgs_KanriKeyFLG is 1, the flag is cleared and nothing is reloaded, so each time the
	''' flag is set exactly one requery is skipped. Otherwise the list is reloaded and the controls
	''' are adjusted to the result.
	''' </summary>
	Private Sub GridRequery()
		TraceLog.DebugLog(vgs_UserID, "開始")
		
		'管理キーが既に変わっているか？
		'画面を再表示する事なし
		If vgs_KanriKeyFLG = 1 Then
			vgs_KanriKeyFLG = 0
			TraceLog.DebugLog(vgs_UserID, "終了")
			Exit Sub
		Else
			'再描画
			Call pnss_ReadData()
			' With no headers left, the confirm button, tool buttons 0 to 2, the print and edit
			' menus and the grid are all turned off.
			If rec_kakunin.RecordCount = 0 Then
				'レコードが無い場合、ボタンを非表示にする
				ossc_OK.Enabled = False
				ocsc_ToolButton(0).Visible = False
				ocsc_ToolButton(1).Visible = False
				ocsc_ToolButton(2).Visible = False
				m_M3_Print.Enabled = False
				m_Edit.Enabled = False
                odbg_Kakunin.Enabled = False
			Else
				' The confirm button caption follows the status of the record the freshly loaded
				' recordset is positioned on. Only the non-sendable case makes the button the
				' default and focuses it.
				If rec_kakunin("状態").Value = "送信可" Then
					'送信可なので（ボタン名：確認解除、ファイルを送信不許可にする）
					ossc_OK.Text = "確認解除(&N)"
				Else
					'送信可でないので（ボタン名：確認、ファイルを送信可にする）
					ossc_OK.Text = "確認(&O)"
                    VB6.SetDefault(Me.ossc_OK, True)
					Call ossc_OK.Focus()
				End If
				
				'合計金額が12桁を超えているか？
				If (rec_kakunin("合計金額").Value > 999999999999#) Then
					'超えた場合、エラーメッセージを表示する
					Call pfss_ErrMsg(7266)
					' The limit is twelve digits: 999999999999 still passes, while 1000000000000
					' shows message 7266 and turns off the same controls as an empty list, leaving
					' the grid enabled.
					ossc_OK.Enabled = False
					ocsc_ToolButton(0).Visible = False
					ocsc_ToolButton(1).Visible = False
					ocsc_ToolButton(2).Visible = False
					m_M3_Print.Enabled = False
					m_Edit.Enabled = False
				End If
			End If
		End If
		TraceLog.DebugLog(vgs_UserID, "終了")
	End Sub
	
	''' <summary>
	''' Copies each column's cell alignment to its header cell, fills the button arrays from the
	''' designer buttons, and applies the security flags. All of this happens while the form is
	''' hidden and visibleEvent is False.
	''' </summary>
	Private Sub FM_IRM04_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		TraceLog.InfoLog(vgs_UserID, "開始")
		Dim align As Integer
		Dim col As Integer
		
        ' Each header cell takes the alignment of its column's default cell style, so titles line
        ' up with the data below them.
        For col = 0 To odbg_Kakunin.ColumnCount - 1
            'カラムの配置を取得する
            align = odbg_Kakunin.Columns(col).DefaultCellStyle.Alignment
            'タイトルの配置をカラムにあわせる
            odbg_Kakunin.Columns(col).HeaderCell.Style.Alignment = align
        Next
		
		visibleEvent = False
		Visible = False
		
		'ボタン配列対応コントロール配列確定処理
		ocmd_GamenStatus(0) = ocmd_GamenStatus_0
		ocmd_GamenStatus(1) = ocmd_GamenStatus_1
		ocmd_GamenStatus(2) = ocmd_GamenStatus_2
		ocmd_GamenStatus(3) = ocmd_GamenStatus_3
		ocmd_GamenStatus(4) = ocmd_GamenStatus_4
		ocmd_GamenStatus(5) = ocmd_GamenStatus_5
		
		'ボタン配列対応コントロール配列確定処理
		ocsc_ToolButton(0) = ocsc_ToolButton_0
		ocsc_ToolButton(1) = ocsc_ToolButton_1
		ocsc_ToolButton(2) = ocsc_ToolButton_2
		
		Call pfss_Magic(Me)
		
		' A flag value of exactly "1" enables the button; any other value, empty included,
		' disables it. Status buttons 0 and 2 keep their designer state.
		If vgs_Sec_Sakusei = "1" Then
			ocmd_GamenStatus(1).Enabled = True
		Else
			ocmd_GamenStatus(1).Enabled = False
		End If
		
		If vgs_Sec_Soushin = "1" Then
			ocmd_GamenStatus(3).Enabled = True
		Else
			ocmd_GamenStatus(3).Enabled = False
		End If
		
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
		' visibleEvent is still False at this point, so this Visible change returns early in
		' VisibleChanged; only later changes reload the grid.
		Visible = True
		visibleEvent = True
		TraceLog.InfoLog(vgs_UserID, "終了")
	End Sub
	
	''' <summary>
	''' Only a close by the user while closeBtn is False is intercepted: pfss_UnloadMSG is called
	''' and the close is cancelled. Other close reasons, such as Application.Exit in pnss_End, pass
	''' through unchanged.
	''' </summary>
	Private Sub FM_IRM04_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
		TraceLog.InfoLog(vgs_UserID, "開始")
		Dim Cancel As Boolean = eventArgs.Cancel
		Dim UnloadMode As System.Windows.Forms.CloseReason = eventArgs.CloseReason
		
		If closeBtn = False Then
			If UnloadMode = System.Windows.Forms.CloseReason.UserClosing Then
				Call pfss_UnloadMSG()
				Cancel = True
			End If
		End If
		eventArgs.Cancel = Cancel
        TraceLog.InfoLog(vgs_UserID, "終了")
	End Sub
	
	'O ファイル内容画面
	Private Sub pnss_GamenJoho()
		TraceLog.DebugLog(vgs_UserID, "開始")
		
		' FM_IRM01 and FM_IRM02 get Enabled set True before being shown; the other target forms
		' are shown as they are.
		FM_IRM01.Enabled = True
		Call pnss_HideAndUnload(FM_IRM01)
		
		TraceLog.DebugLog(vgs_UserID, "終了")
	End Sub
	
	'O 振込明細内容確認
	Private Sub pnss_GamenMeisai()
		TraceLog.DebugLog(vgs_UserID, "開始")
		
		FM_IRM02.Enabled = True
		Call pnss_HideAndUnload(FM_IRM02)
		
		TraceLog.DebugLog(vgs_UserID, "終了")
	End Sub
	
	'O 送信
	Private Sub pnss_GamenSoushin()
		TraceLog.DebugLog(vgs_UserID, "開始")
		
		Call pnss_HideAndUnload(FM_IRM05)
		
		TraceLog.DebugLog(vgs_UserID, "終了")
	End Sub
	
	'O 報告書作成
	Private Sub pnss_GamenHoukoku()
		TraceLog.DebugLog(vgs_UserID, "開始")
		
		Call pnss_HideAndUnload(FM_IRM08)
		
		TraceLog.DebugLog(vgs_UserID, "終了")
	End Sub
	
	'O 照会
	Private Sub pnss_GamenSyoukai()
		TraceLog.DebugLog(vgs_UserID, "開始")
		
		Call pnss_HideAndUnload(FM_IRM06)
		
		TraceLog.DebugLog(vgs_UserID, "終了")
	End Sub
	
	'===============
	
	'O メニュー（ファイル（終了））
	Public Sub m_End_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles m_End.Click
		TraceLog.InfoLog(vgs_UserID, "開始")
		' The menu items and the tool buttons call the same pnss_ routines, so both paths behave
		' alike.
		Call pnss_End()
		TraceLog.InfoLog(vgs_UserID, "終了")
	End Sub
	
	'O メニュー（編集（解放））
	Public Sub m_M3_Free_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles m_M3_Free.Click
		TraceLog.InfoLog(vgs_UserID, "開始")
		Call pnss_M3_Free()
		TraceLog.InfoLog(vgs_UserID, "終了")
	End Sub
	
	'O メニュー（編集（明細確認））
	Public Sub m_M3_Meisai_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles m_M3_Meisai.Click
		TraceLog.InfoLog(vgs_UserID, "開始")
		Call pnss_M3_Meisai()
		TraceLog.InfoLog(vgs_UserID, "終了")
	End Sub
	
	'O メニュー（ファイル（プリント））
	Public Sub m_M3_Print_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles m_M3_Print.Click
		TraceLog.InfoLog(vgs_UserID, "開始")
		Call pnss_M3_Print()
		TraceLog.InfoLog(vgs_UserID, "終了")
	End Sub
	
	Private Sub ocmd_GamenStatus_0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocmd_GamenStatus_0.Click
		TraceLog.InfoLog(vgs_UserID, "開始")
		' Each designer button forwards a fixed index to one shared dispatcher, which keeps a
		' single Select Case per button group.
		Dim Index As Integer = 0
		Call ocmd_GamenStatus_Click(Index)
		TraceLog.InfoLog(vgs_UserID, "終了")
	End Sub
	
	Private Sub ocmd_GamenStatus_1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocmd_GamenStatus_1.Click
		TraceLog.InfoLog(vgs_UserID, "開始")
		Dim Index As Integer = 1
		Call ocmd_GamenStatus_Click(Index)
		TraceLog.InfoLog(vgs_UserID, "終了")
	End Sub
	
	Private Sub ocmd_GamenStatus_2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocmd_GamenStatus_2.Click
		TraceLog.InfoLog(vgs_UserID, "開始")
		Dim Index As Integer = 2
		Call ocmd_GamenStatus_Click(Index)
		TraceLog.InfoLog(vgs_UserID, "終了")
	End Sub
	
	Private Sub ocmd_GamenStatus_3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocmd_GamenStatus_3.Click
		TraceLog.InfoLog(vgs_UserID, "開始")
		Dim Index As Integer = 3
		Call ocmd_GamenStatus_Click(Index)
		TraceLog.InfoLog(vgs_UserID, "終了")
	End Sub
	
	Private Sub ocmd_GamenStatus_4_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocmd_GamenStatus_4.Click
		TraceLog.InfoLog(vgs_UserID, "開始")
		Dim Index As Integer = 4
		Call ocmd_GamenStatus_Click(Index)
		TraceLog.InfoLog(vgs_UserID, "終了")
	End Sub
	
	Private Sub ocmd_GamenStatus_5_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocmd_GamenStatus_5.Click
		TraceLog.InfoLog(vgs_UserID, "開始")
		Dim Index As Integer = 5
		Call ocmd_GamenStatus_Click(Index)
		TraceLog.InfoLog(vgs_UserID, "終了")
	End Sub
	
	Private Sub ocmd_GamenStatus_Click(ByRef vms_I As Integer)
		TraceLog.DebugLog(vgs_UserID, "開始")
		
		' Index 2 deliberately does nothing; any index outside 0 to 5 also falls through without
		' action.
		Select Case vms_I
			Case 0 'ファイル内容
				Call pnss_GamenJoho()
			Case 1 '振込明細内容確認
				Call pnss_GamenMeisai()
			Case 2 '確認
				'処理なし
			Case 3 '送信
				Call pnss_GamenSoushin()
			Case 4 '照会
				Call pnss_GamenSyoukai()
			Case 5 '報告書作成
				Call pnss_GamenHoukoku()
		End Select
		TraceLog.DebugLog(vgs_UserID, "終了")
	End Sub
	
	'O ChangeイベントからCliskイベントに変更
	Private Sub ocsc_ToolButton_0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_ToolButton_0.Click
		TraceLog.InfoLog(vgs_UserID, "開始")
		Dim Index As Integer = 0
		Call ocsc_ToolButton_Click(Index)
		TraceLog.InfoLog(vgs_UserID, "終了")
	End Sub
	
	Private Sub ocsc_ToolButton_1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_ToolButton_1.Click
		TraceLog.InfoLog(vgs_UserID, "開始")
		Dim Index As Integer = 1
		Call ocsc_ToolButton_Click(Index)
		TraceLog.InfoLog(vgs_UserID, "終了")
	End Sub
	
	Private Sub ocsc_toolButton_2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_ToolButton_2.Click
		TraceLog.InfoLog(vgs_UserID, "開始")
		Dim Index As Integer = 2
		Call ocsc_ToolButton_Click(Index)
		TraceLog.InfoLog(vgs_UserID, "終了")
	End Sub
	
	Private Sub ocsc_ToolButton_Click(ByRef vms_I As Integer)
		TraceLog.DebugLog(vgs_UserID, "開始")
		
		' Indices 0, 1 and 2 map to release, detail check and print, the same routines the edit
		' and file menus call.
		Select Case vms_I
			Case 0 '解放
				Call pnss_M3_Free()
			Case 1 '明細確認
				Call pnss_M3_Meisai()
			Case 2 '印刷
				Call pnss_M3_Print()
		End Select
		TraceLog.DebugLog(vgs_UserID, "終了")
	End Sub
	
	Private Sub pnss_End()
		TraceLog.DebugLog(vgs_UserID, "開始")
		
		' The automatic backup runs before the application exits. Because Application.Exit closes
		' forms with a non-user reason, FormClosing does not prompt here.
		Call pfss_AutoBackUp()
		TraceLog.DebugLog(vgs_UserID, "終了")
		Application.Exit()
		TraceLog.DebugLog(vgs_UserID, "終了")
	End Sub
	
	''' <summary>
	''' Requires exactly one selected row: none gives message 7287 and more than one gives 7018. It
	''' then turns the header's ソート順 code into an ORDER BY list for 総振らくらくデータ and passes it, with a
	''' filter on the current record's 送信HEAD_ID, to pfss_IR4_Update.
	''' </summary>
	Private Sub pnss_M3_Print()
		TraceLog.DebugLog(vgs_UserID, "開始")
		Dim vls_OdrText As String
		
		'レコードがあるか
		Dim rowsCount As Integer = odbg_Kakunin.SelectedRows.Count
		If rowsCount = 0 Then
			Call pfss_ErrMsg(7287)
			TraceLog.DebugLog(vgs_UserID, "終了")
			Exit Sub
		End If
		
		'複数のレコードが選択されていたらエラー
		If odbg_Kakunin.SelectedRows.Count > 1 Then
			Call pfss_ErrMsg(7018)
			TraceLog.DebugLog(vgs_UserID, "終了")
			Exit Sub
		End If
		
		'実行する順序を決める
		Select Case rec_kakunin("ソート順").Value
			Case 0 '取り込み順
				vls_OdrText = " 総振らくらくデータ.DATA_ID"
			Case 1 '仕向銀行
				vls_OdrText = " 総振らくらくデータ.被仕向銀行コード"
				vls_OdrText = vls_OdrText & " ,総振らくらくデータ.被仕向支店コード"
				vls_OdrText = vls_OdrText & " ,総振らくらくデータ.受取人名ソートカナ"
				vls_OdrText = vls_OdrText & " ,総振らくらくデータ.DATA_ID"
			Case 2 '受取人１
				vls_OdrText = " 総振らくらくデータ.被仕向銀行コード"
				vls_OdrText = vls_OdrText & " ,総振らくらくデータ.被仕向支店コード"
				vls_OdrText = vls_OdrText & " ,総振らくらくデータ.受取人番号１"
				vls_OdrText = vls_OdrText & " ,総振らくらくデータ.DATA_ID"
			Case 3 '受取人２
				vls_OdrText = " 総振らくらくデータ.被仕向銀行コード"
				vls_OdrText = vls_OdrText & " ,総振らくらくデータ.被仕向支店コード"
				vls_OdrText = vls_OdrText & " ,総振らくらくデータ.受取人番号２"
				vls_OdrText = vls_OdrText & " ,総振らくらくデータ.DATA_ID"
			Case 4 '受取人名ソート
				vls_OdrText = " 総振らくらくデータ.受取人名ソートカナ"
				vls_OdrText = vls_OdrText & " ,総振らくらくデータ.DATA_ID"
			Case 5 '依頼人１
				vls_OdrText = " 総振らくらくデータ.受取人番号１"
				vls_OdrText = vls_OdrText & " ,総振らくらくデータ.DATA_ID"
			Case 6 '依頼人２
				vls_OdrText = " 総振らくらくデータ.受取人番号２"
				vls_OdrText = vls_OdrText & " ,総振らくらくデータ.DATA_ID"
			Case 7 '取引等（訂正）
				vls_OdrText = " 総振らくらくデータ.訂正方法"
				vls_OdrText = vls_OdrText & " ,総振らくらくデータ.送信状態"
				vls_OdrText = vls_OdrText & " ,総振らくらくデータ.DATA_ID"
			Case 8 '当初依頼人コード
				vls_OdrText = " 総振らくらくデータ.当初会社コード"
				vls_OdrText = vls_OdrText & " ,総振らくらくデータ.DATA_ID"
		End Select
		
		Call pfss_IR4_Update(Me, vls_OdrText, "", "送信HEAD_ID = " & rec_kakunin("送信HEAD_ID").Value)
		
		TraceLog.DebugLog(vgs_UserID, "終了")
	End Sub
	
	''' <summary>
	''' The target form is shown first. closeBtn is set before Close so that this form's FormClosing
	''' does not cancel its own closing.
	''' </summary>
	Private Sub pnss_HideAndUnload(ByRef showForm As System.Windows.Forms.Form)
		TraceLog.DebugLog(vgs_UserID, "開始")
		
		showForm.Show()
		closeBtn = True
		Me.Close()
		
		TraceLog.DebugLog(vgs_UserID, "終了")
	End Sub
	
	'O 総振らくらくデータ明細確認
	Private Sub pnss_M3_Meisai()
		' Applies the same single-selection rule as printing, then opens FM_IRS08 modally. The
		' grid is refreshed through GridRequery, which skips the reload and clears the flag if
		' vgs_KanriKeyFLG is 1 at that moment.
		TraceLog.DebugLog(vgs_UserID, "開始")
		
		'レコードがあるか
		If odbg_Kakunin.SelectedRows.Count = 0 Then
			Call pfss_ErrMsg(7287)
			TraceLog.DebugLog(vgs_UserID, "終了")
			Exit Sub
		End If
		
		'複数のレコードが選択されていたらエラー
		If odbg_Kakunin.SelectedRows.Count > 1 Then
			Call pfss_ErrMsg(7018)
			TraceLog.DebugLog(vgs_UserID, "終了")
			Exit Sub
		End If

		'内容訂正画面へ
		FM_IRS08.ShowDialog()
		'再描画
		Call GridRequery()
		
		TraceLog.DebugLog(vgs_UserID, "終了")
	End Sub
	
	'===============
	
	Private Sub ocsc_ToolButton0_0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_ToolButton0_0.Click
		TraceLog.InfoLog(vgs_UserID, "開始")
		Dim Index As Integer = 0
		' The back-to-menu button ends the whole application through pnss_End rather than opening
		' another form.
		Call ocsc_ToolButton0_Click(Index)
		TraceLog.InfoLog(vgs_UserID, "終了")
	End Sub
	
	'O メニューに戻る
	Private Sub ocsc_ToolButton0_Click(ByRef Index As Integer)
		TraceLog.DebugLog(vgs_UserID, "開始")
		
		Select Case Index
			Case 0 'メニューに戻る
				Call pnss_End()
		End Select
		TraceLog.DebugLog(vgs_UserID, "終了")
	End Sub
	
	Private Sub odbg_Kakunin_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles odbg_Kakunin.CurrentCellChanged
		TraceLog.InfoLog(vgs_UserID, "開始")
		
		' With no current row, for example in an empty grid, the detail labels are left as they
		' are.
		If odbg_Kakunin.CurrentRow Is Nothing Then
			TraceLog.InfoLog(vgs_UserID, "終了")
			Exit Sub
		End If
		
		Call setDetailData()
		TraceLog.InfoLog(vgs_UserID, "終了")
	End Sub
	
	''' <summary>
	''' Fills the nine detail labels from rec_kakunin's current record. A DBNull field becomes an
	''' empty string, so a missing value never leaves stale text behind.
	''' </summary>
	Public Sub setDetailData()
		TraceLog.DebugLog(vgs_UserID, "開始")
		
		'状態
        If IsDBNull(rec_kakunin("状態").Value) = False Then
            olbl_Status.Text = rec_kakunin("状態").Value
        Else
            olbl_Status.Text = ""
        End If

        '銀行名
        If IsDBNull(rec_kakunin("仕向銀行名カナ").Value) = False Then
            olbl_BankKJ.Text = rec_kakunin("仕向銀行名カナ").Value
        Else
            olbl_BankKJ.Text = ""
        End If
		
        '銀行コード
        If IsDBNull(rec_kakunin("仕向銀行コード").Value) = False Then
            olbl_BankCD.Text = rec_kakunin("仕向銀行コード").Value
        Else
            olbl_BankCD.Text = ""
        End If

        '科目
        If IsDBNull(rec_kakunin("科目").Value) = False Then
            olbl_Kamoku.Text = rec_kakunin("科目").Value
        Else
            olbl_Kamoku.Text = ""
        End If

        '支店名カナ
        If IsDBNull(rec_kakunin("仕向支店名カナ").Value) = False Then
            olbl_BranchKJ.Text = rec_kakunin("仕向支店名カナ").Value
        Else
            olbl_BranchKJ.Text = ""
        End If

        '支店名コード
        If IsDBNull(rec_kakunin("仕向支店コード").Value) = False Then
            olbl_BranchCD.Text = rec_kakunin("仕向支店コード").Value
        Else
            olbl_BranchCD.Text = ""
        End If

        'NO
        If IsDBNull(rec_kakunin("口座").Value) = False Then
            olbl_OutKozaNo.Text = rec_kakunin("口座").Value
        Else
            olbl_OutKozaNo.Text = ""
        End If

        '依頼人名カナ
        If IsDBNull(rec_kakunin("依頼人名カナ").Value) = False Then
            olbl_IraiKJ.Text = rec_kakunin("依頼人名カナ").Value
        Else
            olbl_IraiKJ.Text = ""
        End If

        '依頼人コード
        If IsDBNull(rec_kakunin("依頼人コード").Value) = False Then
            olbl_CompanyCD.Text = rec_kakunin("依頼人コード").Value
        Else
            olbl_CompanyCD.Text = ""
        End If

        TraceLog.DebugLog(vgs_UserID, "終了")
    End Sub
	
	'O 選択された行の送信HEADのIDを取得する
	Private Sub odbg_Kakunin_RowEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles odbg_Kakunin.RowEnter
		TraceLog.InfoLog(vgs_UserID, "開始")
		
		' All of this runs only while this form is the active form and the list is not empty. When
		' another form is active, as during the FM_IRS08 dialog, the selection, the record
		' position and vgs_SousinNO stay unchanged.
		If System.Windows.Forms.Form.ActiveForm IsNot Nothing Then
			'「FM_IRM04」フォームが対象の場合
			If System.Windows.Forms.Form.ActiveForm.Name = "FM_IRM04" Then
				If rec_kakunin.RecordCount = 0 Then
					TraceLog.InfoLog(vgs_UserID, "終了")
					Exit Sub
				End If
				
                '選択された行を設定する
                odbg_Kakunin.Rows(e.RowIndex).Selected = True

                ' The recordset position is set to the grid row index, which keeps later field
                ' reads and vgs_SousinNO tied to the row the user entered.
                rec_kakunin.RecordPostion = e.RowIndex

				'送信HEAD_IDを読込む
				vgs_SousinNO = rec_kakunin("送信HEAD_ID").Value
				
				'ボタン名を変える
				
				If rec_kakunin("状態").Value = "送信可" Then
					'送信可なので（ボタン名：確認解除、ファイルを送信不許可にする）
					ossc_OK.Text = "確認解除(&N)"
					' A sendable header makes the button a 確認解除 action that is not the default;
					' any other status makes it the default 確認 button.
					Call VB6.SetDefault(ossc_OK, False)
				Else
					'送信可でないので（ボタン名：確認、ファイルを送信可にする）
					ossc_OK.Text = "確認(&O)"
                    Call VB6.SetDefault(ossc_OK, True)
				End If
			End If
		End If
		TraceLog.InfoLog(vgs_UserID, "終了")
	End Sub
	
	Private Sub odbg_Kakunin_CellMouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles odbg_Kakunin.CellMouseDown
		TraceLog.InfoLog(vgs_UserID, "開始")
		Select Case e.Button
			Case Windows.Forms.MouseButtons.Left
			' A right click on a data row selects it, as a left click would. RowIndex is -1 on the
			' column header, so header clicks are ignored.
			Case Windows.Forms.MouseButtons.Right
				'右クリック時の処理
				If e.RowIndex >= 0 Then
                    '選択された行を設定する
                    odbg_Kakunin.Rows(e.RowIndex).Selected = True
				End If
		End Select
		
		TraceLog.InfoLog(vgs_UserID, "終了")
	End Sub
	
	'O 確認（更新処理含む）
	Private Sub ossc_OK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ossc_OK.Click
		' Requires one selected row, then a passed management-key check, reported through
		' FMZ_0012.Instance.ButtonResult being OK. It then flips the header between sendable and
		' not inside one transaction.
		TraceLog.InfoLog(vgs_UserID, "開始")
		Dim vls_Sql As String
		
		'レコードがあるか
		If odbg_Kakunin.SelectedRows.Count = 0 Then
			Call pfss_ErrMsg(7287)
			TraceLog.DebugLog(vgs_UserID, "終了")
			Exit Sub
		End If
		
		'複数のレコードが選択されていたらエラー
		If odbg_Kakunin.SelectedRows.Count > 1 Then
			Call pfss_ErrMsg(7018)
			TraceLog.DebugLog(vgs_UserID, "終了")
			Exit Sub
		End If
		
		'管理キーチェック
        Call pfss_KanriKey_Check()
		If FMZ_0012.Instance.ButtonResult <> DialogResult.OK Then
			TraceLog.InfoLog(vgs_UserID, "終了")
			Exit Sub
		End If
		
		'送信状態が「送信可」で無い場合、ファイルを送信可にする
		'送信状態が「送信可」の場合、ファイルを送信不許可にする
		Try
			' The status tested here comes from the row entered in the grid, while the SQL uses
			' vgs_SousinNO. RowEnter sets both from the same row.
			If rec_kakunin("状態").Value <> "送信可" Then
				vgo_IRDB.BeginTrans()
				vls_Sql = "SELECT * FROM 総振らくらく送信ヘッダ WHERE 送信HEAD_ID = " & vgs_SousinNO
				' rec_kakunin temporarily holds only this one header row; the pnss_ReadData call
				' after the commit restores the full list before anything else reads it.
				rec_kakunin = vgo_IRDB.Execute(vls_Sql)
				' Code 2 is written both to the header and to all of its data rows, and 作成日 is
				' stamped with the current time. The reverse branch writes code 1 in the same way.
				rec_kakunin("送信状態").Value = 2
				rec_kakunin("作成日").Value = Now
				rec_kakunin.Update()
				
				vls_Sql = "UPDATE 総振らくらくデータ" & _
				 " SET 送信状態 = 2" & _
				 " WHERE 送信HEAD_ID = " & vgs_SousinNO
				Call pnss_DBExecIR(vls_Sql)
				vgo_IRDB.CommitTrans()
				
				'再描画
				Call pnss_ReadData()
				
				'ボタン名を変える
				ossc_OK.Text = "確認解除(&N)"
				'フォーカスを移す
				If vgs_Sec_Soushin = 1 Then
					' Focus moves to the send screen button only when the send permission flag is
					' 1; otherwise it moves to button 0.
					ocmd_GamenStatus(3).Focus() '送信
				Else
					ocmd_GamenStatus(0).Focus() '振込不能情報
				End If
				
			Else
				vgo_IRDB.BeginTrans()
				vls_Sql = "SELECT * FROM 総振らくらく送信ヘッダ WHERE 送信HEAD_ID = " & vgs_SousinNO
				rec_kakunin = vgo_IRDB.Execute(vls_Sql)
				rec_kakunin("送信状態").Value = 1
				rec_kakunin("作成日").Value = Now
				rec_kakunin.Update()
				
				vls_Sql = "UPDATE 総振らくらくデータ" & _
				 " SET 送信状態 = 1" & _
				 " WHERE 送信HEAD_ID = " & vgs_SousinNO
				Call pnss_DBExecIR(vls_Sql)
				vgo_IRDB.CommitTrans()
				
				'再描画
				Call pnss_ReadData()
				
				'ボタン名を変える
				ossc_OK.Text = "確認(&O)"
			End If
		Catch oExcept As System.Exception
			' Any failure is logged and shown, the transaction is rolled back, and the list is
			' reloaded so the grid matches the database again.
			TraceLog.ErrorLog(vgs_UserID, oExcept)
			MsgBox(ErrorToString())
			vgo_IRDB.RollbackTrans()
			'再描画
			Call pnss_ReadData()
			TraceLog.InfoLog(vgs_UserID, "終了")
			Exit Sub
		End Try
		
		TraceLog.InfoLog(vgs_UserID, "終了")
	End Sub
	
	'O 解放
	Private Sub pnss_M3_Free()
		' Releases the selected header. Its header row is deleted and its data rows are reset to
		' 送信状態 0 and 送信HEAD_ID 0, then the list is reloaded.
		TraceLog.DebugLog(vgs_UserID, "開始")
		Dim vls_SQL As String
		Dim i As Integer
		Dim vls_OdrText As String
		Dim vls_WhText As String
		Dim vld_FreeDate As String
		
		'レコードがあるか
		If odbg_Kakunin.SelectedRows.Count = 0 Then
			Call pfss_ErrMsg(7287)
			TraceLog.DebugLog(vgs_UserID, "終了")
			Exit Sub
		End If
		
		'複数のレコードが選択されていたらエラー
		If odbg_Kakunin.SelectedRows.Count > 1 Then
			Call pfss_ErrMsg(7018)
			TraceLog.DebugLog(vgs_UserID, "終了")
			Exit Sub
		End If
		
		'選択されていない行を選ばないようにする
		If odbg_Kakunin.CurrentRow.Selected = False Then
			'選択してある行を記録する
            Dim selectedIndex As New List(Of Integer)
            ' Moving CurrentCell to the first selected row clears the selection, so the recorded
            ' row indexes are selected again afterwards. After this the current row and the
            ' selection coincide, which keeps rec_kakunin on the row being released.
            With odbg_Kakunin.SelectedRows
                For i = .Count - 1 To 0 Step -1
                    selectedIndex.Add(.Item(i).Index)
                Next
                '選択を外す
                odbg_Kakunin.CurrentCell = .Item(0).Cells(0)
            End With

            '行を選択する
            For Each index As Integer In selectedIndex
                odbg_Kakunin.Rows(index).Selected = True
            Next
		End If
		
		'管理キーチェック
		If rec_kakunin("状態").Value = "送信可" Then
            ' A management-key check is needed only for a sendable header; for any other status
            ' the result is forced to OK, so the release goes ahead without a check.
            Call pfss_KanriKey_Check()
		Else
            FMZ_0012.Instance.ButtonResult = DialogResult.OK
		End If
		
		If FMZ_0012.Instance.ButtonResult <> DialogResult.OK Then
			TraceLog.DebugLog(vgs_UserID, "終了")
			Exit Sub
		End If
		
		'データグリッドにフォーカスを移動
		Me.odbg_Kakunin.Focus()
		
		Call System.Windows.Forms.Application.DoEvents()
		
		' The confirmation message 4053 receives the selected row count, for example "1".
		' Answering anything but Yes skips the deletion but still reloads the list.
		Dim iRet As Integer = MessageService.DispMsg(4053, CStr(odbg_Kakunin.SelectedRows.Count))
		If iRet = MsgBoxResult.Yes Then
			'削除処理実行
			Try
				vgo_IRDB.BeginTrans()
				
				' Each selected row's 送信HEAD_ID overwrites vgs_SousinNO. All of the deletes and
				' updates commit together or roll back together.
				For i = 0 To odbg_Kakunin.SelectedRows.Count - 1
					
					'送信HEAD_IDを読込む
					vgs_SousinNO = odbg_Kakunin.SelectedRows(i).Cells("送信HEAD_ID").Value
					
					'送信ヘッダからHEAD_IDに等しいレコードを削除する
					vls_SQL = "delete * from 総振らくらく送信ヘッダ where 送信HEAD_ID = " & vgs_SousinNO
					
					Call pnss_DBExecIR(vls_SQL)
					
					vls_SQL = "UPDATE 総振らくらくデータ" & _
							  " SET 送信状態 = 0, 送信HEAD_ID = 0" & _
							  " WHERE 送信HEAD_ID = " & vgs_SousinNO
					Call pnss_DBExecIR(vls_SQL)
				Next 
				vgo_IRDB.CommitTrans()
			Catch oExcept As System.Exception
				TraceLog.ErrorLog(vgs_UserID, oExcept)
				MsgBox(ErrorToString())
				' On failure the rollback happens and the method returns without reloading the
				' list.
				vgo_IRDB.RollbackTrans()
				TraceLog.DebugLog(vgs_UserID, "終了")
				Exit Sub
			End Try
		End If
		
		'再描画
		Call pnss_ReadData()
		'レコードが無い場合、ボタンを非表示にする
		If rec_kakunin.RecordCount = 0 Then
			ossc_OK.Enabled = False
			ocsc_ToolButton(0).Visible = False
			ocsc_ToolButton(1).Visible = False
			ocsc_ToolButton(2).Visible = False
			m_M3_Print.Enabled = False
			m_Edit.Enabled = False
			odbg_Kakunin.Enabled = False
		End If
		
		TraceLog.DebugLog(vgs_UserID, "終了")
	End Sub
	
	''' <summary>
	''' Loads the send headers of file vgs_FileNO, leaving out those with 送信状態 3. Joins add the
	''' parent header's sort code as ソート順, the status text as 状態 and the account type text as 科目.
	''' The result becomes the grid's data source.
	''' </summary>
	Private Sub pnss_ReadData()
		TraceLog.DebugLog(vgs_UserID, "開始")
		Dim vls_Sql As String
		
		vls_Sql = "SELECT 送信HEAD_ID, 総振らくらく送信ヘッダ.仕向銀行コード, 総振らくらく送信ヘッダ.仕向銀行名カナ, 総振らくらく送信ヘッダ.仕向支店コード, 総振らくらく送信ヘッダ.仕向支店名カナ, "
		vls_Sql = vls_Sql & "総振らくらくヘッダ.ソート順D as ソート順, CSらくらく科目.内容 AS 科目, format(総振らくらく送信ヘッダ.口座番号) as 口座, 総振らくらく送信ヘッダ.依頼人名カナ, 総振らくらく送信ヘッダ.依頼人コード, ファイル内容, "
		' Month and day are each padded to two characters with "@@", so month 3 and day 5 give "
		' 3/ 5" and the columns line up.
		vls_Sql = vls_Sql & "Format(Format(総振らくらく送信ヘッダ.作成日,""m""),""@@"") & ""/"" & Format(Format(総振らくらく送信ヘッダ.作成日,""d""),""@@"") AS 作成, "
		vls_Sql = vls_Sql & "Format(Format(総振らくらく送信ヘッダ.取組日,""m""),""@@"") & ""/"" & Format(Format(総振らくらく送信ヘッダ.取組日,""d""),""@@"") AS 振込, "
		vls_Sql = vls_Sql & "総振らくらく送信ヘッダ.送信件数, 総振らくらく送信ヘッダ.合計金額, CS送信状態.内容 AS 状態, 総振らくらく送信ヘッダ.送信状態, 総振らくらく送信ヘッダ.作成日 "
		vls_Sql = vls_Sql & "from ((総振らくらく送信ヘッダ "
		vls_Sql = vls_Sql & "INNER JOIN 総振らくらくヘッダ ON 総振らくらく送信ヘッダ.HEAD_ID = 総振らくらくヘッダ.HEAD_ID) "
		vls_Sql = vls_Sql & "INNER JOIN CS送信状態 ON 総振らくらく送信ヘッダ.送信状態 = CS送信状態.コード) "
		vls_Sql = vls_Sql & "INNER JOIN CSらくらく科目 ON 総振らくらく送信ヘッダ.預金種目 = CSらくらく科目.コード "
		vls_Sql = vls_Sql & "where 送信状態 <> 3 and 総振らくらく送信ヘッダ.HEAD_ID = " & vgs_FileNO
		
		rec_kakunin = vgo_IRDB.Execute(vls_Sql)
		odat_Kakunin.DataSource = rec_kakunin.DataSource
		
		'再表示時にデータが空ならば枠内情報をクリア
		If rec_kakunin.RecordCount = 0 Then
			Call clearDetailData()
		End If
		
		TraceLog.DebugLog(vgs_UserID, "終了")
	End Sub
	
	''' <summary>
	''' Blanks the same nine labels that setDetailData fills.
	''' </summary>
	Public Sub clearDetailData()
		TraceLog.DebugLog(vgs_UserID, "開始")
		
		olbl_Status.Text = ""
		olbl_BankKJ.Text = ""
		olbl_BankCD.Text = ""
		olbl_Kamoku.Text = ""
		olbl_BranchKJ.Text = ""
		olbl_BranchCD.Text = ""
		olbl_OutKozaNo.Text = ""
		olbl_IraiKJ.Text = ""
		olbl_CompanyCD.Text = ""
		
		TraceLog.DebugLog(vgs_UserID, "終了")
	End Sub
End Class
