' A search dialog that moves the current record of another form's recordset to a row matching a
' chosen condition, then refreshes that form's display. The four tool buttons all call
' ocsc_ToolButton_Click. Index 3 hides the dialog, and indexes 0 to 2 run pnss_S26_Search as
' first, next or previous search. The search checks that a condition and a pattern are present,
' rejects double quotes through pfss_KensakuChk, builds a Find criterion for the selected column,
' and takes the recordset from FM_IRM02 or FM_IRM03 depending on olbl_shubetu. If nothing matches,
' the earlier record position is put back.
Option Strict Off
Option Explicit On
Imports FTRLibrary.PCBank.FBWCommon.DB
Imports FTRLibrary.mdlEnum
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

Friend Class FMZ_0006
	Inherits PCBank.FBWCommon.BaseForm
	' ===============================================================================
	'　機能：候補検索
	' ===============================================================================
	
	' 機能: 検索例外文字のチェック
	' 引数: i_wk  - (I/ )チェック対象文字列
	' 戻値: True  - OK
	'       False - NG
	' 機能説明: 検索文字列AAA"BBBCCCが渡される。
	'           i_wkに文字"が含まれていればFalse,含まれていなければTrue
	Function pfss_KensakuChk(ByRef i_Wk As String) As Boolean
		Call PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "開始")
		' 機能説明
		'デリゲート元 : pnss_S26_Search
		' 機能修正履歴:
		Dim pfsv_ret As Boolean
		Dim mself As Integer
		' The result starts as True, so an empty string passes because the loop never runs; the
		' first double quote found returns False at once, e.g. AB"C fails at position 3.
		pfsv_ret = True
		For mself = 1 To Len(i_Wk)
			If Mid(i_Wk, mself, 1) = """" Then
				pfsv_ret = False
				Call PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "終了")
				pfss_KensakuChk = pfsv_ret
				Exit Function
			End If
		Next 
		Call PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "終了")
		pfss_KensakuChk = pfsv_ret
	End Function
	
	Private Sub FMZ_0006_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        Call PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "開始")
		' This handler fires on both show and hide, but the combo only gets focus when the form
		' becomes visible.
		If Me.Visible = False Then
            Call PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "終了")
			Exit Sub
		End If
		
		ocbo_jyoken.Focus()
        Call PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "終了")
	End Sub
	
	Private Sub FMZ_0006_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Call PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "開始")
        Call pfss_Centering(Me)

        ' Items are added only while the combo is empty, so loading again does not duplicate them;
        ' their order fixes the meaning of SelectedIndex 0 to 3 in the IME switch and in
        ' pnss_S26_Search.
        If ocbo_jyoken.Items.Count = 0 Then
            ocbo_jyoken.Items.Add("受取人名")
            ocbo_jyoken.Items.Add("受取人番号１")
            ocbo_jyoken.Items.Add("受取人番号２")
            ocbo_jyoken.Items.Add("当初会社コード")
        End If
        Call PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "終了")
	End Sub
	
	Private Sub ocbo_jyoken_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocbo_jyoken.SelectedIndexChanged
        Call PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "開始")
		' The name search (0) takes half-width katakana; the three code searches turn the IME off;
		' with no selection (-1) ImeMode is left unchanged.
		Select Case ocbo_jyoken.SelectedIndex
			Case 0
				otxt_Pattern.ImeMode = System.Windows.Forms.ImeMode.KatakanaHalf
			Case 1
				otxt_Pattern.ImeMode = System.Windows.Forms.ImeMode.Disable
			Case 2
				otxt_Pattern.ImeMode = System.Windows.Forms.ImeMode.Disable
			Case 3
				otxt_Pattern.ImeMode = System.Windows.Forms.ImeMode.Disable
		End Select
        Call PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "終了")
	End Sub
	
	Private Sub ocsc_ToolButton_0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_ToolButton_0.Click
        Call PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "開始")
        Call ocsc_ToolButton_Click(0)
        Call PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "終了")
	End Sub
	
	Private Sub ocsc_ToolButton_1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_ToolButton_1.Click
        Call PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "開始")
        Call ocsc_ToolButton_Click(1)
        Call PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "終了")
	End Sub
	
	Private Sub ocsc_ToolButton_2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_ToolButton_2.Click
        Call PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "開始")
        Call ocsc_ToolButton_Click(2)
        Call PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "終了")
	End Sub
	
	Private Sub ocsc_ToolButton_3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_ToolButton_3.Click
        Call PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "開始")
        Call ocsc_ToolButton_Click(3)
        Call PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "終了")
	End Sub

	' ｸﾘｯｸ処理
	Private Sub ocsc_ToolButton_Click(ByRef Index As Integer)
        Call PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "開始")
		' Every index other than 3 is passed on unchanged and chooses the Find skip count and
		' direction in pnss_S26_Search.
		Select Case Index
			Case 3 ' 閉じる
				Call pnss_S26_Return()
			Case Else
				Call pnss_S26_Search(Index)
		End Select
        Call PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "終了")
	End Sub
	
	' 機能: 画面を閉じる
	' 戻値: なし
	' 機能説明: ありません。
	Private Sub pnss_S26_Return()
        ' Hide keeps the form instance and its entered condition and pattern for the next time it
        ' is shown, when VisibleChanged puts the focus back on the combo.
        Call PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "開始")
		' 機能説明
		'デリゲート元 : ocsc_ToolButton
		' 機能修正履歴:
		Call Me.Hide()
        Call PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "終了")
	End Sub
	
	' 機能: ﾃﾞｰﾀ検索処理（受取人名)
	' 引数: Index  - (I/ )ﾎﾞﾀﾝｲﾝﾃﾞｯｸｽ
	' 戻値: なし
	' 機能説明: (1)検索文字による個人検索
	'           (2)検索文字 + % による団体検索
	Private Sub pnss_S26_Search(ByRef Index As Integer)
        Dim retint As Integer
        Call PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "開始")
        ' 機能説明
        '　ボタンのＩｎｄｅｘを取る　→　ボタンのカラム名に移す
        '　(1)個人検索実行
        '　パターンコード
        '　一致 → エラー
        '　一致しない→レコードポインタ及び画面制御変数移動
        '　(2)検索文字 + ％による団体検索実行

        ' 機能修正履歴:
        Dim pfsl_SS As String
        Dim pfsl_WORK As String = ""
        Dim pfsl_RS As Recordset
        Dim pfsl_POSD As Integer

        '入力検索条件未設定の場合
        If ocbo_jyoken.SelectedIndex = -1 Then
            ' A missing condition and a blank pattern both show message 7078; only the control
            ' that gets focus differs.
            Call pfss_ErrMsg(7078)
            ocbo_jyoken.Focus()
            Call PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "終了")
            Exit Sub
        End If
        ' 入力検索パターン未設定の場合
        If Trim(otxt_Pattern.Text) = "" Then
            Call pfss_ErrMsg(7078)
            otxt_Pattern.Focus()
            Call PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "終了")
            Exit Sub
        End If
        ' 検索パターンの例外文字("")のチェック
        If pfss_KensakuChk(otxt_Pattern.Text) = False Then

            Call pfss_ErrMsg(7113) 'エラーメッセージ表示サブルーチン(7113)
            otxt_Pattern.Focus() '検索パターンにフォーカスを移す
            Call PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "終了")
            Exit Sub
        End If

        ' A percent sign becomes [%] so it matches literally instead of acting as a wildcard, and
        ' a single quote is doubled so it cannot end the literal, e.g. 10%'A becomes 10[%]''A.
        pfsl_SS = Replace(Replace(otxt_Pattern.Text, "%", "[%]"), "'", "''") ' 検索文字 と 団体検索用 検索文字

        Select Case ocbo_jyoken.SelectedIndex
            Case 0
                ' This is a prefix match, e.g. pattern ABC gives 受取人名ソートカナ like 'ABC%'.
                pfsl_WORK = "受取人名ソートカナ like '" & pfsl_SS & "%'"
            Case 1
                ' Format with ten zeros left-pads numeric text to ten digits, e.g. 123 becomes
                ' 0000000123, so that it compares equal to the stored code.
                pfsl_WORK = "受取人番号1 = '" & VB6.Format(pfsl_SS, "0000000000") & "'"
            Case 2
                ' When pffs_isSeisuu accepts the text, a padded exact match is used; otherwise the
                ' raw text is used as a prefix pattern.
                If pffs_isSeisuu(pfsl_SS, 0) Then
                    pfsl_WORK = "受取人番号2 = '" & VB6.Format(pfsl_SS, "0000000000") & "'"
                Else
                    pfsl_WORK = "受取人番号2 like '" & pfsl_SS & "%'"
                End If

            Case 3
                pfsl_WORK = "当初会社コード = '" & VB6.Format(pfsl_SS, "0000000000") & "'"
        End Select

        '現在表示しているデータは元表示なのか外貨に対する場合を判断
        If olbl_shubetu.Text = 0 Then
            ' A label value of 0 searches FM_IRM02's vmo_RS_Origin; any other value searches
            ' FM_IRM03's rec_Meisai; the comparison with the label text relies on Option Strict
            ' Off conversion.
            pfsl_RS = FM_IRM02.vmo_RS_Origin
        Else
            pfsl_RS = FM_IRM03.rec_Meisai
        End If
        ' The position is saved before Find moves the pointer, so that a failed search can put it
        ' back.
        pfsl_POSD = pfsl_RS.RecordPostion  ' 現在のレコードポインタの位置を記録
        ' 個人検索開始
        Select Case Index
            Case 0
                ' Index 0 calls Find with skip 0 forward, 1 with skip 1 forward, and 2 with skip 1
                ' backward.
                pfsl_RS.Find(pfsl_WORK, 0, SearchDirectionEnum.adSearchForward) ' 先頭明細
            Case 1
                pfsl_RS.Find(pfsl_WORK, 1, SearchDirectionEnum.adSearchForward) ' 次明細
            Case 2
                pfsl_RS.Find(pfsl_WORK, 1, SearchDirectionEnum.adSearchBackward) ' 前明細
        End Select

        ' 一覧表示用 != 0は外貨にて表示 それ以外（元）表示
        If pfsl_RS.EOF = True OrElse pfsl_RS.BOF = True Then

            ' Landing on EOF or BOF means no match; message 7112 is shown and the pointer is
            ' restored so the list stays where it was.
            retint = PCBank.FBWCommon.MessageService.DispMsg(7112, "") '該当データは存在しない旨表示

            pfsl_RS.RecordPostion = pfsl_POSD '検索前のカレントレコードポインタの位置に移動 
            Call PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "終了")
            Exit Sub
        End If


        If CDbl(olbl_shubetu.Text) = 0 Then  '元表示の場合
            '該当カラムが選択されている行があれば非選択にする
            Dim selectrow As System.Windows.Forms.DataGridViewRow
            ' Earlier selections are cleared first, so only the found row ends up selected.
            If FM_IRM02.odbg_Meisai_M2.SelectedRows.Count <> 0 Then
                For Each selectrow In FM_IRM02.odbg_Meisai_M2.SelectedRows
                    selectrow.Selected = False
                Next
            End If
            ' The grid row index is taken straight from RecordPostion, so grid rows must stay in
            ' the same order as the recordset.
            FM_IRM02.odbg_Meisai_M2.Rows(pfsl_RS.RecordPostion).Selected = True
            FM_IRM02.odbg_Meisai_M2.CurrentCell = FM_IRM02.odbg_Meisai_M2.Rows(pfsl_RS.RecordPostion).Cells(0)

            ' setDetailData is called after the current cell moves, so the detail display follows
            ' the found record.
            FM_IRM02.setDetailData()

        Else
            ' 外貨に対する振込情報の一覧表示
            Call FM_IRM03.pfss_DataSet()

        End If

        Call PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "終了")
	End Sub
	
	Private Sub otxt_Pattern_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles otxt_Pattern.Enter
        Call PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "開始")
		' On entry the pattern text is selected from the start, so typing replaces the previous
		' pattern.
		otxt_Pattern.SelectionStart = 0
		otxt_Pattern.SelectionLength = 30
        Call PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "終了")
	End Sub
End Class
