' Lets the user review and edit the withdrawal account details of one header record in 総振らくらくヘッダ,
' selected by HEAD_ID = vgs_FileNO. Each time the form becomes visible, pnss_出金口座情報取得 loads the
' row into rec_Joho and pnss_DataSet copies it into read-only labels and four editable boxes. The
' Enter and Leave handlers compare each box with the value it held on entry and raise
' vms_UpdateFLG when they differ. Toolbar button 0 validates, writes the row back and closes the
' form. Toolbar button 1 closes the form, first offering to save if vms_UpdateFLG is raised. The
' communication PIN is decrypted when loaded and encrypted before it is stored.
Option Strict Off
Option Explicit On

Imports PCBank.FBWCommon

''' <summary>
''' The three form fields are shared state: rec_Joho is reassigned by both the load and the update
''' path, vms_CompareWork holds the text of whichever box last gained focus, and vms_UpdateFLG is
''' reset to 0 only in Load.
''' </summary>
Friend Class FM_IRS01
	Inherits PCBank.FBWCommon.BaseForm
    '------------------------------------------------------------------------------
	'
	'   機能　：	振込らくらく訂正(総合振込)：出金口座情報入力画面
	'
	'   補足　：	なし
	'
	'   使用資源：	DB：超情報
	'   		ＳＤＩファイル　　：DQT.sdi
	'
	'   解説書：	umcsc_clskanri.doc　P.21:「起動情報の定義」
	'   			umcsckyhell.doc　P.25:「メンテ系画面の処理説明」
	'
	'------------------------------------------------------------------------------
	
	
	'===========================================================================
	'  <<変数定義>>
	'---------------------------------------------------------------------------
	
	'画面先頭エリア
	
	'更新有り=1,無し=0フラグ
	Dim vms_UpdateFLG As Integer
	
	'前項目との比較用
	Dim vms_CompareWork As Object
	
	'---振込らくらくヘッダーレコードセット
	Dim rec_Joho As FTRLibrary.PCBank.FBWCommon.DB.Recordset
	
	'===============================================================================
	'   機能      : 入力チェックを行うメソッド。
	'
	'   返り値    : 0 = 正常
	'             : 1 = エラー
	'
	'   機能説明  : 全ての入力チェックを行う。
	'
	'   備考      : なし
	'-------------------------------------------------------------------------------
	Private Function pnfs_Input_Check() As Integer
		
        ' Runs the checks in a fixed order (name, code, memo, PIN), stops at the first failure and
        ' moves focus to the box that failed, so the user fixes one field at a time.
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
		
		' Set to the error value up front so that every early Exit Function below returns 1
		' without assigning it again.
		pnfs_Input_Check = 1 'エラー時のリターン値
		
		'依頼人名（必須チェック）
		If otxt_IraiName.Text = "" Then
			' For an empty field the message is shown here; for the two helper checks that follow,
			' this method only moves focus and exits when the helper returns 1.
			Call cdz_Common.pfss_ErrMsg(7078)
			otxt_IraiName.Focus()
            TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
			Exit Function
		Else
			'1.依頼人名カナは以下の項目をチェック
			'　　・使用できない文字の有無（エラーメッセージ番号　7062）
			If cdz_IRM.pffs_CheckZenkaku(otxt_IraiName.Text) = 1 Then
				otxt_IraiName.Focus()
                TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
				Exit Function
			End If
			
			'　　・項目の長さチェック（エラーメッセージ番号　7063）
			If cdz_IRM.pffs_CheckLength(otxt_IraiName.Text, 40) = 1 Then
				otxt_IraiName.Focus()
                TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
				Exit Function
			End If
		End If 
		
		'会社コード（必須チェック）
		If otxt_KaisyaCode.Text = "" Then
			Call cdz_Common.pfss_ErrMsg(7078)
			otxt_KaisyaCode.Focus()
            TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
			Exit Function
		Else
			'2.依頼人コードは以下の項目をチェック
			'　　・数字の入力チェック（エラーメッセージ番号　7065)
			'  　・１０桁の入力チェック：入力文字数10以外の時（エラーメッセージ番号　7082）
			
			If cdz_Common.pffs_ChkOnlyNumber(otxt_KaisyaCode.Text) Then
				' The length is tested only after the all-digits check passes. For example,
				' "123456789" (nine digits) fails here with 7082, while "12345ABCDE" fails first
				' with 7065.
				If Len(otxt_KaisyaCode.Text) <> 10 Then
					Call cdz_Common.pfss_ErrMsg(7082)
					otxt_KaisyaCode.Focus()
                    TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
					Exit Function
				End If
				
			Else
				Call cdz_Common.pfss_ErrMsg(7065)
				otxt_KaisyaCode.Focus()
                TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
				Exit Function
			End If
		End If 
		'3.依頼人コードメモは以下の項目をチェック
		'　　・入力可能バイト数オーバーの時（エラーメッセージ番号　7064）
		If AnsiUtils.AnsiLenB(otxt_KaisyaMemo.Text) > otxt_KaisyaMemo.MaxLength Then
			' The memo is measured with AnsiUtils.AnsiLenB and compared with the box's MaxLength,
			' so the limit applies to that byte measure and not to the character count.
			Call cdz_Common.pfss_ErrMsg(7064)
			otxt_KaisyaMemo.Focus()
            TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
			Exit Function
		End If
		'4.通信暗証
		'●通信暗証チェック
		If cdz_Common.pffs_CheackTusin(otxt_TusinAnsyo.Text, False) = False Then
			' pffs_CheackTusin is called with False, and a False result counts as a failure.
			otxt_TusinAnsyo.Focus()
            TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
			Exit Function
		End If
		
		' Reached only when all four checks have passed.
		pnfs_Input_Check = 0 '正常終了なら0を返す
		
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
		
	End Function
	
	'=========================================================================
	'処理概要:  ヘッダーレコードの値をセットする
	'戻り値　: 　なし
	'=========================================================================
	Private Sub pnss_DataSet()
		' Receives the raw PIN column value and is then decrypted in place, so it is read back
		' after both calls.
		Dim vls_Ansyo As Object
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
		
		' Requires rec_Joho to be positioned on the row loaded by pnss_出金口座情報取得. VisibleChanged
		' calls that method first.
		olbl_BankCD.Text = rec_Joho.Fields("仕向銀行コード").Value
		olbl_BankKJ.Text = rec_Joho.Fields("仕向銀行名カナ").Value
		olbl_BranchCD.Text = rec_Joho.Fields("仕向支店コード").Value
		olbl_BranchKJ.Text = rec_Joho.Fields("仕向支店名カナ").Value
		olbl_Kamoku.Text = rec_Joho.Fields("内容").Value
		' Val followed by CStr drops leading zeros. For example, "0012345" becomes 12345 and is
		' shown as "12345".
		olbl_KozaNo.Text = CStr(Val(rec_Joho.Fields("口座番号").Value))
		olbl_TohoCode.Text = rec_Joho.Fields("当方センター確認コード").Value
		
		' An editable box is assigned only when its column is not null. A null column leaves
		' whatever text the box already held.
		If Not (IsDbNull(rec_Joho.Fields("依頼人名カナ").Value)) Then
			otxt_IraiName.Text = rec_Joho.Fields("依頼人名カナ").Value
		End If
		If Not (IsDbNull(rec_Joho.Fields("依頼人コード").Value)) Then
			otxt_KaisyaCode.Text = rec_Joho.Fields("依頼人コード").Value
		End If
		If Not (IsDbNull(rec_Joho.Fields("依頼人コードメモ").Value)) Then
			otxt_KaisyaMemo.Text = rec_Joho.Fields("依頼人コードメモ").Value
		End If
		If Not (IsDbNull(rec_Joho.Fields("通信暗証").Value)) Then
			' This is the reverse of the save path in pnss_DataUpdate (Encrypt, then
			' pfss_fromVariantToRS). The two sequences must stay mirrored for a stored PIN to read
			' back.
			Call FTRLibrary.PCBank.FBWCommon.DB.EBICDIC.pfss_fromRSToVariant(rec_Joho, "通信暗証", vls_Ansyo)
			Call PCBank.FBWCommon.Security.Decrypt(vls_Ansyo, "YOUR_ENCRYPTION_KEY")
			otxt_TusinAnsyo.Text = vls_Ansyo
		End If
		
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
		
	End Sub
	
	'=========================================================================
	'機能　 : 	DB値更新処理
	'   			依頼人名カナ、依頼人コード、依頼人コードメモ、通信暗証、を
	'   			更新します
	'戻り値　: 　なし
	'=========================================================================
	Private Sub pnss_DataUpdate()
		' Reused three times: first for the SQL text, then for the plaintext PIN, then for the
		' encrypted PIN passed to the record set.
		Dim p As String
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        Try

            ' Everything from the re-read to Update runs inside this transaction, so a failure at
            ' any step rolls back all four fields together.
            vgo_IRDB.BeginTrans()
            ' Re-selects the whole header row by HEAD_ID. This replaces the joined record set from
            ' load with one over the header table alone, which is the one updated below.
            p = "SELECT * FROM 総振らくらくヘッダ "
            p = p & " where HEAD_ID = " & vgs_FileNO
            rec_Joho = vgo_IRDB.Execute(p)

            ' 作成日 is overwritten with the current time on every save, even if no field changed.
            rec_Joho.Fields("作成日").Value = Now
            ' The name is stored trimmed; the code is stored exactly as typed.
            rec_Joho.Fields("依頼人名カナ").Value = Trim(otxt_IraiName.Text)
            rec_Joho.Fields("依頼人コード").Value = otxt_KaisyaCode.Text
            ' An empty memo is stored as DBNull. On the next load, pnss_DataSet skips null
            ' columns.
            rec_Joho.Fields("依頼人コードメモ").Value = IIf(otxt_KaisyaMemo.Text = "", DBNull.Value, otxt_KaisyaMemo.Text)

            ' An empty PIN is stored as DBNull; otherwise it is encrypted and converted through
            ' the EBICDIC helper before it is stored.
            If otxt_TusinAnsyo.Text = "" Then
                rec_Joho.Fields("通信暗証").Value = DBNull.Value
            Else
                p = otxt_TusinAnsyo.Text
                Call PCBank.FBWCommon.Security.Encrypt(p, "YOUR_ENCRYPTION_KEY")
                Call FTRLibrary.PCBank.FBWCommon.DB.EBICDIC.pfss_fromVariantToRS(rec_Joho, "通信暗証", p)
            End If

            ' The row must be updated before CommitTrans; otherwise the commit would not include
            ' the edited values.
            rec_Joho.Update()

            vgo_IRDB.CommitTrans()

        Catch ex As Exception

            ' The error is logged and shown, then the transaction is rolled back. Because this Sub
            ' returns nothing, both pnss_S11_Save and pnss_S11_Cancel go on to close the form
            ' whether or not the commit happened.
            TraceLog.ErrorLog(cdz_Common.vgs_UserID, ex)
            MsgBox(ErrorToString)

            vgo_IRDB.RollbackTrans()
        End Try

        ' Closes whichever record set is in rec_Joho after either commit or rollback.
        rec_Joho.Close()

        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
		
	End Sub
	
	'===============================================================================
	'   機能      : Visibleの変化時に処理を行うメソッド。
	'
	'   引き数    : sender : イベント発生元のオブジェクト
	'             : e      : イベントオブジェクト
	'
	'   返り値    : なし
	'
	'   機能説明  : Visibleがtrueになった時にこのフォームの各項目に初期値をセットする。
	'             : Visibleがfalseの時は何もしない。
	'
	'   備考      : なし
	'-------------------------------------------------------------------------------
	Private Sub FM_IRS01_VisibleChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.VisibleChanged
		
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
		
		' This handler runs every time the form is shown. Hiding the form does nothing, so the
		' data is reloaded on each show.
		If Me.Visible = False Then '前の画面に戻る場合に処理が抜ける
            TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
			Exit Sub
		End If
		
		' The order matters: pnss_DataSet reads rec_Joho, which this call fills.
		Call pnss_出金口座情報取得()
		Call pnss_DataSet()
		'フォーカスを設定する
		otxt_IraiName.Focus()
		
        ' Setting focus above fires otxt_IraiName_Enter, which records the loaded name as the
        ' comparison baseline.
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
		
	End Sub
	
	'=========================================================================
	'  機能　　　: 出金口座情報を取得する
	'  戻り値　　: なし
	'=========================================================================
	Private Sub pnss_出金口座情報取得()
		Dim w_SQLStr As String
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
		
		'振込依頼人情報取得
		w_SQLStr = "SELECT 仕向銀行コード, 仕向銀行名カナ, 当方センター確認コード, 依頼人コード, 依頼人名カナ, 仕向支店コード, 仕向支店名カナ, "
		' 内容 comes from CSらくらく科目 and is what pnss_DataSet shows in olbl_Kamoku.
		w_SQLStr = w_SQLStr & "依頼人コードメモ, 通信暗証, 預金種目, 口座番号, 作成日, CSらくらく科目.内容 "
		' Because this is an INNER JOIN, a header whose 預金種目 has no matching コード returns no row.
		w_SQLStr = w_SQLStr & "FROM 総振らくらくヘッダ INNER JOIN CSらくらく科目 ON 総振らくらくヘッダ.預金種目 = CSらくらく科目.コード "
		w_SQLStr = w_SQLStr & "where HEAD_ID = " & vgs_FileNO
		rec_Joho = vgo_IRDB.Execute(w_SQLStr)
		
		' Binds odat_Joho_S11 to the same data source as rec_Joho.
		odat_Joho_S11.DataSource = rec_Joho.DataSource
		
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
		
	End Sub
	
	'===============================================================================
	'   機能      : Loadの変化時に処理を行うメソッド。
	'
	'   引き数    : なし
	'
	'   返り値    : なし
	'
	'   機能説明  : 　フォームの初期表示を行う為の処理
    '   備考      : なし
    '-------------------------------------------------------------------------------
	Private Sub FM_IRS01_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        '画面のセンタリングを行う
        Call pfss_Centering(Me)

		'Visible が変化する時に自動ではコールされない為
		vms_UpdateFLG = 0
		
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
		
	End Sub
	
	'===============================================================================
	'   機能      :
	'
	'   引き数    :
	'
	'   返り値    : なし
	'
	'   機能説明  : 取消ボタンを押された時の処理.
	'
	'   備考      : なし
	'-------------------------------------------------------------------------------
	Private Sub pnss_S11_Cancel()
		' Holds the button result from DispMsg, which is compared against MsgBoxResult values.
		Dim vls_String As Integer
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
		
		'データに変更があった場合
		If vms_UpdateFLG = 1 Then
			
			'更新処理の確認を行う
			vls_String = MessageService.DispMsg(4107, "")
			
			' Yes validates and saves, keeping the form open if validation fails. No falls through
			' to close without saving. Any other answer keeps the form open unchanged.
			Select Case vls_String
				Case MsgBoxResult.Yes
					
					'入力値チェック
					If pnfs_Input_Check = 1 Then
                        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
						Exit Sub
					Else
						
						'DB値の更新を行う
						Call pnss_DataUpdate()
					End If 

				Case MsgBoxResult.No
				Case Else
                    TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
					Exit Sub
			End Select
			
		End If 
		
		' Reached when nothing changed, when the user answered No, or after the update on Yes.
		Me.Close()
		Me.Dispose()


        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
		
	End Sub
	
	'===============================================================================
	'   機能      :
	'
	'   引き数    :
	'
	'   返り値    : なし
	'
	'   機能説明  : 確定ボタンを押された時の処理.(入力チェック後にフォーム終了)
	'
	'   備考      : なし
	'-------------------------------------------------------------------------------
	Private Sub pnss_S11_Save()
        ' Validation and update run whether or not vms_UpdateFLG is set, so confirming always
        ' rewrites the row and stamps 作成日.
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
		
		'入力値チェックを行う
		If pnfs_Input_Check = 1 Then
            TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
			Exit Sub
		End If
		
		'DB値の更新を行う
		Call pnss_DataUpdate()
		
		Me.Close()
		Me.Dispose()
		
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
		
	End Sub
	
	'===============================================================================
	'   機能      :
	'
	'   引き数    : sender : イベント発生元のオブジェクト
	'             : e      : イベントオブジェクト
	'
	'   返り値    : なし
	'
    '   機能説明  : ツールバーの確定ボタンを押した時にpcss_ToolButtonに
    '　　　　　　　  パラメータを渡す
	'
	'   備考      : なし
	'--------------------------------------------------------------------------------

	Private Sub ocsc_ToolButton_0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_ToolButton_0.Click
		
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
		
		'ocsc_ToolButton(0)のClick処理へ
		Call ocsc_ToolButton_Click(0)

        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
		
	End Sub
	
	'===============================================================================
	'   機能      :
	'
	'   引き数    : sender : イベント発生元のオブジェクト
	'             : e      : イベントオブジェクト
	'
	'   返り値    : なし
	'
    '   機能説明  : ツールバーのキャンセルボタンを押した時にpcss_ToolButtonに
    '　　　　　　　  パラメータを渡す
	'
	'   備考      : なし
	'--------------------------------------------------------------------------------

	Private Sub ocsc_ToolButton_1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_ToolButton_1.Click
		
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
		
		'ocsc_ToolButton(1)のClick処理へ
		Call ocsc_ToolButton_Click(1)

        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
		
	End Sub
	
	'===============================================================================
	'   機能      :
	'
	'   引き数    : I : ボタンInstance
	'
	'   返り値    : なし
	'
	'   機能説明  :  I の種別によって適切な個別処理メソッドに移行.
	'
	'               0 : 確定ボタン
	'               1 : 取消ボタン
	'
	'   備考      : なし
	'－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－
	Private Sub ocsc_ToolButton_Click(ByRef vms_I As Integer)
		
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
		' Only instances 0 and 1 are handled; any other value does nothing.
		Select Case vms_I
			Case 0 '確定
				Call pnss_S11_Save()
			Case 1 '取消
				Call pnss_S11_Cancel()
		End Select
		
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
		
	End Sub
	
	Private Sub otxt_IraiName_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles otxt_IraiName.Leave
		
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
		
		' Compares the box with the text captured when it gained focus; Option Strict Off lets the
		' Object be compared late-bound. For example, entering with "ABC" and leaving with "ABD"
		' sets the flag. The flag is never lowered here, so editing a field back to its original
		' value on a later visit still leaves it at 1.
		If vms_CompareWork <> otxt_IraiName.Text Then
			vms_UpdateFLG = 1
		End If
		
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
		
	End Sub
	
	''' <summary>
	''' Same comparison as for the name box, using the baseline captured in otxt_KaisyaCode_Enter.
	''' </summary>
	Private Sub otxt_kaisyacode_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles otxt_KaisyaCode.Leave
		
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
		
		If vms_CompareWork <> otxt_KaisyaCode.Text Then
			vms_UpdateFLG = 1
		End If
		
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
		
	End Sub
	
	Private Sub otxt_KaisyaMemo_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles otxt_KaisyaMemo.Leave
		
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
		
		If vms_CompareWork <> otxt_KaisyaMemo.Text Then
			vms_UpdateFLG = 1
		End If
		
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
		
	End Sub
	
	Private Sub otxt_TusinAnsyo_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles otxt_TusinAnsyo.Leave
		
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
		
		If vms_CompareWork <> otxt_TusinAnsyo.Text Then
			vms_UpdateFLG = 1
		End If
		
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
		
	End Sub
	
	''' <summary>
	''' Selects the existing text so that typing replaces it, and stores the current value as the
	''' baseline for the matching Leave handler.
	''' </summary>
	Private Sub otxt_IraiName_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles otxt_IraiName.Enter
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        otxt_IraiName.SelectionStart = 0                            '入力した文字がまだ反転する！
		otxt_IraiName.SelectionLength = 40
        vms_CompareWork = otxt_IraiName.Text
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub
	
    Private Sub otxt_KaisyaCode_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles otxt_KaisyaCode.Enter
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        otxt_KaisyaCode.SelectionStart = 0                            '入力した文字がまだ反転する！
		' 10 matches the exact length that pnfs_Input_Check requires for this code.
		otxt_KaisyaCode.SelectionLength = 10
        vms_CompareWork = otxt_KaisyaCode.Text
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub
	
    Private Sub otxt_KaisyaMemo_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles otxt_KaisyaMemo.Enter
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        otxt_KaisyaMemo.SelectionStart = 0                            '入力した文字がまだ反転する！
        ' This selection length is fixed at 30 and does not read the box's MaxLength, which is the
        ' limit pnfs_Input_Check uses for the memo.
        otxt_KaisyaMemo.SelectionLength = 30
        vms_CompareWork = otxt_KaisyaMemo.Text
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub
	
    Private Sub otxt_TusinAnsyo_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles otxt_TusinAnsyo.Enter
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        otxt_TusinAnsyo.SelectionStart = 0                            '入力した文字がまだ反転する！
        otxt_TusinAnsyo.SelectionLength = 6
        ' The baseline here is the decrypted plaintext set by pnss_DataSet, so the comparison is
        ' between plaintext values.
        vms_CompareWork = otxt_TusinAnsyo.Text
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub
End Class
