Option Strict Off
Option Explicit On

Imports PCBank.FBWCommon
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

Partial Friend Class FM_IRM03
	Inherits PCBank.FBWCommon.BaseForm

	''' <summary>
	''' 明細レコードセットのカレント行を画面に表示する
	''' </summary>
	''' <remarks>FMZ_0006（検索）からも呼ばれる</remarks>
	Public Sub pfss_DataSet()
		TraceLog.DebugLog(vgs_UserID, "開始")

		Dim vli_Index As Integer

		'明細が無い場合は画面をクリアする
		If rec_Meisai.RecordCount = 0 Then
			Call pfss_FormCrear()
			TraceLog.DebugLog(vgs_UserID, "終了")
			Exit Sub
		End If
		' A Find that matched nothing leaves the recordset at EOF; the first detail is shown then.
		If rec_Meisai.EOF Then
			rec_Meisai.MoveFirst()
		End If

		With rec_Meisai
			'振込不能事由・状態・当初情報
			olbl_FurikomiFunou.Text = IIf(IsDBNull(.Fields("振込不能").Value), "", .Fields("振込不能").Value)
			' The send-state label must be set before the correction method below, because the
			' correction-method handler reads it to lock a sent detail.
			olbl_SousinZyoutai.Text = IIf(IsDBNull(.Fields("状態").Value), "", .Fields("状態").Value)
			' The detail query selects 当初会社コード twice, so Jet names the column Table.column.
			olbl_TousyoKaisya.Text = IIf(IsDBNull(.Fields("総振らくらくデータ.当初会社コード").Value), "", .Fields("総振らくらくデータ.当初会社コード").Value)
			olbl_TousyoFurikomi.Text = IIf(IsDBNull(.Fields("前振込").Value), "", .Fields("前振込").Value)

			'受取人
			olbl_UketoriKN.Text = IIf(IsDBNull(.Fields("当初受取人名カナ").Value), "", .Fields("当初受取人名カナ").Value)
			otxt_UketoriKN.Text = IIf(IsDBNull(.Fields("受取人名カナ").Value), "", .Fields("受取人名カナ").Value)
			olbl_UketoriNo1.Text = IIf(IsDBNull(.Fields("受取人番号１").Value), "", .Fields("受取人番号１").Value)
			olbl_UketoriNo2.Text = IIf(IsDBNull(.Fields("受取人番号２").Value), "", .Fields("受取人番号２").Value)

			'被仕向銀行・支店（ラベルは当初、テキストは訂正後）
			olbl_BankCD.Text = IIf(IsDBNull(.Fields("当初被仕向銀行コード").Value), "", .Fields("当初被仕向銀行コード").Value)
			olbl_BankKN.Text = IIf(IsDBNull(.Fields("当初被仕向銀行名カナ").Value), "", .Fields("当初被仕向銀行名カナ").Value)
			olbl_BranchCD.Text = IIf(IsDBNull(.Fields("当初被仕向支店コード").Value), "", .Fields("当初被仕向支店コード").Value)
			olbl_BranchKN.Text = IIf(IsDBNull(.Fields("当初被仕向支店名カナ").Value), "", .Fields("当初被仕向支店名カナ").Value)
			otxt_BankCD.Text = IIf(IsDBNull(.Fields("被仕向銀行コード").Value), "", .Fields("被仕向銀行コード").Value)
			otxt_BankKN.Text = IIf(IsDBNull(.Fields("被仕向銀行名カナ").Value), "", .Fields("被仕向銀行名カナ").Value)
			otxt_BranchCD.Text = IIf(IsDBNull(.Fields("被仕向支店コード").Value), "", .Fields("被仕向支店コード").Value)
			otxt_BranchKN.Text = IIf(IsDBNull(.Fields("被仕向支店名カナ").Value), "", .Fields("被仕向支店名カナ").Value)
			' The shown codes count as already looked up, so leaving the fields unchanged does not
			' look them up again and overwrite the stored names.
			vms_BankSearch = otxt_BankCD.Text
			vms_BranchSearch1 = otxt_BankCD.Text
			vms_BranchSearch2 = otxt_BankKN.Text
			vms_BranchSearch3 = otxt_BranchCD.Text

			'科目（ラベルは当初の科目名、コンボは訂正後の預金種目 1,2,4,9 をリスト位置 0～3 へ）
			olbl_Kamoku.Text = IIf(IsDBNull(.Fields("科目").Value), "", .Fields("科目").Value)
			vli_Index = -1
			If Not IsDBNull(.Fields("預金種目").Value) Then
				Select Case .Fields("預金種目").Value
					Case 1
						vli_Index = 0
					Case 2
						vli_Index = 1
					Case 4
						vli_Index = 2
					Case 9
						vli_Index = 3
				End Select
			End If
			ocbo_Kamoku.SelectedIndex = vli_Index

			'口座番号
			olbl_InKozaNo.Text = IIf(IsDBNull(.Fields("当初口座番号").Value), "", .Fields("当初口座番号").Value)
			otxt_InKozaNo.Text = IIf(IsDBNull(.Fields("口座番号").Value), "", .Fields("口座番号").Value)

			'振込金額
			olbl_FurikomiGaku.Text = VB6.Format(.Fields("振込金額").Value, "#,##0")
			' The detail query carries no 取扱 column, so the label is left empty.
			olbl_Toriatukai.Text = ""

			'振込日（手作業の日付）。未設定なら今年を年とする
			If IsDBNull(.Fields("振込日").Value) Then
				otxt_ShiteiM.Text = ""
				otxt_ShiteiD.Text = ""
				vms_Year = Year(Today)
			Else
				otxt_ShiteiM.Text = VB6.Format(.Fields("振込日").Value, "m")
				otxt_ShiteiD.Text = VB6.Format(.Fields("振込日").Value, "d")
				vms_Year = Year(.Fields("振込日").Value)
			End If

			'訂正方法（1:再振込 2:組戻し 3:手作業 4:保留 をリスト位置 0～3 へ）
			vli_Index = -1
			If Not IsDBNull(.Fields("訂正方法").Value) Then
				If .Fields("訂正方法").Value >= 1 And .Fields("訂正方法").Value <= 4 Then
					vli_Index = .Fields("訂正方法").Value - 1
				End If
			End If
			' The handler sets the controls for this detail's state. Setting an index equal to the
			' current one raises no event, so the handler is then called directly.
			If ocbo_Teisei.SelectedIndex = vli_Index Then
				Call ocbo_Teisei_SelectedIndexChanged(ocbo_Teisei, New System.EventArgs())
			Else
				ocbo_Teisei.SelectedIndex = vli_Index
			End If

			'表示中の明細
			cdz_IRM.vgs_SerialNO = .Fields("DATA_ID").Value
		End With

		' Filling the boxes raised their TextChanged handlers; what is shown is not an edit.
		vgs_UpdateFLG = 0

		TraceLog.DebugLog(vgs_UserID, "終了")
	End Sub

	''' <summary>
	''' 保存処理（チェック後、明細を更新し、ヘッダの件数を再算出する）
	''' </summary>
	''' <returns>0:正常 1:エラー</returns>
	Private Function pnfs_RecordSave() As Integer
		TraceLog.DebugLog(vgs_UserID, "開始")

		Dim vli_DataID As Integer

		pnfs_RecordSave = 1

		'必須チェック
		If pnfs_HissuCheck() = 1 Then
			TraceLog.DebugLog(vgs_UserID, "終了")
			Exit Function
		End If

		'入力チェック
		If pnfs_InputCheck() = 1 Then
			TraceLog.DebugLog(vgs_UserID, "終了")
			Exit Function
		End If

		vli_DataID = rec_Meisai.Fields("DATA_ID").Value

		'DBデータ更新
		Call pnss_DataUpdate()

		'総振り合計欄の再算出
		Call pnss_HeadUpdate()

		'レコードセットを再取得し、保存した明細に位置付ける
		rec_Meisai.Requery()
		rec_Meisai.Find("DATA_ID=" & vli_DataID, 0, FTRLibrary.mdlEnum.SearchDirectionEnum.adSearchForward)
		rec_JOHO.Requery()
		rec_JOHO.MoveFirst()

		pnfs_RecordSave = 0
		TraceLog.DebugLog(vgs_UserID, "終了")
	End Function

	''' <summary>
	''' 総振らくらくヘッダの訂正方法別件数・合計件数を明細から再算出する（cdz_IRM.pfss_HeadUpdate を１つのトランザクションで）
	''' </summary>
	Private Sub pnss_HeadUpdate()
		TraceLog.DebugLog(vgs_UserID, "開始")

		Try
			vgo_IRDB.BeginTrans()
			Call cdz_IRM.pfss_HeadUpdate()
			vgo_IRDB.CommitTrans()
		Catch ex As Exception
			TraceLog.ErrorLog(vgs_UserID, ex)
			vgo_IRDB.RollbackTrans()
			Throw ex
		End Try

		TraceLog.DebugLog(vgs_UserID, "終了")
	End Sub

	''' <summary>
	''' 返却資金入金口座（ヘッダ）の情報と件数を取得し、画面上部に表示する
	''' </summary>
	Private Sub pnss_合計情報取得()
		TraceLog.DebugLog(vgs_UserID, "開始")

		Dim vlo_QD As FTRLibrary.PCBank.FBWCommon.DB.Command

		vlo_QD = vgo_IRDB.ViewsCommand("Q_IRM03_S合計情報")
		vlo_QD.set_Parameters("PARAM1", cdz_IRM.vgs_FileNO)
		rec_JOHO = vlo_QD.Execute
		odat_Joho_M21.DataSource = rec_JOHO.DataSource

		'返却資金入金口座情報の表示
		Label5_1.Text = IIf(IsDBNull(rec_JOHO.Fields("仕向支店コード").Value), "", rec_JOHO.Fields("仕向支店コード").Value)
		Label6.Text = IIf(IsDBNull(rec_JOHO.Fields("仕向支店名カナ").Value), "", rec_JOHO.Fields("仕向支店名カナ").Value)
		Label8.Text = IIf(IsDBNull(rec_JOHO.Fields("科目").Value), "", rec_JOHO.Fields("科目").Value)
		Label7.Text = IIf(IsDBNull(rec_JOHO.Fields("口座番号").Value), "", rec_JOHO.Fields("口座番号").Value)
		Label14.Text = IIf(IsDBNull(rec_JOHO.Fields("依頼人コード").Value), "", rec_JOHO.Fields("依頼人コード").Value)

		TraceLog.DebugLog(vgs_UserID, "終了")
	End Sub

	''' <summary>
	''' 受取人名カナのチェック（全角文字・桁数）
	''' </summary>
	''' <returns>0:正常 1:エラー（メッセージ表示済）</returns>
	Private Function pnfs_Check_UketoriKN() As Integer
		TraceLog.DebugLog(vgs_UserID, "開始")

		pnfs_Check_UketoriKN = 1

		'使用できない文字（全角）の有無
		If cdz_IRM.pffs_CheckZenkaku(otxt_UketoriKN.Text) = 1 Then
			TraceLog.DebugLog(vgs_UserID, "終了")
			Exit Function
		End If

		'項目の長さ（受取人名は３０桁）
		If cdz_IRM.pffs_CheckLength(otxt_UketoriKN.Text, 30) = 1 Then
			TraceLog.DebugLog(vgs_UserID, "終了")
			Exit Function
		End If

		pnfs_Check_UketoriKN = 0
		TraceLog.DebugLog(vgs_UserID, "終了")
	End Function

	''' <summary>
	''' 銀行コードのチェック（半角数字・４桁）。未入力は必須チェックに任せる
	''' </summary>
	''' <returns>0:正常 1:エラー（メッセージ表示済）</returns>
	Private Function pnfs_Check_BankCD() As Integer
		TraceLog.DebugLog(vgs_UserID, "開始")

		pnfs_Check_BankCD = 1

		If cdz_IRM.pffs_CheckNumeric(otxt_BankCD.Text) = 1 Then
			TraceLog.DebugLog(vgs_UserID, "終了")
			Exit Function
		End If

		If cdz_IRM.pffs_CheckLength2(otxt_BankCD.Text, 4) = 1 Then
			Call cdz_Common.pfss_ErrMsg(7082)
			TraceLog.DebugLog(vgs_UserID, "終了")
			Exit Function
		End If

		pnfs_Check_BankCD = 0
		TraceLog.DebugLog(vgs_UserID, "終了")
	End Function

	''' <summary>
	''' 支店コードのチェック（半角数字・３桁）。未入力は必須チェックに任せる
	''' </summary>
	''' <returns>0:正常 1:エラー（メッセージ表示済）</returns>
	Private Function pnfs_Check_BranchCD() As Integer
		TraceLog.DebugLog(vgs_UserID, "開始")

		pnfs_Check_BranchCD = 1

		If cdz_IRM.pffs_CheckNumeric(otxt_BranchCD.Text) = 1 Then
			TraceLog.DebugLog(vgs_UserID, "終了")
			Exit Function
		End If

		If cdz_IRM.pffs_CheckLength2(otxt_BranchCD.Text, 3) = 1 Then
			Call cdz_Common.pfss_ErrMsg(7082)
			TraceLog.DebugLog(vgs_UserID, "終了")
			Exit Function
		End If

		pnfs_Check_BranchCD = 0
		TraceLog.DebugLog(vgs_UserID, "終了")
	End Function

	''' <summary>
	''' 数字入力欄のキーフィルタ。数字と制御キー（BackSpace 等）以外は 0 を返して入力させない
	''' </summary>
	Private Function pnfs_KeyPress(ByVal KeyAscii As Integer) As Integer
		TraceLog.DebugLog(vgs_UserID, "開始")

		If (KeyAscii >= Asc("0") And KeyAscii <= Asc("9")) Or KeyAscii < 32 Then
			pnfs_KeyPress = KeyAscii
		Else
			pnfs_KeyPress = 0
		End If

		TraceLog.DebugLog(vgs_UserID, "終了")
	End Function

End Class
