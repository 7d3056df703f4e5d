' Lists header records from the database in a grid and routes the user to edit, delete, print,
' save, receive and status screens according to permission flags. Load opens the list recordset
' and binds it, and pnss_ButtonControl enables buttons and menus from the record count and from
' permission strings equal to "1". Modal dialogs are opened after setting a per-dialog flag and
' hideFlg; GridRequery then reads those flags to decide how to refresh, and resets each flag it
' handles. Non-modal screens are opened through pnss_HideAndShow, which hides this form, and
' VisibleChanged re-enables and refreshes it when it is shown again. The HEAD_ID of the chosen row
' is kept in cdz_IRM.vgs_FileNO, which the other screens also read.
Option Strict Off
Option Explicit On

Imports FTRLibrary.PCBank.FBWCommon.DB
Imports PCBank.FBWCommon
Imports PCBank.FBWCommon.ErrorHandling
Imports System.Windows.Forms
Imports Microsoft.VisualBasic.Compatibility.VB6

Imports FBWCOMMN

''' <summary>
''' The base form supplies pfss_Magic, which Load calls before the list is opened.
''' </summary>
Friend Class FM_IRM01
    Inherits PCBank.FBWCommon.BaseForm
	
	'FM_IRS11から戻った時制御
	Private vms_IRS11FLG As Integer
	
	'FM_IRS12から戻った時制御
	Private vms_IRS12FLG As Integer
	
	'FM_IRS13から戻った時制御
	Private vms_IRS13FLG As Integer
	
	'ヘルプ画面起動フラグ
	Private vms_HelpFLG As Integer
	
	'印刷フラグ
	Private vms_PrintFLG As Integer
	
	'オブジェクト配列対応
	Private ocmd_GamenStatus(6) As System.Windows.Forms.Button
	''' <summary>
	''' Load fills ocmd_GamenStatus slots 0 to 5 and every ocsc_ToolButton slot; tool button indices
	''' 0 to 3 are edit, delete, print and save, and 4 is new receive, as mapped in
	''' ocsc_ToolButton_Click.
	''' </summary>
	Private ocsc_ToolButton(4) As System.Windows.Forms.Button
	
	'一覧のレコードセット
	Private rec_ichiran As Recordset

   ''' <summary>
   ''' Stays False while Load is running, so VisibleChanged does not refresh the grid before the
   ''' recordset and the control arrays are ready.
   ''' </summary>
   Private visibleEvent As Boolean

    ''' <summary>
    ''' Filled in pnss_M1_Delete and written through RirekiLog.pfss_RirekiJoho with ResultID "0"
    ''' after a commit or "9" after an exception.
    ''' </summary>
    Private RirekiInfo As PCBank.FBWCommon.RirekiLog.strRirekiInfo
	
    ''' <summary>
    ''' True while another screen or dialog is open; RowEnter ignores rows entered during that time,
    ''' so a requery or hidden grid cannot overwrite vgs_FileNO or the recordset position. Being
    ''' Shared, it is one value for every instance.
    ''' </summary>
    Private Shared hideFlg As Boolean = False
	
	''' <summary>
	''' The form and grid are disabled before the other screen is shown, and they are only
	''' re-enabled by VisibleChanged when this form becomes visible again.
	''' </summary>
	Private Sub pnss_HideAndShow(ByRef showForm As System.Windows.Forms.Form)
		
		TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
		Me.Enabled = False
		Me.odbg_Ichiran.Enabled = False
		showForm.Show()
		hideFlg = true
		Me.Hide()
		TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
		
	End Sub
	
	''' <summary>
	''' Returns 1 after message 7018 when more than one row is selected; otherwise it stores the
	''' current row's HEAD_ID in vgs_FileNO and returns 0. Example: with two rows selected it
	''' returns 1 and every caller exits; with one row it returns 0. With no selection the current
	''' row is still read.
	''' </summary>
	Private Function pnfs_SelectRow_Check() As Integer
		
		TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
		
		'カーソルのある1件選択
		'カーソルのある１行を選択していない場合、処理を終了する
		If Me.odbg_Ichiran.SelectedRows.Count > 1 Then
			Call cdz_Common.pfss_ErrMsg(7018)
			pnfs_SelectRow_Check = 1
		Else
			'操作対象となるファイルNoを格納する
			cdz_IRM.vgs_FileNO = CInt(Me.odbg_Ichiran.CurrentRow.Cells.Item("HEAD_ID").Value)
			
			pnfs_SelectRow_Check = 0
		End If
		TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
		
	End Function
	
	''' <summary>
	''' Everything is reset first (tool buttons 0 to 3 hidden, edit/delete/print/save menus off) and
	''' then switched on again by permission, so several flags can grant the same item. Example:
	''' rows exist, creation permission "0" and confirm permission "1": status button 2 is enabled,
	''' tool buttons 2 and 3 are shown, print/save menus are on, and edit/delete stay off.
	''' </summary>
	Private Sub pnss_ButtonControl()
		
		TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
		
		Dim intCount As Integer
		
		'ツールボタンを全てクリア
		For intCount = 0 To 3
			Me.ocsc_ToolButton(intCount).Visible = False
		Next 
		
		'MainMenuのツールバーを全て無効にする
		m_M1_Edit.Enabled = False
		m_M1_Delete.Enabled = False
		m_M1_Print.Enabled = False
		m_M1_Hozon.Enabled = False
		
		'移動的に処理を行う
		m_Edit.Enabled = False
		
		'一覧にレコードがない時
		If Me.odbg_Ichiran.Rows.Count = 0 Then
			
			' With an empty list only new receive, inquiry (4) and report (5) can be active;
			' status buttons 1 to 3 act on a chosen header.
			Me.odbg_Ichiran.Enabled = False
			'メニューボタンの使用可能不能
			For intCount = 1 To 3
				Me.ocmd_GamenStatus(intCount).Enabled = False
			Next 
			
			'権限によるツールバーの設定８
			If cdz_IRM.vgs_Sec_Sinki = "1" Then
				Me.ocsc_ToolButton(4).Visible = True
				Me.m_M1_Access.Enabled = True
				Me.ocsc_ToolButton(4).Focus()
			Else
				Me.ocsc_ToolButton(4).Visible = False
				Me.m_M1_Access.Enabled = False
			End If
			
			'照会権限がある時
			If cdz_Common.vgs_Sec_Syoukai = "1" Then
				Me.ocmd_GamenStatus(4).Enabled = True
			Else
				Me.ocmd_GamenStatus(4).Enabled = False
			End If
			
			'報告権限がある時
			If cdz_Common.vgs_Sec_Houkoku = "1" Then
				Me.ocmd_GamenStatus(5).Enabled = True
			Else
				Me.ocmd_GamenStatus(5).Enabled = False
			End If
			
			'フォーカスがなくなった場合にNoをデフォルトに設定
			SetDefault(Me.ocmd_GamenStatus(1), False)
			
			'一覧にレコードがある時
		Else
			
			' Here the grid is enabled because there is at least one row to act on.
			Me.odbg_Ichiran.Enabled = True
			'権限によるツールバーの設定
			If cdz_IRM.vgs_Sec_Sinki = "1" Then
				Me.ocsc_ToolButton(4).Visible = True
				Me.m_M1_Access.Enabled = True
			Else
				Me.ocsc_ToolButton(4).Visible = False
				Me.m_M1_Access.Enabled = False
			End If
			
			'作成権限がある時
			If cdz_Common.vgs_Sec_Sakusei = "1" Then
				
				'内容訂正
				Me.ocmd_GamenStatus(1).Enabled = True
				
				'フォーカスがなくなった場合にNoをデフォルトに設定
				SetDefault(Me.ocmd_GamenStatus(1), True)
				
				'ツールボタン修正、削除、外部保存
				For intCount = 0 To 3
					Me.ocsc_ToolButton(intCount).Visible = True
				Next 
				
				'MainMenu印刷、外部保存のツールバーを使用可能にする
				m_M1_Print.Enabled = True
				m_M1_Hozon.Enabled = True
				
				'MainMenu修正、削除のツールバーを使用可能にする
				m_M1_Edit.Enabled = True
				m_M1_Delete.Enabled = True
				
				'移動的に処理を行う
				m_Edit.Enabled = True
				
			Else
				
				'内容訂正
				Me.ocmd_GamenStatus(1).Enabled = False
				
				'フォーカスがなくなった場合にNoをデフォルトに設定
				SetDefault(Me.ocmd_GamenStatus(1), False)
				
			End If
			
			'確認権限がある時
			If cdz_Common.vgs_Sec_Kakunin = "1" Then
				' Confirm permission alone also shows tool buttons 2 and 3 and turns on the print,
				' save and edit menus, whatever the creation permission was.
				Me.ocmd_GamenStatus(2).Enabled = True
				Me.ocsc_ToolButton(2).Visible = True
				Me.ocsc_ToolButton(3).Visible = True
				Me.m_M1_Print.Enabled = True
				Me.m_M1_Hozon.Enabled = True
				Me.m_Edit.Enabled = True
			Else
				Me.ocmd_GamenStatus(2).Enabled = False
			End If
			
			'送信権限がある時
			If cdz_Common.vgs_Sec_Soushin = "1" Then
				' Send permission grants the same print and save items as confirm permission;
				' enabling twice does no harm.
				Me.ocmd_GamenStatus(3).Enabled = True
				Me.ocsc_ToolButton(2).Visible = True
				Me.ocsc_ToolButton(3).Visible = True
				Me.m_M1_Print.Enabled = True
				Me.m_M1_Hozon.Enabled = True
				Me.m_Edit.Enabled = True
			Else
				Me.ocmd_GamenStatus(3).Enabled = False
			End If
			
			'照会権限がある時
			If cdz_Common.vgs_Sec_Syoukai = "1" Then
				Me.ocmd_GamenStatus(4).Enabled = True
			Else
				Me.ocmd_GamenStatus(4).Enabled = False
			End If
			
			'報告権限がある時
			If cdz_Common.vgs_Sec_Houkoku = "1" Then
				Me.ocmd_GamenStatus(5).Enabled = True
			Else
				Me.ocmd_GamenStatus(5).Enabled = False
			End If
			
		End If
		TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
	End Sub
	
	''' <summary>
	''' The print dialog FM_IRS05 is opened modally, and its controls are read after it closes to
	''' build the sort order and choose one of four update routines for the current header.
	''' </summary>
	Private Sub pnss_M1_Print()
		
		TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
		
		
		Dim lng_ID As Integer
		Dim vls_SORT_MEISAI As String
		
		' A multi-row selection stops printing before the dialog opens.
		If pnfs_SelectRow_Check() = 1 Then '処理不能
			
			TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
			Exit Sub
			
		End If
		
		
		vms_PrintFLG = 1
		hideFlg = True
		' vms_PrintFLG makes the GridRequery that follows return early, so the current row is
		' unchanged when its values are read below.
		FM_IRS05.ShowDialog()
		Call GridRequery()
		hideFlg = False
		'印刷画面でキャンセルボタンを押された場合
		If FM_IRS05.olbl_Select.Text <> "1" Or odbg_Ichiran.CurrentRow.Index < 0 Then
			
			' Printing continues only if the dialog's olbl_Select text is "1" and a current row
			' exists.
			TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
			Exit Sub
		End If
		
		'ソート順毎にパラメータを設定する
		Select Case odbg_Ichiran.CurrentRow.Cells.Item("ソート順D").Value
			
			' The header's sort-order value picks the ORDER BY column list for its detail rows,
			' and each list ends with DATA_ID as the final tie-breaker. Example: value 1 gives
			' bank code, branch code, sort kana name, DATA_ID; value 0 sorts by DATA_ID only.
			Case 0
				'データ入力順
				vls_SORT_MEISAI = " 総振らくらくデータ.DATA_ID"
				
			Case 1
				'振込先順
				vls_SORT_MEISAI = " 総振らくらくデータ.被仕向銀行コード"
				vls_SORT_MEISAI = vls_SORT_MEISAI & " ,総振らくらくデータ.被仕向支店コード"
				vls_SORT_MEISAI = vls_SORT_MEISAI & " ,総振らくらくデータ.受取人名ソートカナ"
				vls_SORT_MEISAI = vls_SORT_MEISAI & " ,総振らくらくデータ.DATA_ID"
				
			Case 2
				'お客様番号順（第一）
				vls_SORT_MEISAI = " 総振らくらくデータ.被仕向銀行コード"
				vls_SORT_MEISAI = vls_SORT_MEISAI & " ,総振らくらくデータ.被仕向支店コード"
				vls_SORT_MEISAI = vls_SORT_MEISAI & " ,総振らくらくデータ.受取人番号１"
				vls_SORT_MEISAI = vls_SORT_MEISAI & " ,総振らくらくデータ.DATA_ID"
				
			Case 3
				'お客様番号順（第二）
				vls_SORT_MEISAI = " 総振らくらくデータ.被仕向銀行コード"
				vls_SORT_MEISAI = vls_SORT_MEISAI & " ,総振らくらくデータ.被仕向支店コード"
				vls_SORT_MEISAI = vls_SORT_MEISAI & " ,総振らくらくデータ.受取人番号２"
				vls_SORT_MEISAI = vls_SORT_MEISAI & " ,総振らくらくデータ.DATA_ID"
				
			Case 4
				'振込依頼人名
				vls_SORT_MEISAI = " 総振らくらくデータ.受取人名ソートカナ"
				vls_SORT_MEISAI = vls_SORT_MEISAI & " ,総振らくらくデータ.DATA_ID"
				
			Case 5
				'受取人番号（第一）
				vls_SORT_MEISAI = " 総振らくらくデータ.受取人番号１"
				vls_SORT_MEISAI = vls_SORT_MEISAI & " ,総振らくらくデータ.DATA_ID"
				
			Case 6
				'受取人番号（第二）
				vls_SORT_MEISAI = " 総振らくらくデータ.受取人番号２"
				vls_SORT_MEISAI = vls_SORT_MEISAI & " ,総振らくらくデータ.DATA_ID"
				
			Case 7
				''SORT順に訂正方法、送信状態を追加
				'与信訂正、交換尻尾駒専用（与信訂正、交換指定、尻尾駒、センター訂正）
				vls_SORT_MEISAI = " 総振らくらくデータ.訂正方法"
				vls_SORT_MEISAI = vls_SORT_MEISAI & " ,総振らくらくデータ.送信状態"
				vls_SORT_MEISAI = vls_SORT_MEISAI & " ,総振らくらくデータ.DATA_ID"
				
			Case 8
				''SORT順に当初会社コードを追加
				'センター雑損訂正専用（雑損、センター訂正）
				vls_SORT_MEISAI = " 総振らくらくデータ.当初会社コード"
				vls_SORT_MEISAI = vls_SORT_MEISAI & " ,総振らくらくデータ.DATA_ID"
				
		End Select 
		
		' The header ID is read again from the current row, which the requery above left in place.
		lng_ID = CInt(odbg_Ichiran.CurrentRow.Cells.Item("HEAD_ID").Value)
		
		Dim strSql As String
		Dim intSize As Integer
		Dim strWhere As String
		
		' The query text to run is taken from the dialog's label.
		strSql = FM_IRS05.olbl_SQL.Text
		
		' The size choice (0 or 1) is passed only to the first update routine.
		If FM_IRS05.oopt_Size_0.Checked Then
			intSize = 0
		Else
			intSize = 1
		End If
		
        ' Select Case True compares the constant with each option's Checked state, so the first
        ' checked target option selects the routine; if none is checked, nothing is called.
        Const wakuKobetsu As Boolean = True
		Select Case True
			'振込不能
			Case wakuKobetsu = FM_IRS05.oopt_target_0.Checked
				cdz_IRM.pfss_IR1_Update(Me, lng_ID, vls_SORT_MEISAI, strSql, intSize)
				
				'配賦不能
			Case wakuKobetsu = FM_IRS05.oopt_target_1.Checked
				cdz_IRM.pfss_IR2_Update(Me, lng_ID, vls_SORT_MEISAI, strSql)
				
				'仮払金発生
			Case wakuKobetsu = FM_IRS05.oopt_target_2.Checked
				cdz_IRM.pfss_IR3_Update(Me, lng_ID, vls_SORT_MEISAI, strSql)
				
				'返却金
			Case wakuKobetsu = FM_IRS05.oopt_target_3.Checked
				' The fourth routine takes a WHERE clause built from the ID instead of the ID
				' itself.
				strWhere = "HEAD_ID = " & CStr(lng_ID)
				cdz_IRM.pfss_IR4_Update(Me, vls_SORT_MEISAI, strSql, strWhere)
				
		End Select 
		
		TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
		
	End Sub
	
	''' <summary>
	''' After an edit the list is requeried and the recordset is moved to the record whose HEAD_ID
	''' equals vgs_FileNO; the grid row at that recordset position is then selected and made
	''' current. This relies on the grid rows being in the recordset's order, since both share one
	''' data source.
	''' </summary>
	Private Sub pnss_ReturnIRS11()
		
		TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
		
		'一覧を更新する
		rec_ichiran.Requery()
		
		rec_ichiran.Find("HEAD_ID=" & CStr(cdz_IRM.vgs_FileNO), _
		0, FTRLibrary.mdlEnum.SearchDirectionEnum.FromFirst)
		
		'一件目をアクティブにする
        Dim i As Integer
        ' Existing selections are cleared so only the found row stays selected.
        For i = 0 To odbg_Ichiran.SelectedRows.Count - 1
            odbg_Ichiran.SelectedRows(i).Selected = False
        Next

        odbg_Ichiran.Rows(rec_ichiran.RecordPostion).Selected = True
        odbg_Ichiran.CurrentCell = odbg_Ichiran.Rows(rec_ichiran.RecordPostion).Cells(0)
		
		
		TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
		
	End Sub

	
	''' <summary>
	''' Runs when the form is shown again after pnss_HideAndShow. It skips the work when the form is
	''' being hidden or when Load has not finished, and otherwise undoes the disabling done before
	''' hiding and refreshes the list.
	''' </summary>
	Private Sub FM_IRM01_VisibleChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.VisibleChanged
		TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
		If Me.Visible = False OrElse visibleEvent = False Then
			TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
			Exit Sub
		End If
		Me.Enabled = True
		Me.odbg_Ichiran.Enabled = True
		Call GridRequery()
		TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
	End Sub

	''' <summary>
	''' Checks the return flags in a fixed order and handles only the first one set, resetting it so
	''' the next call falls through: print, the cdz_IRM key flag, the edit return, the receive
	''' return, the save return, and otherwise a full requery with reselection.
	''' </summary>
	Private Sub GridRequery()
		TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
		'印刷画面から戻ってきた場合
		If vms_PrintFLG = 1 Then
			vms_PrintFLG = 0
			
			TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
			Exit Sub
		End If
		
		'振込不能情報参照画面の先頭ﾍｯﾀﾞﾌｧｲﾙ以外を操作した場合
		If cdz_IRM.vgs_KanriKeyFLG = 1 Then
			cdz_IRM.vgs_KanriKeyFLG = 0
			hideFlg = False
			
			TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
			Exit Sub
		End If
		
		'FM_IRS11から戻った時
		If vms_IRS11FLG = 1 Then
			
			'一覧を更新する
			Call pnss_ReturnIRS11()
			vms_IRS11FLG = 0
			
			'ボタンを制御する
			Call pnss_ActVb5()
			
			TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
			Exit Sub
		End If
		
		'FM_IRS12から戻った時
		If vms_IRS12FLG = 1 Then
			'一覧を更新する
			rec_ichiran.Requery()
			vms_IRS12FLG = 0
			
			'ボタンを制御する
			Call pnss_ActVb5()
			
			TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
			Exit Sub
		End If
		
		'FM_IRS13から戻った時
		If vms_IRS13FLG = 1 Then
			'一覧を更新する 受信用の為参照のみ
			vms_IRS13FLG = 0
			
			TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
			Exit Sub
		End If
		
		'一覧を更新する
		rec_ichiran.Requery()
		
		' The stored HEAD_ID is looked up from the first record. If it is not found, meaning the
		' position is negative or past the last record, the first row is used. Example: the stored
		' header no longer exists, so row 0 is selected and its HEAD_ID replaces vgs_FileNO.
		If rec_ichiran.RecordCount <> 0 Then
			Dim intRecordPos As Integer
			
			
			intRecordPos = rec_ichiran.Find("HEAD_ID=" & CStr(cdz_IRM.vgs_FileNO), _
			0, FTRLibrary.mdlEnum.SearchDirectionEnum.FromFirst)
			
			'検索で見つからなかった場合
			If intRecordPos < 0 OrElse intRecordPos >= rec_ichiran.RecordCount Then
				intRecordPos = 0
				rec_ichiran.MoveFirst()
			End If

            Dim i As Integer
            For i = 0 To odbg_Ichiran.SelectedRows.Count - 1
                odbg_Ichiran.SelectedRows(i).Selected = False
            Next

            odbg_Ichiran.Rows(rec_ichiran.RecordPostion).Selected = True
            odbg_Ichiran.CurrentCell = odbg_Ichiran.Rows(rec_ichiran.RecordPostion).Cells(0)
			
			' vgs_FileNO is refreshed from the chosen row so that it matches the selection after a
			' fallback.
			cdz_IRM.vgs_FileNO = CInt(Me.odbg_Ichiran.Rows(intRecordPos).Cells.Item("HEAD_ID").Value)
			
		End If
		
		'ボタンを制御する
		Call pnss_ButtonControl()
		
		' Focus and grid state are only changed when this form is the active window, so another
		' window keeps the focus.
		If System.Windows.Forms.Form.ActiveForm IsNot Nothing AndAlso System.Windows.Forms.Form.ActiveForm.Name = "FM_IRM01" Then
			If rec_ichiran.RecordCount = 0 Then
				Me.odbg_Ichiran.Enabled = False
				If cdz_IRM.vgs_Sec_Sinki = "1" Then
					Me.ocsc_ToolButton(4).Focus()
				End If
			Else
				Me.odbg_Ichiran.Enabled = True
				Me.odbg_Ichiran.Focus()
			End If
		End If
		' From here RowEnter tracks the selected row again.
		hideFlg = False
		TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
	End Sub
	
	''' <summary>
	''' Runs with visibleEvent False so the visibility changes made during setup do not trigger a
	''' refresh.
	''' </summary>
	Private Sub FM_IRM01_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
		'オブジェクト配列対応(ﾒﾆｭｰ入力,ｶｰｿﾙ制御対応）
		Dim LngAlignment As Integer
		Dim intCount As Integer
		' Each header cell gets its column's cell alignment.
		For intCount = 0 To Me.odbg_Ichiran.ColumnCount - 1
			LngAlignment = Me.odbg_Ichiran.Columns(intCount).DefaultCellStyle.Alignment
			odbg_Ichiran.Columns(intCount).HeaderCell.Style.Alignment = LngAlignment
		Next 
		visibleEvent = False
		Me.Visible = False

		'起動処理を行うプロシージャをCALL
		Call MyBase.pfss_Magic(Me)

		vms_HelpFLG = 0
		vms_PrintFLG = 0
		
		Dim strSql As String
		'一覧表示用レコードセットをオープン

		strSql = "SELECT HEAD_ID, iif([今回受信有無]=0,"""",""○"") AS 受信有, 当方センター確認コード, 依頼人コード, 依頼人名カナ, 仕向支店コード, 仕向支店名カナ, "
		strSql = strSql & "預金種目, Format(口座番号,""0"") AS 口座番号, 再振込件数, 組戻し件数, 手作業件数, 保留件数, 合計件数, CSらくらく科目.内容, ソート順D "
		strSql = strSql & "FROM 総振らくらくヘッダ INNER JOIN CSらくらく科目 ON 総振らくらくヘッダ.預金種目 = CSらくらく科目.コード "
		strSql = strSql & "ORDER BY 仕向支店コード, 預金種目, 口座番号"
		rec_ichiran = cdz_IRM.vgo_IRDB.Execute(strSql)
		
		'ﾃｷｽﾄﾎﾞｯｸスへのレコードセットの設定
		odat_Ichiran.DataSource = rec_ichiran.DataSource

		' The designer buttons are placed in the arrays used by pnss_ButtonControl and the click
		' dispatchers; visibleEvent only becomes True after this, so a VisibleChanged refresh
		' cannot reach empty slots.
		Me.ocmd_GamenStatus(0) = ocmd_GamenStatus_0
		Me.ocmd_GamenStatus(1) = ocmd_GamenStatus_1
		Me.ocmd_GamenStatus(2) = ocmd_GamenStatus_2
		Me.ocmd_GamenStatus(3) = ocmd_GamenStatus_3
		Me.ocmd_GamenStatus(4) = ocmd_GamenStatus_4
		Me.ocmd_GamenStatus(5) = ocmd_GamenStatus_5
		
		Me.ocsc_ToolButton(0) = ocsc_ToolButton_0
		Me.ocsc_ToolButton(1) = ocsc_ToolButton_1
		Me.ocsc_ToolButton(2) = ocsc_ToolButton_2
		Me.ocsc_ToolButton(3) = ocsc_ToolButton_3
		Me.ocsc_ToolButton(4) = ocsc_ToolButton_4
		
		' visibleEvent is still False at this assignment, so this visibility change does not
		' refresh the grid.
		Me.Visible = True
		visibleEvent = True
		TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
	End Sub
	
	''' <summary>
	''' A user close, such as the window's close button, shows pfss_UnloadMSG and is always
	''' cancelled; closes for any other reason go ahead. The application ends through pnss_End.
	''' </summary>
	Private Sub FM_IRM01_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
		Dim Cancel As Boolean = eventArgs.Cancel
		Dim UnloadMode As System.Windows.Forms.CloseReason = eventArgs.CloseReason
		
		
		If UnloadMode = System.Windows.Forms.CloseReason.UserClosing Then
			cdz_Common.pfss_UnloadMSG()
			Cancel = True
		End If
		eventArgs.Cancel = Cancel
		TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
	End Sub
	
	Private Sub pnss_GamenKakunin()
		
		TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
		' The confirm screen needs a single chosen header, which the check stores in vgs_FileNO.
		If pnfs_SelectRow_Check() = 1 Then '処理不能
			
			TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
			Exit Sub
		End If
		pnss_HideAndShow(FM_IRM04)
		
		TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
		
	End Sub
	
	Private Sub pnss_GamenHoukoku()
		
		TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
		' The report screen opens without a row check, which matches pnss_ButtonControl enabling
		' it even for an empty list.
		pnss_HideAndShow(FM_IRM08)
		
		TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
		
	End Sub
	
	Private Sub pnss_GamenMeisai()
		
		TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
		
		If pnfs_SelectRow_Check() = 1 Then '処理不能
			
			TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
			Exit Sub
			
		End If
		
		'入力状態を可能にする
		FM_IRM02.Enabled = True
		
		pnss_HideAndShow(FM_IRM02)
		
		TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
		
	End Sub
	
	Public Sub m_End_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles m_End.Click
		TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
		Call pnss_End()
		TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
	End Sub
	
	''' <summary>
	''' The five tool buttons and the form are disabled while receiving runs. DoEvents handles
	''' pending input while the form is still disabled, and only then is the form enabled again.
	''' </summary>
	Public Sub m_M1_Access_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles m_M1_Access.Click
		TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
		Dim cnt As Integer
		For cnt = 0 To Me.ocsc_ToolButton.Length - 1
			Me.ocsc_ToolButton(cnt).Enabled = False
		Next
		Me.Enabled = False
		
		'新規受信
		Call pnss_M1_Access()
		
		For cnt = 0 To Me.ocsc_ToolButton.Length - 1
			Me.ocsc_ToolButton(cnt).Enabled = True
		Next
		Call System.Windows.Forms.Application.DoEvents()
		Me.Enabled = True
		
		TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
	End Sub
	
	Public Sub m_M1_Delete_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles m_M1_Delete.Click
		TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

		'削除
		Call pnss_M1_Delete()
		TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
	End Sub
	
	Public Sub m_M1_Edit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles m_M1_Edit.Click
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
		'修正
		Call pnss_M1_Edit()
		TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
	End Sub

	Public Sub m_M1_Hozon_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles m_M1_Hozon.Click
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
		'外部保存
		Call pnss_M1_Hozon()
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
	End Sub

	Public Sub m_M1_Print_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles m_M1_Print.Click
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
		'印刷
		Call pnss_M1_Print()
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
	End Sub

	''' <summary>
	''' Index 0 reaches an empty case in the dispatcher, so this button performs no action.
	''' </summary>
	Private Sub ocmd_GamenStatus_0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocmd_GamenStatus_0.Click
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
		Dim Index As Integer = 0
		Call ocmd_GamenStatus_Click(Index)
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
	End Sub
	Private Sub ocmd_GamenStatus_1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocmd_GamenStatus_1.Click
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
		Dim Index As Integer = 1
		Call ocmd_GamenStatus_Click(Index)
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
	End Sub
	Private Sub ocmd_GamenStatus_2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocmd_GamenStatus_2.Click
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
		Dim Index As Integer = 2
		Call ocmd_GamenStatus_Click(Index)
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
	End Sub
	Private Sub ocmd_GamenStatus_3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocmd_GamenStatus_3.Click
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
		Dim Index As Integer = 3
		Call ocmd_GamenStatus_Click(Index)
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
	End Sub
	Private Sub ocmd_GamenStatus_4_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocmd_GamenStatus_4.Click
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
		Dim Index As Integer = 4
		Call ocmd_GamenStatus_Click(Index)
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
	End Sub
	Private Sub ocmd_GamenStatus_5_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocmd_GamenStatus_5.Click
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
		Dim Index As Integer = 5
		Call ocmd_GamenStatus_Click(Index)
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
	End Sub

	''' <summary>
	''' Maps status buttons 1 to 5 to the edit, confirm, send, inquiry and report screens; index 0
	''' is accepted but does nothing.
	''' </summary>
	Private Sub ocmd_GamenStatus_Click(ByRef vms_I As Integer)
		
		TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
		
		Select Case vms_I
			
			Case 0
				
			Case 1 '訂正
				
				Call pnss_GamenMeisai()
				
			Case 2 '確認
				
				Call pnss_GamenKakunin()
				
			Case 3 '送信
				
				Call pnss_GamenSoushin()
				
			Case 4 '照会
				
				Call pnss_GamenSyoukai()
				
			Case 5 '報告
				
				Call pnss_GamenHoukoku()
				
		End Select 
		
		TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
	End Sub
	
	Private Sub pnss_GamenSoushin()
		
		TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
		
		' The send screen opens without a row check.
		pnss_HideAndShow(FM_IRM05)
		
		TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
		
	End Sub
	
	Private Sub pnss_GamenSyoukai()
		
		TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
		
		' The inquiry screen opens without a row check, so it is available with an empty list.
		pnss_HideAndShow(FM_IRM06)
		
		TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
		
	End Sub
	
	Private Sub ocsc_ToolButton_0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_ToolButton_0.Click
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
		Dim Index As Integer = 0
		Call ocsc_ToolButton_Click(Index)
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
	End Sub
	Private Sub ocsc_ToolButton_1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_ToolButton_1.Click
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
		Dim Index As Integer = 1
		Call ocsc_ToolButton_Click(Index)
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
	End Sub
	Private Sub ocsc_toolButton_2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_ToolButton_2.Click
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
		Dim Index As Integer = 2
		Call ocsc_ToolButton_Click(Index)
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
	End Sub
	Private Sub ocsc_toolButton_3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_ToolButton_3.Click
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
		Dim Index As Integer = 3
		Call ocsc_ToolButton_Click(Index)
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
	End Sub
	''' <summary>
	''' Button 4 starts receiving, so it uses the same disable, DoEvents and re-enable pattern as
	''' the new-receive menu item.
	''' </summary>
	Private Sub ocsc_toolButton_4_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_ToolButton_4.Click
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
		Dim cnt As Integer
		For cnt = 0 To Me.ocsc_ToolButton.Length - 1
			Me.ocsc_ToolButton(cnt).Enabled = False
		Next
		Me.Enabled = False

		Dim Index As Integer = 4
		Call ocsc_ToolButton_Click(Index)

		For cnt = 0 To Me.ocsc_ToolButton.Length - 1
			Me.ocsc_ToolButton(cnt).Enabled = True
		Next
		Call System.Windows.Forms.Application.DoEvents()
		Me.Enabled = True
		TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
	End Sub
	
	''' <summary>
	''' Tool buttons and menu items call the same routines, so the two stay in step.
	''' </summary>
	Private Sub ocsc_ToolButton_Click(ByRef Index As Integer)
		
		Const toolButtonTeiseiIndex As Integer = 0
		Const toolButtonSakujyoIndex As Integer = 1
		Const toolButtonInsatsuIndex As Integer = 2
		Const toolButtonHozonIndex As Integer = 3
		Const toolButtonNyuryokuIndex As Integer = 4
		
		TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
		
		Select Case Index
			Case toolButtonTeiseiIndex
				Call pnss_M1_Edit()
				
			Case toolButtonSakujyoIndex
				Call pnss_M1_Delete()
				
			Case toolButtonInsatsuIndex
				Call pnss_M1_Print()
				
			Case toolButtonHozonIndex
				Call pnss_M1_Hozon()
				
			Case toolButtonNyuryokuIndex
				Call pnss_M1_Access()
				
		End Select 
		
		TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
	End Sub

	
	Private Sub ocsc_ToolButton0_0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_ToolButton0_0.Click
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
		Dim Index As Integer = 0
		Call ocsc_ToolButton0_Click(Index)
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
	End Sub
	
	''' <summary>
	''' Index 0 ends the application through pnss_End; other indices do nothing.
	''' </summary>
	Private Sub ocsc_ToolButton0_Click(ByRef Index As Integer)
		
		TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
		
		Select Case Index
			Case 0
				Call pnss_End()
		End Select 
		
		TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
	End Sub
	
	''' <summary>
	''' A double-click opens the edit screen only for users with creation permission "1", and only
	''' on one selected row.
	''' </summary>
	Private Sub odbg_Ichiran_CellMouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles odbg_Ichiran.CellMouseDoubleClick
		TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        If e.RowIndex < -1 Then
            TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
            Return
        End If

		'権限によるキー操作禁止制御
		If cdz_Common.vgs_Sec_Sakusei = "1" Then
			'カーソルのある1件選択
			'カーソルのある１行を選択していない場合、処理を終了する

			'操作可能なレコードが存在するか？
			If pnfs_SelectRow_Check() = 1 Then '処理不能
				
				TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
				Exit Sub
			End If

			'データを選択していないのにダブルクリックされた場合に対応
			If e.RowIndex = -1 Then
				If odbg_Ichiran.SelectedRows.Count = 0 Then
					'選択されている行がない場合
					TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
					Exit Sub
				End If
				If Not odbg_Ichiran.CurrentRow.Selected Then
					'カレント行が選択されていない場合
					TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
					Exit Sub
				End If
				'操作対象となるファイルNoを格納する
				cdz_IRM.vgs_FileNO = CInt(Me.odbg_Ichiran.SelectedRows(0).Cells.Item("HEAD_ID").Value)
			Else
				' On a data row the clicked row must be both the current row and selected, so a
				' double-click cannot act on a different row than vgs_FileNO.
				If Me.odbg_Ichiran.CurrentRow.Index <> e.RowIndex OrElse Not Me.odbg_Ichiran.Rows(e.RowIndex).Selected Then
					'ダブルクリックされた行と操作中の行が異なっている場合
					'また、ダブルクリックされた行が選択されていない場合、終了する
					TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
					Exit Sub
				End If
			End If
			Call pnss_GamenMeisai()
		End If
		
		TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
		
	End Sub
	
	''' <summary>
	''' A right-click selects the clicked data row without moving the current cell; a header click
	''' (RowIndex -1) is ignored.
	''' </summary>
	Private Sub odbg_Ichiran_CellMouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles odbg_Ichiran.CellMouseDown
		
		TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
		
		Select Case e.Button
			Case MouseButtons.Left
				'何もしない
			Case MouseButtons.Right
				'見出し行で行われた場合は何もしない
				If e.RowIndex >= 0 Then
					Me.odbg_Ichiran.Rows(e.RowIndex).Selected = True
				End If
		End Select
		
		TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
		
	End Sub
	
	''' <summary>
	''' Keeps vgs_FileNO and the recordset position in step with the row the user enters;
	''' GridRequery and pnss_ReturnIRS11 later read RecordPostion. Example: entering row 3 stores
	''' that row's HEAD_ID and sets the position to 3.
	''' </summary>
	Private Sub odbg_Ichiran_RowEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles odbg_Ichiran.RowEnter
		
		TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
		
		If Not hideFlg Then
			'一覧にレコードが存在していた場合
			If rec_ichiran.RecordCount <> 0 Then
                '入った行を選択状態にする
                Me.odbg_Ichiran.Rows(e.RowIndex).Selected = True
				
				cdz_IRM.vgs_FileNO = CInt(Me.odbg_Ichiran.Rows(e.RowIndex).Cells.Item("HEAD_ID").Value)
				
				rec_ichiran.RecordPostion = e.RowIndex
				
			End If
		End If
		
		TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
		
	End Sub
	
	''' <summary>
	''' vms_IRS11FLG makes the GridRequery after the dialog reselect the header stored in
	''' vgs_FileNO.
	''' </summary>
	Private Sub pnss_M1_Edit()
		
		TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
		
		If pnfs_SelectRow_Check() = 1 Then '処理不能
			
			TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
			Exit Sub
		End If
		
		vms_IRS11FLG = 1
		hideFlg = True
		FM_IRS01.ShowDialog()
		Call GridRequery()
		hideFlg = False
		TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
		
	End Sub
	
	''' <summary>
	''' The automatic backup runs before the application exits.
	''' </summary>
	Private Sub pnss_End()
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
		
		'自動バックアップ用処理
		cdz_IRM.pfss_AutoBackUp()
		TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
		
		System.Windows.Forms.Application.Exit()
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
	End Sub
	
	''' <summary>
	''' Saving needs no selected row; its flag makes GridRequery leave the list unchanged.
	''' </summary>
	Public Sub pnss_M1_Hozon()
		
		TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
		
		
		vms_IRS13FLG = 1
		hideFlg = True
		FM_IRS03.ShowDialog()
		Call GridRequery()
		hideFlg = False
		TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
	End Sub
	
	''' <summary>
	''' Its flag makes GridRequery requery the list and reset the buttons without reselecting a row.
	''' </summary>
	Public Sub pnss_M1_Access()
		
		TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
		
		
		vms_IRS12FLG = 1
		hideFlg = True
		FM_IRS02.ShowDialog()
		Call GridRequery()
		hideFlg = False
		TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
	End Sub
	
	''' <summary>
	''' Deletes the current header after checks, a confirmation and a transaction, and logs the
	''' result. Deletion is refused if detail, balance-check or payout-check rows reference the
	''' header, each case with its own message.
	''' </summary>
	Private Sub pnss_M1_Delete()
		
		TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
		
		Dim printMessage As Integer
		
		Dim strFileId As String
		Dim strKeyKubun As String
		Dim strStaffId As String
		Dim strSql As String
		Dim recResult As Recordset
		' The history record is prepared before any check, and ResultID is set later by outcome.
		With RirekiInfo
			.UseDateTime = Now
			.UserID = cdz_Common.vgs_UserID
			.ProgramID = "FM_IRM01"
			.OperateID = "230"
		End With
		
		Try
			
			' With nothing selected message 7287 is shown; more than one selection is rejected by
			' pnfs_SelectRow_Check.
			If odbg_Ichiran.SelectedRows.Count = 0 Then
				Call cdz_Common.pfss_ErrMsg(7287)
				
				TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
				Exit Sub
				
			End If
			
			'１件のみ選択チェック
			If pnfs_SelectRow_Check() = 1 Then
				TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
				Exit Sub
			End If
			
			System.Windows.Forms.Application.DoEvents()
			'削除
			'カレント行が選択されていない場合
			If Not Me.odbg_Ichiran.CurrentRow.Selected Then
				Dim selectIndex As New List(Of Integer)
				with odbg_Ichiran.SelectedRows
					For i As Integer = .Count-1 To 0 Step -1
						selectIndex.Add(.Item(i).Index)
					Next
					Me.odbg_Ichiran.CurrentCell = .Item(0).Cells(0)
					For Each Index As Integer In selectIndex
						Me.odbg_Ichiran.Rows(Index).Selected = True
					Next
				End With
			End If
			
			'削除データが操作中カレントレコード
			'ヘッダＩＤを求めます
			strSql = "select * from 総振らくらくデータ"
			
			' Each existence check below reads the current row's HEAD_ID, which is now the
			' selected header.
			strSql = strSql & " where HEAD_ID = " & CStr(CInt(Me.odbg_Ichiran.CurrentRow.Cells.Item("HEAD_ID").Value))
			
			recResult = cdz_IRM.vgo_IRDB.Execute(strSql)
			
			If recResult.RecordCount > 0 Then
				'送信済みレコードの存在チェック
				Call MessageService.DispMsg(2105, "")
				TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
				Exit Sub
			End If
			
			'残高照合レコードの存在チェック
			strSql = "select * from 総振残高照合"
			
			strSql = strSql & " where HEAD_ID = " & CStr(CInt(Me.odbg_Ichiran.CurrentRow.Cells.Item("HEAD_ID").Value))
			
			recResult = cdz_IRM.vgo_IRDB.Execute(strSql)
			
			If recResult.RecordCount > 0 Then
				'送信済みレコードの存在チェック
				Call MessageService.DispMsg(2057, "")
				TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
				Exit Sub
			End If
			
			'出金照合レコードの存在チェック
			strSql = "select * from 総振出金照合"
			
			strSql = strSql & " where HEAD_ID = " & CStr(CInt(Me.odbg_Ichiran.CurrentRow.Cells.Item("HEAD_ID").Value))
			
			recResult = cdz_IRM.vgo_IRDB.Execute(strSql)
			
			If recResult.RecordCount > 0 Then
				'送信済みレコードの存在チェック
				Call MessageService.DispMsg(1028, "")
				TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
				Exit Sub
			End If
			
			' Only a Yes answer deletes; any other answer leaves the data as it is and ends the
			' method.
			printMessage = MessageService.DispMsg(4055, "")
			
			If printMessage = MsgBoxResult.Yes Then ' yes
				
				' The history detail joins the confirmation code, the deposit-type text and the
				' account number, separated by commas.
				RirekiInfo.OtherInfo = Me.odbg_Ichiran.CurrentRow.Cells.Item("当方センター確認コード").Value & "," & Me.odbg_Ichiran.CurrentRow.Cells.Item("内容").Value & "," & Me.odbg_Ichiran.CurrentRow.Cells.Item("口座番号").Value
				
				' The delete runs inside a transaction; on an exception the Catch block rolls it
				' back.
				cdz_IRM.vgo_IRDB.BeginTrans()
				
				'フレーム情報、明細情報の一括消去を行うDeleteコマンドを作成
				
				strSql = "delete * from 総振らくらくヘッダ" & " where HEAD_ID = " & CStr(CInt(Me.odbg_Ichiran.CurrentRow.Cells.Item("HEAD_ID").Value))
				'SQL文の実行
				Call cdz_IRM.pnss_DBExecIR(strSql)
				
				'トランザクション終了
				cdz_IRM.vgo_IRDB.CommitTrans()
				
				RirekiInfo.ResultID = CStr(0)
				
				Call RirekiLog.pfss_RirekiJoho(RirekiInfo)
				
				'ﾚｺｰﾄﾞセットの再クエリー
				Me.rec_ichiran.Requery()
				
				Me.odbg_Ichiran.Refresh()
				
				' レコードがないかのﾁｪｯｸ
				If Me.rec_ichiran.RecordCount = 0 Then '0件表示の時
					Me.odbg_Ichiran.Enabled = False
				End If
				
				'ボタンの制御
				Call pnss_ButtonControl()
				
			End If
			TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
			Exit Sub
		Catch ex As Exception
            ' Failures are logged and written to the history with ResultID "9" before the message
            ' box is shown and the transaction is rolled back.
            TraceLog.ErrorLog(cdz_Common.vgs_UserID, ex)
			RirekiInfo.ResultID = CStr(9)
			
			Call RirekiLog.pfss_RirekiJoho(RirekiInfo)
			
			MsgBox(ErrorToString())
			cdz_IRM.vgo_IRDB.RollbackTrans()
			
		End Try
		
		TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
	End Sub
	
	''' <summary>
	''' Used after returning from edit or receive: it resets the buttons and, only when this form is
	''' active, sets the grid state and focus from the record count. Unlike GridRequery it checks
	''' creation permission and uses Select instead of Focus.
	''' </summary>
	Private Sub pnss_ActVb5()
		
		TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
		
		'ボタンを制御する
		Call pnss_ButtonControl()
		
		If System.Windows.Forms.Form.ActiveForm IsNot Nothing AndAlso System.Windows.Forms.Form.ActiveForm.Name = "FM_IRM01" Then
			If rec_ichiran.RecordCount = 0 Then
				Me.odbg_Ichiran.Enabled = False
				If cdz_Common.vgs_Sec_Sakusei = "1" Then
					Me.ocsc_ToolButton(4).Select()
				End If
			Else
				Me.odbg_Ichiran.Enabled = True
				Me.odbg_Ichiran.Select()
			End If
		End If
		
		TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
		
	End Sub
	
	''' <summary>
	''' On a left-button release, if exactly one row is selected but the current row is not that
	''' row, the current cell moves to the selected row so the current row and the selection agree.
	''' </summary>
	Private Sub odbg_Ichiran_CellMouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles odbg_Ichiran.CellMouseUp
		
		TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
		
		Select Case e.Button
			Case MouseButtons.Left
				
				'１行のみ選択されていて、クリック場所のラインが選択されていない場合、行選択を行う
				If odbg_Ichiran.SelectedRows.Count = 1 AndAlso Not odbg_Ichiran.CurrentRow.Selected Then
					'カーソルのある行を選択行へ
					Me.odbg_Ichiran.CurrentCell = Me.odbg_Ichiran.SelectedRows(0).Cells(0)
				End If
			Case Else
				'何もしない
		End Select
		
		TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
		
	End Sub
End Class
