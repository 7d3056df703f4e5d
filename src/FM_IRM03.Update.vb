' Saves edits to one detail row of 総振らくらくデータ, checks the form's inputs, and reloads the grid and
' related data when the form is shown again. pnfs_RecordUpdate asks for confirmation and hands the
' save to pnfs_RecordSave, while pnfs_HissuCheck and pnfs_InputCheck each return 0 on success or 1
' after moving focus to the first failing control. GridRequery is steered by flags that other
' routines set before the form is redisplayed: vms_CalendarFLG, cdz_IRM.vgs_UnloadFLG,
' vms_BankFLG, vms_SearchFLG and vms_KozaFLG are tested in that order, and the first one found set
' is handled, cleared, and ends the call. Only when none is set does it run the full reload:
' totals, re-query of rec_Meisai for the current HEAD_ID, sort, move to the current DATA_ID, then
' fill the controls.
Option Strict Off
Option Explicit On

Imports System.Math
Imports Microsoft.VisualBasic.Compatibility
Imports PCBank.FBWCommon

Partial Friend Class FM_IRM03
	Inherits PCBank.FBWCommon.BaseForm

	'DBデータ更新処理
	Private Sub pnss_DataUpdate()

        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        Dim vit_SQL As String
		Dim vlo_Meisai As FTRLibrary.PCBank.FBWCommon.DB.Recordset
		Dim vli_HeadID As Integer
		Dim vldt_Furikomi As Date
		Dim vlc_FuriKingaku As Decimal

        Dim vls_No As String
		
		' The DATA_ID of the grid's current row is joined into the WHERE clause without quotes, so
		' the query expects a numeric id.
		vls_No = rec_Meisai.Fields("DATA_ID").Value
		
		'DBを更新

        vit_SQL = "SELECT * FROM 総振らくらくデータ WHERE DATA_ID = " & vls_No
        ' vlo_Meisai is a second recordset on the same row, so it can be edited, updated and
        ' closed without moving the grid's rec_Meisai.
        vlo_Meisai = vgo_IRDB.Execute(vit_SQL)


        '科目が別段の場合口座突合を特殊処理
        If rec_JOHO.Fields("科目").Value = "別段" Then

            ' Index 2 is the 手作業 entry, as the Select Case below shows. The old 訂正方法 and 振込日 are
            ' read from vlo_Meisai here, before they are overwritten, so the earlier
            ' reconciliation can be undone first and then written again for the new date.
            If ocbo_Teisei.SelectedIndex = 2 Then
                vli_HeadID = rec_JOHO.Fields("HEAD_ID").Value
                ' CDate throws if the year, month and day texts do not form a valid date;
                ' pnfs_InputCheck tests the same string with IsDate.
                vldt_Furikomi = CDate(vms_Year & "/" & otxt_ShiteiM.Text & "/" & otxt_ShiteiD.Text)
                vlc_FuriKingaku = vlo_Meisai.Fields("振込金額").Value

                '修正時、表示されていた訂正方法が修正前が手作業（人手での口座突合済）の場合、
                'その時の振込日の口座突合内容を削除する
                If vlo_Meisai.Fields("訂正方法").Value = 3 Then
                    ' The old 振込日 from the row is passed, not vldt_Furikomi, so the removal
                    ' targets the day that was recorded before this edit.
                    Call pnfs_TesagyoDel(vli_HeadID, vlo_Meisai.Fields("振込日").Value, vlc_FuriKingaku)
                End If

                ' The entries for the new date are written only after the old ones are removed, so
                ' a row that stays 手作業 with a changed date is not counted twice.
                Call pffs_ZandakaWRT(vli_HeadID, vldt_Furikomi, vlc_FuriKingaku, 1)
                Call pfss_SyukkinSave(vli_HeadID, vldt_Furikomi, vlc_FuriKingaku, True, 1, vlo_Meisai.Fields("DATA_ID").Value, 0)

                ' Both recalculations run after the delete and save steps, so the totals include
                ' them.
                Call pfss_ZandakaKeisan()
                Call pfss_SyukkinSUM()

            Else
                '修正時、表示されていた訂正方法が修正前が手作業（人手での口座突合済）の場合、
                'その時の振込日の口座突合内容を削除する
                If vlo_Meisai.Fields("訂正方法").Value = 3 Then
                    ' The method is moving away from 手作業, so the old entries are only removed and
                    ' nothing is written for a new date.
                    vli_HeadID = rec_JOHO.Fields("HEAD_ID").Value
                    vlc_FuriKingaku = vlo_Meisai.Fields("振込金額").Value

                    Call pnfs_TesagyoDel(vli_HeadID, vlo_Meisai.Fields("振込日").Value, vlc_FuriKingaku)

                    Call pfss_ZandakaKeisan()
                    Call pfss_SyukkinSUM()
                End If
            End If
        End If


		' Maps the combo index to the stored 訂正方法 code and its label: 0→1, 1→2, 2→3, 3→4. Only
		' code 3 keeps a 振込日, and the other three clear it to DBNull. An index of -1 or above 3
		' matches no case and leaves these fields unchanged.
		Select Case ocbo_Teisei.SelectedIndex 
			Case 0 '再振込
				vlo_Meisai.Fields("訂正方法").Value = 1
				vlo_Meisai.Fields("訂正方法表示文言").Value = "再振込"
                '再振込に変更になったとき、振込日をクリア

                vlo_Meisai.Fields("振込日").Value = DBNull.Value

            Case 1 '組戻し
                vlo_Meisai.Fields("訂正方法").Value = 2
                vlo_Meisai.Fields("訂正方法表示文言").Value = "組戻し"

                '組戻しに変更になったとき、振込日をクリア

                vlo_Meisai.Fields("振込日").Value = DBNull.Value

            Case 2 '手作業
                vlo_Meisai.Fields("訂正方法").Value = 3

                vlo_Meisai.Fields("訂正方法表示文言").Value = "手作業"

                vlo_Meisai.Fields("振込日").Value = CDate(vms_Year & "/" & otxt_ShiteiM.Text & "/" & otxt_ShiteiD.Text)

            Case 3 '保留
                vlo_Meisai.Fields("訂正方法").Value = 4
                vlo_Meisai.Fields("訂正方法表示文言").Value = "保留"


                vlo_Meisai.Fields("振込日").Value = DBNull.Value

        End Select


        vlo_Meisai.Fields("受取人名カナ").Value = otxt_UketoriKN.Text
        '受取人名ソートカナ
        If Trim(pffs_MakeSortKey(otxt_UketoriKN.Text)) = "" Then
            vlo_Meisai.Fields("受取人名ソートカナ").Value = otxt_UketoriKN.Text
        Else
            vlo_Meisai.Fields("受取人名ソートカナ").Value = pffs_MakeSortKey(otxt_UketoriKN.Text)
        End If
        '被仕向銀行名カナ

        vlo_Meisai.Fields("被仕向銀行名カナ").Value = IIf(Trim(otxt_BankKN.Text) = "", DBNull.Value, otxt_BankKN.Text)

        '被仕向銀行コード
        vlo_Meisai.Fields("被仕向銀行コード").Value = otxt_BankCD.Text
        '被仕向支店名カナ
        vlo_Meisai.Fields("被仕向支店名カナ").Value = IIf(Trim(otxt_BranchKN.Text) = "", DBNull.Value, otxt_BranchKN.Text)
        '被仕向支店コード
        vlo_Meisai.Fields("被仕向支店コード").Value = otxt_BranchCD.Text

        ' Maps the combo index to 預金種目 codes 1, 2, 4 and 9. An index of -1 matches no case and
        ' keeps the old value; pnfs_HissuCheck rejects that case.
        Select Case ocbo_Kamoku.SelectedIndex
            Case 0
				vlo_Meisai.Fields("預金種目").Value = 1
			Case 1
				vlo_Meisai.Fields("預金種目").Value = 2
			Case 2
				vlo_Meisai.Fields("預金種目").Value = 4
			Case 3
				vlo_Meisai.Fields("預金種目").Value = 9
		End Select

		' The "0000000" pattern pads a numeric account number to seven digits, for example "123"
		' becomes "0000123".
		vlo_Meisai.Fields("口座番号").Value = VB6.Format(otxt_InKozaNo.Text, "0000000")

		' The creation timestamp is reset to the current time on every save, not only when the row
		' is created.
		vlo_Meisai.Fields("明細作成日").Value = Now

        ' The row is written and the recordset closed here; the grid's rec_Meisai still holds the
        ' values it read before this edit until it is re-queried.
        vlo_Meisai.Update()
        vlo_Meisai.Close()

        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")

    End Sub
	
	'レコードの更新処理
	Private Function pnfs_RecordUpdate() As Integer

        ' Returns 1 when the save succeeds, 2 when the user answers No, and 3 when the save fails
        ' or the dialog is dismissed any other way. When vgs_UpdateFLG is not 1 nothing is
        ' assigned, so the result is the Integer default 0.
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

		'編集モードの場合
		If cdz_IRM.vgs_UpdateFLG = 1 Then
			
			' The answer is compared with MsgBoxResult values, so DispMsg is used here as a
			' yes/no/other confirmation.
			vms_RetCD = PCBank.FBWCommon.MessageService.DispMsg(4107, "")
			
			'更新確認　Ｙｅｓ時
			If vms_RetCD = MsgBoxResult.Yes Then
				
				' A result of 1 from pnfs_RecordSave counts as failure, and vgs_UpdateFLG stays 1,
				' so the form remains in edit mode.
				If pnfs_RecordSave() = 1 Then
					pnfs_RecordUpdate = 3
				Else
					' Edit mode ends only after a successful save.
					cdz_IRM.vgs_UpdateFLG = 0
					pnfs_RecordUpdate = 1
					TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
				End If
				
			ElseIf vms_RetCD = MsgBoxResult.No Then 
				pnfs_RecordUpdate = 2
                TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
				
			Else
				pnfs_RecordUpdate = 3
                TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
				
			End If
			
		Else
			
		End If
		
	End Function
	
	'直接検索ルーチンの表示設定処理
	Private Sub pnss_DirectSearch_Set()
		
        ' Looks up the branch from the bank code, bank kana and branch code, and receives the
        ' branch kana through the 15-character buffer. Result 0 clears the branch kana, result 1
        ' fills it trimmed, and any other result leaves the text as it was.
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        Dim vlc_BranchKN As New VB6.FixedLengthString(15)
		Dim vlc_BranchKJ As New VB6.FixedLengthString(20)
		Dim vli_RetVal As Integer
		
		vli_RetVal = CDZ_BANK.pffs_BranchFind(otxt_BankCD.Text, otxt_BankKN.Text, otxt_BranchCD.Text, vlc_BranchKN.Value, vlc_BranchKJ.Value)
		
		'照会データがない時
		Select Case vli_RetVal
			
			Case 0 
				otxt_BranchKN.Text = ""
				
			Case 1 
				otxt_BranchKN.Text = Trim(vlc_BranchKN.Value)
				
				
		End Select

        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")

    End Sub
	
	'必須チェック
	Private Function pnfs_HissuCheck() As Integer
		
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        ' Starts as failure, so every early Exit Function returns 1. Only reaching the end sets 0.
        pnfs_HissuCheck = 1

        '受取人名カナ
        '入力チェック
        If cdz_IRM.pffs_CheckNull(otxt_UketoriKN.Text) = 1 Then
            otxt_UketoriKN.Focus()
            TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Exit Function
        End If

        If cdz_IRM.pffs_CheckNull(otxt_BankCD.Text) = 1 Then
            otxt_BankCD.Focus()
            TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Exit Function
        End If

        If cdz_IRM.pffs_CheckNull(otxt_BranchCD.Text) = 1 Then
            otxt_BranchCD.Focus()
            TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Exit Function
        End If
        ' SelectedIndex is -1 when no entry is chosen; this check keeps the 預金種目 mapping in
        ' pnss_DataUpdate from being skipped.
        If ocbo_Kamoku.SelectedIndex < 0 Then '選択されていない場合
            Call cdz_Common.pfss_ErrMsg(7078)
            ocbo_Kamoku.Focus()
            TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Exit Function
        End If
        '総振口座番号をチェック
        If cdz_IRM.pffs_CheckNull(otxt_InKozaNo.Text) = 1 Then
            otxt_InKozaNo.Focus()
            TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Exit Function
        End If

        If ocbo_Teisei.SelectedIndex = 2 Then '手作業を選択した場合
            If cdz_IRM.pffs_CheckNull(otxt_ShiteiM.Text) = 1 Then
                ' For a missing month or day, focus goes to tool button 8 rather than to the text
                ' box itself.
                ocsc_ToolButton(8).Focus()
                TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
                Exit Function
            End If

            If cdz_IRM.pffs_CheckNull(otxt_ShiteiD.Text) = 1 Then
                ocsc_ToolButton(8).Focus()
                TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
                Exit Function
            End If
        End If

        pnfs_HissuCheck = 0
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")

    End Function

    '入力チェック
    Private Function pnfs_InputCheck() As Integer

        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        ' Same pattern as pnfs_HissuCheck: 1 unless every check passes.
        pnfs_InputCheck = 1

        '受取人名カナ
        If pnfs_Check_UketoriKN() = 1 Then
            otxt_UketoriKN.Focus()
            TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Exit Function
        End If

        ' The Leave handler is called directly to run the bank code validation again. Its outcome
        ' is read from vms_ErrorFLG right after the call, so that flag must be set by the handler
        ' for this check to work.
        otxt_BankCD_Leave(otxt_BankCD, New System.EventArgs())
        If vms_ErrorFLG = 1 Then
            otxt_BankCD.Focus()
            TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Exit Function
        End If

        '被仕向銀行名カナ
        If cdz_IRM.pffs_CheckZenkaku(otxt_BankKN.Text) = 1 Then
            otxt_BankKN.Focus()
            TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Exit Function
        End If

        ' Same approach for the branch code, through otxt_BranchCD_Leave and vms_ErrorFLG.
        otxt_BranchCD_Leave(otxt_BranchCD, New System.EventArgs())
        If vms_ErrorFLG = 1 Then
            otxt_BranchCD.Focus()
            TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Exit Function
        End If

        '被仕向支店名カナ
        If cdz_IRM.pffs_CheckZenkaku(otxt_BranchKN.Text) = 1 Then
            otxt_BranchKN.Focus()
            TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Exit Function
        End If
        '総振口座番号
        If cdz_IRM.pffs_CheckZenkaku(otxt_InKozaNo.Text) = 1 Then
            otxt_InKozaNo.Focus()
            TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Exit Function
        End If
        ' The account number must pass both the 全角 check above and this numeric check before
        ' VB6.Format pads it on save.
        If cdz_IRM.pffs_CheckNumeric(otxt_InKozaNo.Text) = 1 Then
            otxt_InKozaNo.Focus()
            TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Exit Function
        End If

        If ocbo_Teisei.SelectedIndex = 2 Then '手作業を選択した場合
            ' Builds the same year/month/day string that pnss_DataUpdate passes to CDate, so
            ' passing here means that conversion will succeed.
            If Not IsDate(vms_Year & "/" & otxt_ShiteiM.Text & "/" & otxt_ShiteiD.Text) Then
                Call cdz_Common.pfss_ErrMsg(7083)
                otxt_ShiteiM.Focus()
                TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
                Exit Function
            End If
        End If

        pnfs_InputCheck = 0
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")


    End Function
	
	'科目リスト内容取得処理
	Private Sub pnss_KamokuList_Set()
		
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        Dim vls_Master As FTRLibrary.PCBank.FBWCommon.DB.Recordset
		Dim vli_Cnt As Integer
		' Runs the saved query CSらくらく科目 and adds each 内容 to the combo. The matching コード is stored
		' as item data, with vli_Cnt tracking the index Items.Add gives each entry starting from
		' 0.
		vls_Master = cdz_IRM.vgo_IRDB.Execute("CSらくらく科目")
		
		vls_Master.MoveFirst()
		
		vli_Cnt = 0
		
		Do While Not vls_Master.EOF
			ocbo_Kamoku.Items.Add(vls_Master.Fields("内容").Value)
			
			VB6.SetItemData(ocbo_Kamoku, vli_Cnt, vls_Master.Fields("コード").Value)
			vli_Cnt = vli_Cnt + 1
			vls_Master.MoveNext()
		Loop 
		vls_Master.Close()

        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")

    End Sub
	
	
	'銀行検索ファンクションキー押下処理
	Private Sub pnss_M2_BankSearch()
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        ' The flag is set before the selection dialog opens, so the GridRequery call below routes
        ' to pnss_ReturnBankSearch and clears the flag instead of reloading the grid.
        vms_BankFLG = 1

        FMZ_0007.Instance.ShowSelectBankBranch()
		
		Call GridRequery()

        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")

    End Sub
	
	'振込先の明細情報を取得
	Private Sub pnss_振込先明細情報取得()

        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        Dim vit_SQL As String

        ' 状態 is blank when the send state is 未送信. 前振込 formats the month and day of 当初振込日 each with
        ' "@@" to two characters, for example month 3 and day 5 give " 3/ 5". 振込 is blank when 振込日
        ' is null.
        vit_SQL = "SELECT 総振らくらくデータ.DATA_ID, 総振らくらくデータ.HEAD_ID, 総振らくらくデータ.振込日, "
        vit_SQL = vit_SQL & "iif(CS送信状態.[内容] <> ""未送信"",CS送信状態.[内容],"""") AS 状態, 総振らくらくデータ.当初会社コード, "
        vit_SQL = vit_SQL & "Format(format(総振らくらくデータ.[当初振込日],""m""),""@@"") & ""/"" & Format(format(総振らくらくデータ.[当初振込日],""d""),""@@"") as 前振込, "
        vit_SQL = vit_SQL & "IIF(isnull(総振らくらくデータ.[振込日]),"""",総振らくらくデータ.[振込日]) as 振込, 総振らくらくデータ.明細作成日, "
        vit_SQL = vit_SQL & "総振らくらくデータ.振込不能事由, 総振らくらくデータ.訂正方法, 総振らくらくデータ.訂正方法表示文言, "
        vit_SQL = vit_SQL & "総振らくらくデータ.当初受取人名カナ, 総振らくらくデータ.当初会社コード, "
        vit_SQL = vit_SQL & "総振らくらくデータ.当初被仕向銀行コード, 総振らくらくデータ.当初被仕向銀行名カナ, "
        vit_SQL = vit_SQL & "総振らくらくデータ.当初被仕向支店コード, 総振らくらくデータ.当初被仕向支店名カナ, "
        vit_SQL = vit_SQL & "総振らくらくデータ.当初預金種目, 総振らくらくデータ.当初口座番号, "
        vit_SQL = vit_SQL & "総振らくらくデータ.被仕向銀行コード, 総振らくらくデータ.被仕向銀行名カナ, "
        vit_SQL = vit_SQL & "総振らくらくデータ.被仕向支店コード, 総振らくらくデータ.被仕向支店名カナ, "
        vit_SQL = vit_SQL & "総振らくらくデータ.口座番号, 総振らくらくデータ.受取人名カナ, "
        vit_SQL = vit_SQL & "総振らくらくデータ.受取人名ソートカナ, 総振らくらくデータ.振込金額, "
        vit_SQL = vit_SQL & "総振らくらくデータ.新規コード, 総振らくらくデータ.受取人番号１, "
        vit_SQL = vit_SQL & "総振らくらくデータ.受取人番号２, 総振らくらくデータ.受信日時, "
        vit_SQL = vit_SQL & "総振らくらくデータ.入金日, 総振らくらくデータ.預金種目, "
        vit_SQL = vit_SQL & "総振らくらくデータ.取消区分, "
        ' 科目 comes from joining 当初預金種目, not 預金種目, so the label shows the original account type
        ' even after an edit changes it.
        vit_SQL = vit_SQL & "CS振込不能事由.内容 AS 振込不能, CSらくらく科目（振込先）.内容 AS 科目 "
        vit_SQL = vit_SQL & "FROM ((総振らくらくデータ LEFT JOIN CS振込不能事由 ON 総振らくらくデータ.振込不能事由 = CS振込不能事由.コード) "
        vit_SQL = vit_SQL & "LEFT JOIN CSらくらく科目（振込先） ON 総振らくらくデータ.当初預金種目 = CSらくらく科目（振込先）.コード) "
        vit_SQL = vit_SQL & "LEFT JOIN CS送信状態 ON 総振らくらくデータ.送信状態 = CS送信状態.コード "
        ' Only rows of the current file, cdz_IRM.vgs_FileNO, are loaded, and the result is bound
        ' straight to the grid.
        vit_SQL = vit_SQL & "WHERE HEAD_ID = " & cdz_IRM.vgs_FileNO

        rec_Meisai = cdz_IRM.vgo_IRDB.Execute(vit_SQL)
        odat_Meisai_M21.DataSource = rec_Meisai.DataSource

        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")

    End Sub

	''' <summary>
	''' visibleEvent is False for the whole of FM_IRM03_Load, so the hide and show done there do not
	''' trigger a reload. Only later shows call GridRequery.
	''' </summary>
	Private Sub FM_IRM03_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        
        If Me.Visible = True Then
            If visibleEvent Then
                Call GridRequery()
            Else
                TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
                Exit Sub
            End If
        Else
            TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
            Exit Sub
        End If
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

	Private Sub GridRequery()
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
		'カレンダーから来た時
        If vms_CalendarFLG = 1 Then
            Call pnss_ReturnCalendar()
            vms_CalendarFLG = 0
            TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Exit Sub
        End If
		
		'他画面からの戻り
        If cdz_IRM.vgs_UnloadFLG = 1 Then
            cdz_IRM.vgs_UnloadFLG = 0
            TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Exit Sub
        End If
		
		'銀行検索から来た時
		If vms_BankFLG = 1 Then
			Call pnss_ReturnBankSearch()
			vms_BankFLG = 0
            TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Exit Sub
        End If
		
		'検索からの戻り

        If vms_SearchFLG = 1 Then '検索から再描画時
            vms_SearchFLG = 0
            TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Exit Sub
        End If
		
		'口座検索から
        If vms_KozaFLG = 1 Then
            Call pnss_ReturnKoza()
            vms_KozaFLG = 0
            TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Exit Sub
        End If
		
		'合計金額の情報を取得

		Call pnss_合計情報取得()
		
		'振込先の明細情報を取得

		Call pnss_振込先明細情報取得()

		' Sorting happens before Find, so the current position is set within the sorted rows that
		' pfss_DataSet reads.
		Call pnss_Sort()

		' Moves rec_Meisai to the row whose DATA_ID equals cdz_IRM.vgs_SerialNO, so pfss_DataSet
		' fills the controls from that row.
		rec_Meisai.Find("DATA_ID=" & cdz_IRM.vgs_SerialNO, 0, FTRLibrary.mdlEnum.SearchDirectionEnum.adSearchForward)

		Call pfss_DataSet()
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    Private Sub FM_IRM03_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        ' The form is hidden and visibleEvent is cleared while setup runs, and both are restored
        ' at the end.
        visibleEvent = False
        Me.Visible = False

        '****************************************************
        '共通初期設定
        '****************************************************
        'コントロール配列セット
        ocmd_GamenStatus(0) = ocmd_GamenStatus_0
        ' Fills the control arrays from the designer controls; other code reaches these controls
        ' by index, for example ocsc_ToolButton(8) in pnfs_HissuCheck.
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
        ocsc_ToolButton(7) = ocsc_ToolButton_7
        ocsc_ToolButton(8) = ocsc_ToolButton_8
        ocsc_ToolButton(9) = ocsc_ToolButton_9
        olbl_Furikomi(0) = olbl_Furikomi_0
        olbl_Furikomi(1) = olbl_Furikomi_1
        olbl_Furikomi(2) = olbl_Furikomi_2
        'ボタンに色づけをします
        Call MyBase.pfss_Magic(Me)

        ' All return-routing flags start cleared, so the first GridRequery runs the full reload.
        cdz_IRM.vgs_UpdateFLG = 0
        vms_BankFLG = 0
        vms_SearchFLG = 0
        vms_UnloadFLG = 0

        ' Each security setting equal to "1" enables the matching status button: Kakunin for 2,
        ' Soushin for 3, Syoukai for 4 and Houkoku for 5.
        If cdz_Common.vgs_Sec_Kakunin = "1" Then
            ocmd_GamenStatus(2).Enabled = True
        Else
            ocmd_GamenStatus(2).Enabled = False
        End If

        If cdz_Common.vgs_Sec_Soushin = "1" Then
            ocmd_GamenStatus(3).Enabled = True
        Else
            ocmd_GamenStatus(3).Enabled = False
        End If

        If cdz_Common.vgs_Sec_Syoukai = "1" Then
            ocmd_GamenStatus(4).Enabled = True
        Else
            ocmd_GamenStatus(4).Enabled = False
        End If

        If cdz_Common.vgs_Sec_Houkoku = "1" Then
            ocmd_GamenStatus(5).Enabled = True
        Else
            ocmd_GamenStatus(5).Enabled = False
        End If

        closeBtn = False

        '画面表示
        Me.Visible = True
        visibleEvent = True
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    Private Sub FM_IRM03_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        Dim Cancel As Boolean = eventArgs.Cancel
        Dim UnloadMode As System.Windows.Forms.CloseReason = eventArgs.CloseReason
        ' 画面終了ボタン (X) が押された場合は、処理を分岐する
        If (Not closeBtn) AndAlso UnloadMode = CloseReason.UserClosing Then
            ' 「終了しますか？」表示処理
            Call cdz_Common.pfss_UnloadMSG()
            Cancel = True
        End If
        eventArgs.Cancel = Cancel
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    ''' <summary>
    ''' Each menu handler below only logs and passes the click to the matching pnss_ routine.
    ''' </summary>
    Public Sub m_Exit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles m_Exit.Click
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        Call pnss_End()
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    Public Sub m_M2_Delete_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles m_M2_Delete.Click
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        Call pnss_M2_Delete()
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    Public Sub m_M2_First_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles m_M2_First.Click
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        Call pnss_M2_First()
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    Public Sub m_M2_Ichiran_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles m_M2_Ichiran.Click
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        Call pnss_M2_Ichiran()
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    Public Sub m_M2_Last_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles m_M2_Last.Click
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        Call pnss_M2_Last()
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    Public Sub m_M2_Next_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles m_M2_Next.Click
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        Call pnss_M2_Next()
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

End Class
