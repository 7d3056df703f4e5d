' Drives the input side of the correction form. It switches which fields, toolbar buttons and menu
' items are usable from the current rec_Meisai row, the send-state label and the chosen correction
' method. Editable text boxes mark the form as changed through vgs_UpdateFLG. Bank and branch
' codes are looked up through CDZ_BANK: each Enter handler stores the starting text in a vms_
' search field, and the matching Leave handler compares against it so a lookup reruns only after a
' real change. Other helpers reorder and rebind the detail grid, copy a calendar pick into the
' date boxes, and reset the form.
Imports PCBank.FBWCommon
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

Partial Friend Class FM_IRM03
    Inherits PCBank.FBWCommon.BaseForm
#Region "Designerメソッド内コード"
    '******************************************************************************
    '* Title    : 訂正方法が変わったときの処理
    '* Module   : PCBank>Data Processing>Doc Funcs>Sub Funcs>変更 
    '*          : 
    '* Argument :
    '*        1 : 
    '******************************************************************************
    Private Sub ocbo_Teisei_SelectedIndexChanged( _
                                        ByVal eventSender As System.Object, _
                                        ByVal eventArgs As System.EventArgs _
                                                              ) Handles ocbo_Teisei.SelectedIndexChanged

        '########################################################################
        '個別項目チェック
        '########################################################################

        '#################################
        ' * LOG
        '#################################
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        '################################
        ' * Processing
        '################################
        ' Enable切り替え
        ocbo_Teisei.Enabled = True

        ' 登録ボタンの非表示
        ocmd_Koza.Visible = False

        ' 送信済の場合のみ使用
        olbl_Furikomi(0).Visible = False
        ' All three olbl_Furikomi labels, the month/day boxes and toolbar button 8 are hidden
        ' first. Only the sent-state branch and correction method index 2 show them again, so a
        ' row in any other state never keeps the date inputs shown for a previous row.
        olbl_Furikomi(1).Visible = False
        olbl_Furikomi(2).Visible = False
        otxt_ShiteiM.Visible = False
        otxt_ShiteiD.Visible = False
        ocsc_ToolButton(8).Visible = False

        ' This is the baseline: kana boxes take half-width katakana and every edit field is
        ' enabled, with F1 save, F3 delete and F10 available. The branches below mostly switch
        ' parts of this back off, so a field a branch leaves alone keeps its baseline state.
        otxt_UketoriKN.ImeMode = System.Windows.Forms.ImeMode.KatakanaHalf
        otxt_BranchKN.ImeMode = System.Windows.Forms.ImeMode.KatakanaHalf
        otxt_BankKN.ImeMode = System.Windows.Forms.ImeMode.KatakanaHalf
        otxt_UketoriKN.Enabled = True                       ' 受取人名ｶﾅ
        ocsc_ToolButton(9).Visible = True                   ' F10 元に戻す⑨
        otxt_BranchCD.Enabled = True                        ' 支店コード
        otxt_BranchKN.Enabled = True                        ' 支店名カナ
        otxt_BankCD.Enabled = True                          ' 銀行コード
        otxt_BankKN.Enabled = True                          ' 銀行名カナ

        ocbo_Kamoku.Enabled = True                          ' 科目
        otxt_InKozaNo.Enabled = True                        ' 振込先口座番号
        ' Saving is controlled in two places, toolbar button visibility and the m_M2_Save menu
        ' item. Each later branch that removes saving turns off both.
        ocsc_ToolButton(0).Visible = True                   ' F1 保存ボタン①
        m_M2_Save.Enabled = True                            ' F1 保存
        ocsc_ToolButton(2).Visible = True                   ' F3 削除ボタン表示
        m_M2_Delete.Enabled = True                          ' F3 削除

        ' 取消/払戻/過誤払の場合
        olbl_Torikesi.Visible = False

        '########################################################################
        '取消/払戻/過誤払の場合の処理
        '########################################################################
        If rec_Meisai.RecordCount <= 0 OrElse rec_Meisai.Fields("取消区分").Value = 9 Then
            ' Reached when the list has no rows or the current row's 取消区分 is 9. OrElse matters
            ' here: with zero rows the Fields lookup is never evaluated. With a row, the
            ' cancellation label is shown. With none, button 1 is shown and delete button 2 is
            ' hidden.
            If rec_Meisai.RecordCount > 0 Then
                olbl_Torikesi.Visible = True
            Else
                ocsc_ToolButton(1).Visible = True
                ' On the cancelled-row path button 2 is not touched, so delete keeps the
                ' visibility the baseline gave it.
                ocsc_ToolButton(2).Visible = False
            End If

            ' 訂正方法
            ocbo_Teisei.SelectedIndex = -1
            ' Clearing the correction method before disabling it leaves no method chosen. Changing
            ' SelectedIndex in code raises SelectedIndexChanged when the index actually changes,
            ' which re-enters this handler. Since the row condition is unchanged, that nested call
            ' takes this same branch and ends at the Exit Sub below.
            ocbo_Teisei.Enabled = False
            ' The IME is switched off on the kana boxes together with disabling them; KatakanaHalf
            ' is only set while they are editable.
            otxt_UketoriKN.ImeMode = System.Windows.Forms.ImeMode.Disable
            otxt_BranchKN.ImeMode = System.Windows.Forms.ImeMode.Disable
            otxt_BankKN.ImeMode = System.Windows.Forms.ImeMode.Disable
            otxt_UketoriKN.Enabled = False                      ' 受取人名ｶﾅ
            ' From here on the payee, bank, branch, subject and account fields are locked, so an
            ' empty list or a cancelled row cannot be edited or saved through F1.
            ocsc_ToolButton(9).Visible = False                  ' F10  元に戻す
            otxt_BranchCD.Enabled = False                       ' 支店コード
            otxt_BranchKN.Enabled = False                       ' 支店名カナ
            otxt_BankCD.Enabled = False                         ' 銀行コード
            otxt_BankKN.Enabled = False                         ' 銀行名カナ

            ocbo_Kamoku.Enabled = False
            otxt_InKozaNo.Enabled = False                       ' 口座番号
            ocsc_ToolButton(0).Visible = False                  ' 保存④
            m_M2_Save.Enabled = False                           ' F1 保存

            ' This early exit writes its closing trace through DebugLog, while the normal end of
            ' the handler uses InfoLog.
            TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Exit Sub
        Else

            ' 送信状態切り替え
            If olbl_SousinZyoutai.Text <> "" Then
                ' 訂正方法
                ocbo_Teisei.Enabled = False

                ' 送信済の場合のみ使用
                olbl_Furikomi(0).Visible = True
                ' A non-empty 送信状態 label means the row is in the sent state. The method combo is
                ' locked and the date labels and month/day boxes are shown. Everything else,
                ' including save and delete, is disabled; the month/day boxes are not disabled
                ' here. Unlike method 2, button 8 stays hidden.
                olbl_Furikomi(1).Visible = True
                olbl_Furikomi(2).Visible = True
                otxt_ShiteiM.Visible = True
                otxt_ShiteiD.Visible = True

                ' Same IME rule as above: off whenever the kana boxes are disabled.
                otxt_UketoriKN.ImeMode = System.Windows.Forms.ImeMode.Disable
                otxt_BranchKN.ImeMode = System.Windows.Forms.ImeMode.Disable
                otxt_BankKN.ImeMode = System.Windows.Forms.ImeMode.Disable
                otxt_UketoriKN.Enabled = False                      ' 受取人名ｶﾅ
                ocsc_ToolButton(9).Visible = False                  ' F10 元に戻す

                ' The bank and branch codes are locked here along with their kana names, so no
                ' CDZ_BANK lookup can start from a sent row.
                otxt_BranchCD.Enabled = False                       ' 支店コード
                otxt_BranchKN.Enabled = False                       ' 支店名カナ
                otxt_BankCD.Enabled = False                         ' 銀行コード
                otxt_BankKN.Enabled = False                         ' 銀行名カナ

                ocbo_Kamoku.Enabled = False
                otxt_InKozaNo.Enabled = False                       ' 口座番号
                ocsc_ToolButton(0).Visible = False                   ' 保存
                m_M2_Save.Enabled = False

                ' Delete is removed both as toolbar button 2 and as the m_M2_Delete menu item, so
                ' neither route stays open for a sent row.
                ocsc_ToolButton(2).Visible = False                  ' 削除
                m_M2_Delete.Enabled = False

            Else
                ' In the not-sent state the correction method index picks the layout. Indexes 0
                ' and 3 keep the baseline, with every field editable. Index 1 only brings back the
                ' ocmd_Koza button hidden at the top. Index 2 shows the date inputs and button 8
                ' and locks the name, bank, branch, subject and account fields. Index -1, no
                ' selection, matches no case and also keeps the baseline.
                Select Case ocbo_Teisei.SelectedIndex
                    Case 0

                    Case 1

                        ' 送信済の場合のみ使用
                        ocmd_Koza.Visible = True

                    Case 2

                        ' 送信済の場合のみ使用
                        olbl_Furikomi(0).Visible = True
                        ' For index 2 the layout matches the sent state, except that button 8 is
                        ' shown and save and delete stay available from the baseline.
                        olbl_Furikomi(1).Visible = True
                        olbl_Furikomi(2).Visible = True
                        otxt_ShiteiM.Visible = True
                        otxt_ShiteiD.Visible = True
                        ocsc_ToolButton(8).Visible = True

                        otxt_UketoriKN.ImeMode = System.Windows.Forms.ImeMode.Disable
                        otxt_BranchKN.ImeMode = System.Windows.Forms.ImeMode.Disable
                        otxt_BankKN.ImeMode = System.Windows.Forms.ImeMode.Disable
                        otxt_UketoriKN.Enabled = False                      ' 受取人名ｶﾅ
                        ocsc_ToolButton(9).Visible = False

                        ' Bank and branch codes are locked for index 2 as well, so their Leave
                        ' lookups cannot change the name boxes while this method is chosen.
                        otxt_BranchCD.Enabled = False                       ' 支店コード
                        otxt_BranchKN.Enabled = False                       ' 支店名カナ
                        otxt_BankCD.Enabled = False                         ' 銀行コード
                        otxt_BankKN.Enabled = False                         ' 銀行名カナ

                        ' Save (F1) and delete (F3) are not touched in this case, unlike the sent
                        ' branch.
                        ocbo_Kamoku.Enabled = False
                        otxt_InKozaNo.Enabled = False                       ' 口座番号

                    Case 3

                End Select
            End If
        End If

        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")

    End Sub
    '******************************************************************************
    '* Title    : 銀行名カナの設定時の各制御処理
    '* Module   : PCBank>Data Processing>Doc Funcs>Sub Funcs>変更
    '*          : 
    '* Argument :
    '*        1 : 
    '******************************************************************************
    Private Sub otxt_BankCD_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles otxt_BankCD.TextChanged

        '########################################################################
        '個別項目チェック
        '########################################################################

        '#################################
        ' * LOG
        '#################################
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        '#################################
        ' * Processing
        '#################################
        ' 更新フラグ(変更あり)
        vgs_UpdateFLG = 1

        '#################################
        ' * LOG
        '#################################
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")

    End Sub
    '******************************************************************************
    '* Title    : 銀行名カナの選択時の各制御処理
    '* Module   : PCBank>Data Processing>Doc Funcs>Sub Funcs>変更
    '*          : 
    '* Argument :
    '*        1 : 
    '******************************************************************************
    Private Sub otxt_BankCD_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles otxt_BankCD.Enter

        '########################################################################
        '個別項目チェック
        '########################################################################

        '#################################
        ' * LOG
        '#################################
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        '#################################
        ' * Processing
        '#################################
        otxt_BankCD.SelectionStart = 0
        ' Selecting the first 4 characters lets typing replace the whole code. KeyUp waits for
        ' exactly 4 characters before looking the code up.
        otxt_BankCD.SelectionLength = 4
        ' The text on entry becomes the baseline that otxt_BankCD_Leave compares with. Leaving
        ' without editing therefore skips the lookup and any repeat of message 6048.
        vms_BankSearch = otxt_BankCD.Text

        '#################################
        ' * LOG
        '#################################
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")

    End Sub

    ''' <summary>
    ''' Runs on every key release in the bank code box. Once exactly 4 characters are present, it
    ''' asks CDZ_BANK.pffs_BankFind how many banks match, only to decide whether the bank kana box
    ''' keeps its tab stop. The name itself is written by otxt_BankCD_Leave.
    ''' </summary>
    Private Sub otxt_BankCD_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles otxt_BankCD.KeyUp

        '########################################################################
        '個別項目チェック
        '########################################################################
        '#################################
        ' * LOG
        '#################################
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        ' KeyCode carries no modifier flags, so Shift+Tab still matches Keys.Tab below.
        Dim KeyCode As Integer = eventArgs.KeyCode
        ' KeyData holds modifiers above the low 16 bits, and integer division by &H10000 moves
        ' them down. For example, Shift+Tab is 9 + 65536, which gives 1; Control alone gives 2 and
        ' Alt 4.
        Dim Shift As Integer = eventArgs.KeyData \ &H10000
        ' Fixed-length buffers that receive the lookup's names, padded with spaces to 15 and 20
        ' characters. Here only the return code is used.
        Dim vntBankKN As New Compatibility.VB6.FixedLengthString(15)     ' 銀行名カナ
        Dim vntBankKJ As New Compatibility.VB6.FixedLengthString(20)     ' 銀行名漢字

        '#################################
        ' * KeyProcess
        '#################################
        Select Case KeyCode
            ' A Tab release can reach this box just after focus moved into it, so it must not
            ' start a lookup. This path returns before the closing log entry.
            Case System.Windows.Forms.Keys.Tab
                Exit Sub

            Case Else

        End Select

        '#################################
        ' * Processing
        '#################################
        ' 銀行名称のセット
        If Len(otxt_BankCD.Text) = 4 Then
            ' Return codes: 0 no match, 1 exactly one bank, 2 several. Only a unique match takes
            ' the kana box out of the tab order; 0 and 2 keep it reachable. With 3 or 5
            ' characters, or an unlisted return code, TabStop keeps its previous value.
            Select Case CDZ_BANK.pffs_BankFind(otxt_BankCD.Text, vntBankKN.Value, vntBankKJ.Value)

                Case 0              ' 該当入力なし
                    otxt_BankKN.TabStop = True              ' 銀行名カナ

                ' For example, typing the fourth digit of a code that names one bank turns TabStop
                ' off, so Tab moves past the kana box.
                Case 1              ' 一意に特定
                    otxt_BankKN.TabStop = False              ' 銀行名カナ

                Case 2              ' 該当複数あり
                    otxt_BankKN.TabStop = True              ' 銀行名カナ

            End Select

        End If

        '#################################
        ' * LOG
        '#################################
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")

    End Sub
    '******************************************************************************
    '* Title    : 銀行名カナの離脱時の各制御処理
    '* Module   : PCBank>Data Processing>Doc Funcs>Sub Funcs>変更
    '*          : 
    '* Argument :
    '*        1 : 
    '******************************************************************************

    Private Sub otxt_BankCD_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles otxt_BankCD.Leave

        '########################################################################
        '個別項目チェック
        '########################################################################

        '#################################
        ' * LOG
        '#################################
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        ' Same buffer widths as in KeyUp. vntBankKN is trimmed before use because the fixed-length
        ' buffer pads the name to 15 characters.
        Dim vntBankKN As New Compatibility.VB6.FixedLengthString(15)     ' 銀行名カナ
        Dim vntBankKJ As New Compatibility.VB6.FixedLengthString(20)     ' 銀行名漢字

        '#################################
        ' * 項目チェック(銀行コード)
        '#################################
        vms_ErrorFLG = 1
        ' vms_ErrorFLG is raised before the check and cleared only when pnfs_Check_BankCD does not
        ' return 1. An invalid code therefore leaves the flag at 1 after this handler ends, and
        ' the name lookup below is skipped.
        If pnfs_Check_BankCD() = 1 Then
            TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
            Exit Sub
        End If
        ' Reached only after the check passes, so 0 here marks the bank code as accepted.
        vms_ErrorFLG = 0

        '#################################
        ' * 検索値がクリアされている場合でも銀行名の表示を行う
        '#################################
        If vms_BankSearch <> otxt_BankCD.Text Then

            '********************************
            ' * 銀行名称のセット
            '********************************
            Select Case CDZ_BANK.pffs_BankFind(otxt_BankCD.Text, vntBankKN.Value, vntBankKJ.Value)

                ' No bank for this code, so the kana box is emptied. Writing the kana box raises
                ' otxt_BankKN_TextChanged, which sets vgs_UpdateFLG to 1.
                Case 0              ' 該当入力なし
                    otxt_BankKN.Text = ""

                Case 1              ' 一意に特定
                    ' A unique match writes the trimmed kana name and returns at once.
                    ' vms_BankSearch is not updated on this path; the next otxt_BankCD_Enter sets
                    ' it again from the box.
                    otxt_BankKN.Text = Trim(vntBankKN.Value)

                    '#################################
                    ' * LOG
                    '#################################
                    TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
                    Exit Sub

                ' Several banks match, so message 6048 is shown and the kana box keeps whatever it
                ' had, leaving the choice to the user.
                Case 2              ' 該当複数あり
                    MessageService.DispMsg(6048, "")

            End Select
            ' Recording the code just looked up means that leaving the box again with the same
            ' code, without re-entering it, repeats neither the lookup nor the message.
            vms_BankSearch = otxt_BankCD.Text
        End If


        '#################################
        ' * LOG
        '#################################
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")

    End Sub
    '******************************************************************************
    '* Title    : 並替処理
    '* Module   : PCBank>Data Processing>Doc Funcs>Sub Funcs>変更
    '*          : 
    '*          : 
    '******************************************************************************
    Private Sub pnss_Sort()

        '########################################################################
        'LOG
        '########################################################################
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        ' ソート順Ｄ on rec_JOHO chooses the ordering applied to rec_Meisai. Every choice ends with
        ' [DATA_ID], which case 0 treats as creation order, so rows equal on the other keys stay
        ' in that order. For example, value 1 sorts by bank code, branch code, sort-kana name,
        ' then DATA_ID. A value outside 0 to 8 matches no case and leaves the previous Sort in
        ' place.
        Select Case rec_JOHO.Fields("ソート順Ｄ").Value
            Case 0                                                  ' 作成順(実データ順)
                rec_Meisai.Sort = "[DATA_ID]"

            Case 1                                                  ' 受取人名カナ
                ' Cases 1 to 3 group rows by destination bank and branch before the chosen key.
                ' Cases 4 to 6 use the same keys without that grouping.
                rec_Meisai.Sort = "[被仕向銀行コード],[被仕向支店コード],[受取人名ソートカナ],[DATA_ID]"

            Case 2                                                  ' 受取人番号１
                rec_Meisai.Sort = "[被仕向銀行コード],[被仕向支店コード],[受取人番号1],[DATA_ID]"

            Case 3                                                  ' 受取人番号２
                rec_Meisai.Sort = "[被仕向銀行コード],[被仕向支店コード],[受取人番号2],[DATA_ID]"

            Case 4                                                  ' 受取人名カナのみ
                rec_Meisai.Sort = "[受取人名ソートカナ],[DATA_ID]"

            Case 5                                                  ' 受取人番号１のみ
                rec_Meisai.Sort = "[受取人番号1],[DATA_ID]"

            Case 6                                                  ' 受取人番号２のみ
                rec_Meisai.Sort = "[受取人番号2],[DATA_ID]"
            ' Orders by correction method, then 状態, so rows with the same method are grouped by
            ' state.
            Case 7                                                  ' 訂正方法
                rec_Meisai.Sort = "[訂正方法],[状態],[DATA_ID]"
            Case 8                                                  ' 当初会社コード
                rec_Meisai.Sort = "[当初会社コード],[DATA_ID]"

        End Select

        ' The grid is rebound after every call, including one whose value matched no case, so
        ' odat_Meisai_M21 always shows the order rec_Meisai now has.
        odat_Meisai_M21.DataSource = rec_Meisai.DataSource         ' データバインド

        '########################################################################
        'LOG
        '########################################################################
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")

    End Sub
    '******************************************************************************
    '* Title    : 銀行名カナの設定時の各制御処理
    '* Module   : PCBank>Data Processing>Doc Funcs>Sub Funcs>変更
    '*          : 
    '* Argument :
    '*        1 : 
    '******************************************************************************
    Private Sub otxt_BankKN_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles otxt_BankKN.TextChanged

        '########################################################################
        '個別項目チェック
        '########################################################################

        '#################################
        ' * LOG
        '#################################
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        '#################################
        ' * Processing
        '#################################
        ' 更新フラグ(変更あり)
        vgs_UpdateFLG = 1

        '#################################
        ' * LOG
        '#################################
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")

    End Sub
    '******************************************************************************
    '* Title    : 銀行名カナの選択時の各制御処理
    '* Module   : PCBank>Data Processing>Doc Funcs>Sub Funcs>変更
    '*          : 
    '* Argument :
    '*        1 : 
    '******************************************************************************
    Private Sub otxt_BankKN_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles otxt_BankKN.Enter

        '########################################################################
        '個別項目チェック
        '########################################################################

        '#################################
        ' * LOG
        '#################################
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        '#################################
        ' * Processing
        '#################################
        otxt_BankKN.SelectionStart = 0
        ' Selecting up to 15 characters, the width of the kana buffers used in lookups, lets new
        ' typing replace the whole name.
        otxt_BankKN.SelectionLength = 15

        '#################################
        ' * LOG
        '#################################
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")

    End Sub
    '******************************************************************************
    '* Title    : 支店名カナの設定時の各制御処理
    '* Module   : PCBank>Data Processing>Doc Funcs>Sub Funcs>変更
    '*          : 
    '* Argument :
    '*        1 : 
    '******************************************************************************
    Private Sub otxt_BranchCD_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles otxt_BranchCD.TextChanged

        '########################################################################
        '個別項目チェック
        '########################################################################

        '#################################
        ' * LOG
        '#################################
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        '#################################
        ' * Processing
        '#################################
        ' 更新フラグ(変更あり)
        vgs_UpdateFLG = 1

        '#################################
        ' * LOG
        '#################################
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")

    End Sub
    '******************************************************************************
    '* Title    : 支店名カナの選択時の各制御処理
    '* Module   : PCBank>Data Processing>Doc Funcs>Sub Funcs>変更
    '*          : 
    '* Argument :
    '*        1 : 
    '******************************************************************************
    Private Sub otxt_BranchCD_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles otxt_BranchCD.Enter

        '########################################################################
        '個別項目チェック
        '########################################################################

        '#################################
        ' * LOG
        '#################################
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        '#################################
        ' * Processing
        '#################################
        otxt_BranchCD.SelectionStart = 0
        ' 3 is the branch-code length otxt_BranchCD_KeyUp waits for before it looks the branch up.
        otxt_BranchCD.SelectionLength = 3
        ' vms_BranchSearch3 is the branch-code baseline that otxt_BranchCD_Leave compares with to
        ' decide whether pnss_DirectSearch_Set reruns.
        vms_BranchSearch3 = otxt_BranchCD.Text
        ' The branch kana box is put back in the tab order on every entry. KeyUp takes it out
        ' again only when a 3-character code finds exactly one branch.
        otxt_BranchKN.TabStop = True                    ' 支店名カナ

        '#################################
        ' * LOG
        '#################################
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")

    End Sub

    ''' <summary>
    ''' Works like the bank-code KeyUp, but with 3 characters. pffs_BranchFind also receives the
    ''' current bank code and bank kana, so the result depends on those boxes. Only returns 0 and 1
    ''' are handled; any other return keeps the TabStop set on entry.
    ''' </summary>
    Private Sub otxt_BranchCD_KeyUp(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles otxt_BranchCD.KeyUp

        '########################################################################
        '個別項目チェック
        '########################################################################
        '#################################
        ' * LOG
        '#################################
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        Dim KeyCode As Integer = eventArgs.KeyCode
        Dim Shift As Integer = eventArgs.KeyData \ &H10000
        ' Buffers for the branch names found, padded to 15 and 20 characters. Only the return code
        ' is used in this handler.
        Dim vntBranchKN As New Compatibility.VB6.FixedLengthString(15)     ' 支店名カナ
        Dim vntBranchKJ As New Compatibility.VB6.FixedLengthString(20)     ' 支店名漢字

        '#################################
        ' * KeyProcess
        '#################################
        Select Case KeyCode
            ' Tab releases are ignored, including Shift+Tab, for the same reason as in the
            ' bank-code handler.
            Case System.Windows.Forms.Keys.Tab
                Exit Sub

            Case Else

        End Select

        '#################################
        ' * Processing
        '#################################
        ' 支店名称のセット
        If Len(otxt_BranchCD.Text) = 3 Then
            ' Passing otxt_BankKN.Text lets the lookup use the bank name when the bank code alone
            ' is not enough. An empty bank code is passed as it stands.
            Select Case CDZ_BANK.pffs_BranchFind(otxt_BankCD.Text, otxt_BankKN.Text, _
                                      otxt_BranchCD.Text, vntBranchKN.Value, vntBranchKJ.Value)

                ' No branch found, so the kana box stays in the tab order for manual entry.
                Case 0              ' 該当入力なし
                    otxt_BranchKN.TabStop = True            ' 支店名カナ

                ' A unique branch skips the kana box on Tab.
                Case 1              ' 一意に特定
                    otxt_BranchKN.TabStop = False            ' 支店名カナ

            End Select

        End If

        '#################################
        ' * LOG
        '#################################
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")

    End Sub
    '******************************************************************************
    '* Title    : 支店名カナの離脱時の各制御処理
    '* Module   : PCBank>Data Processing>Doc Funcs>Sub Funcs>変更
    '*          : 
    '* Argument :
    '*        1 : 
    '******************************************************************************
    Private Sub otxt_BranchCD_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles otxt_BranchCD.Leave

        '########################################################################
        '個別項目チェック
        '########################################################################

        '#################################
        ' * LOG
        '#################################
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        '#################################
        ' * 項目チェック(支店コード)
        '#################################
        vms_ErrorFLG = 1
        ' Same error-flag rule as otxt_BankCD_Leave: while pnfs_Check_BranchCD returns 1 the flag
        ' stays 1 and no search is run.
        If pnfs_Check_BranchCD() = 1 Then
            TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
            Exit Sub
        End If
        ' Cleared only when the branch code passed its check.
        vms_ErrorFLG = 0

        '#################################
        ' * pnss_DirectSearch_Set
        '#################################
        If vms_BranchSearch3 <> otxt_BranchCD.Text Then
            ' Three remembered values decide whether pnss_DirectSearch_Set reruns:
            ' vms_BranchSearch3 holds the branch code, vms_BranchSearch1 the bank code and
            ' vms_BranchSearch2 the bank kana from the last run. A changed branch code always
            ' reruns and refreshes all three. For example, branch 100 searched earlier and 200
            ' typed now gives a rerun.
            pnss_DirectSearch_Set()
            vms_BranchSearch1 = otxt_BankCD.Text
            vms_BranchSearch2 = otxt_BankKN.Text
            vms_BranchSearch3 = otxt_BranchCD.Text
        Else
            ' With the branch code unchanged, only a changed bank code reruns the search. A change
            ' to the bank kana alone does not. For example, bank 0001 changed to 0002 with branch
            ' 100 kept still reruns. vms_BranchSearch3 needs no update here because it already
            ' equals the box.
            If vms_BranchSearch1 <> otxt_BankCD.Text Then
                pnss_DirectSearch_Set()
                vms_BranchSearch1 = otxt_BankCD.Text
                vms_BranchSearch2 = otxt_BankKN.Text
            End If
        End If

        '#################################
        ' * LOG
        '#################################
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")

    End Sub
    '******************************************************************************
    '* Title    : 支店名カナの設定時の各制御処理
    '* Module   : PCBank>Data Processing>Doc Funcs>Sub Funcs>変更
    '*          : 
    '* Argument :
    '*        1 : 
    '******************************************************************************
    Private Sub otxt_BranchKN_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles otxt_BranchKN.TextChanged

        '########################################################################
        '個別項目チェック
        '########################################################################

        '#################################
        ' * LOG
        '#################################
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        '#################################
        ' * Processing
        '#################################
        ' 更新フラグ(変更あり)
        vgs_UpdateFLG = 1

        '#################################
        ' * LOG
        '#################################
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")

    End Sub
    '******************************************************************************
    '* Title    : 支店名カナの選択時の各制御処理
    '* Module   : PCBank>Data Processing>Doc Funcs>Sub Funcs>変更
    '*          : 
    '* Argument :
    '*        1 : 
    '******************************************************************************
    Private Sub otxt_BranchKN_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles otxt_BranchKN.Enter

        '########################################################################
        '個別項目チェック
        '########################################################################

        '#################################
        ' * LOG
        '#################################
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        '#################################
        ' * Processing
        '#################################
        otxt_BranchKN.SelectionStart = 0
        ' Same 15-character selection as the bank kana box.
        otxt_BranchKN.SelectionLength = 15

        '#################################
        ' * LOG
        '#################################
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")

    End Sub
    '******************************************************************************
    '* Title    : 所属の設定時の各制御処理
    '* Module   : PCBank>Data Processing>Doc Funcs>Sub Funcs>変更
    '*          : 
    '* Argument :
    '*        1 : 
    '******************************************************************************
    Private Sub otxt_InKozaNo_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles otxt_InKozaNo.TextChanged

        '########################################################################
        '個別項目チェック
        '########################################################################

        '#################################
        ' * LOG
        '#################################
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        '#################################
        ' * Processing
        '#################################
        ' 更新フラグ(変更あり)
        vgs_UpdateFLG = 1

        '#################################
        ' * LOG
        '#################################
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")

    End Sub


    '******************************************************************************
    '* Title    : 所属の選択時の各制御処理
    '* Module   : PCBank>Data Processing>Doc Funcs>Sub Funcs>変更
    '*          : 
    '* Argument :
    '*        1 : 
    '******************************************************************************
    Private Sub otxt_inkozano_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles otxt_InKozaNo.Enter

        '########################################################################
        '個別項目チェック
        '########################################################################

        '#################################
        ' * LOG
        '#################################
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        '#################################
        ' * Processing
        '#################################
        otxt_InKozaNo.SelectionStart = 0
        ' Selects the first 7 characters so typing replaces the account number.
        otxt_InKozaNo.SelectionLength = 7

        '#################################
        ' * LOG
        '#################################
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")

    End Sub

    ''' <summary>
    ''' Filters each character typed into the account number box through pnfs_KeyPress. Its result
    ''' replaces the typed character, and a result of 0 marks the key handled so the box inserts
    ''' nothing.
    ''' </summary>
    Private Sub otxt_inkozano_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles otxt_InKozaNo.KeyPress

        '########################################################################
        '個別項目チェック
        '########################################################################

        '#################################
        ' * LOG
        '#################################
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        ' The character is turned into its code so pnfs_KeyPress can work on an Integer, as the
        ' KeyAscii name suggests. Chr turns it back below.
        Dim KeyAscii As Integer = Asc(eventArgs.KeyChar)

        '#################################
        ' * KeyProcess
        '#################################
        KeyAscii = pnfs_KeyPress(KeyAscii)
        ' The filtered code is written back before the zero test, so any character pnfs_KeyPress
        ' substitutes is what the box receives. For 0, Chr gives the NUL character, and Handled
        ' stops it from being inserted.
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If

        '#################################
        ' * LOG
        '#################################
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")

    End Sub
    '******************************************************************************
    '* Title    : 指定日付(日)の設定時の各制御処理
    '* Module   : PCBank>Data Processing>Doc Funcs>Sub Funcs>変更
    '*          : 
    '* Argument :
    '*        1 : 
    '******************************************************************************
    Private Sub otxt_ShiteiD_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles otxt_ShiteiD.TextChanged

        '########################################################################
        '個別項目チェック
        '########################################################################

        '#################################
        ' * LOG
        '#################################
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        '#################################
        ' * Processing
        '#################################
        ' 更新フラグ(変更あり)
        vgs_UpdateFLG = 1

        '#################################
        ' * LOG
        '#################################
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")

    End Sub
    '******************************************************************************
    '* Title    : 指定日付(日)の選択時の各制御処理
    '* Module   : PCBank>Data Processing>Doc Funcs>Sub Funcs>変更
    '*          : 
    '* Argument :
    '*        1 : 
    '******************************************************************************
    Private Sub otxt_ShiteiD_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles otxt_ShiteiD.Enter

        '########################################################################
        '個別項目チェック
        '########################################################################

        '#################################
        ' * LOG
        '#################################
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        '#################################
        ' * Processing
        '#################################
        otxt_ShiteiD.SelectionStart = 0
        ' Two characters cover a day value from 1 to 31, so typing replaces it whole.
        otxt_ShiteiD.SelectionLength = 2

        '#################################
        ' * LOG
        '#################################
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")

    End Sub
    '******************************************************************************
    '* Title    : 指定日付(月)の設定時の各制御処理
    '* Module   : PCBank>Data Processing>Doc Funcs>Sub Funcs>変更
    '*          : 
    '* Argument :
    '*        1 : 
    '******************************************************************************
    Private Sub otxt_ShiteiM_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles otxt_ShiteiM.TextChanged

        '########################################################################
        '個別項目チェック
        '########################################################################

        '#################################
        ' * LOG
        '#################################
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        '#################################
        ' * Processing
        '#################################
        ' 更新フラグ(変更あり)
        vgs_UpdateFLG = 1

        '#################################
        ' * LOG
        '#################################
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")

    End Sub
    '******************************************************************************
    '* Title    : 指定日付(月)の選択時の各制御処理
    '* Module   : PCBank>Data Processing>Doc Funcs>Sub Funcs>変更
    '*          : 
    '* Argument :
    '*        1 : 
    '******************************************************************************
    Private Sub otxt_ShiteiM_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles otxt_ShiteiM.Enter

        '########################################################################
        '個別項目チェック
        '########################################################################

        '#################################
        ' * LOG
        '#################################
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        '#################################
        ' * Processing
        '#################################
        otxt_ShiteiM.SelectionStart = 0
        ' Two characters cover a month value from 1 to 12, as set by pnss_ReturnCalendar.
        otxt_ShiteiM.SelectionLength = 2

        '#################################
        ' * LOG
        '#################################
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")

    End Sub
    '******************************************************************************
    '* Title    : 受取人名カナの設定時の各制御処理
    '* Module   : PCBank>Data Processing>Doc Funcs>Sub Funcs>変更
    '*          : 
    '* Argument :
    '*        1 : 
    '******************************************************************************
    Private Sub otxt_UketoriKN_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles otxt_UketoriKN.TextChanged

        '########################################################################
        '個別項目チェック
        '########################################################################

        '#################################
        ' * LOG
        '#################################
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        '#################################
        ' * Processing
        '#################################
        ' 更新フラグ(変更あり)
        vgs_UpdateFLG = 1

        '#################################
        ' * LOG
        '#################################
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")

    End Sub
    '******************************************************************************
    '* Title    : 受取人名カナの選択時の各制御処理
    '* Module   : PCBank>Data Processing>Doc Funcs>Sub Funcs>変更
    '*          : 
    '* Argument :
    '*        1 : 
    '******************************************************************************
    Private Sub otxt_UketoriKN_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles otxt_UketoriKN.Enter

        '########################################################################
        '個別項目チェック
        '########################################################################

        '#################################
        ' * LOG
        '#################################
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        '#################################
        ' * Processing
        '#################################
        otxt_UketoriKN.SelectionStart = 0
        ' Selects up to 30 characters so typing replaces the stored payee kana name.
        otxt_UketoriKN.SelectionLength = 30

        '#################################
        ' * LOG
        '#################################
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")

    End Sub

#End Region

#Region "その他のコントロールコード"

    '******************************************************************************
    '* Title    : 指定日付(月)選択時の処理
    '* Module   : PCBank>Data Processing>Doc Funcs>Sub Funcs>変更
    '*          : 
    '*          : 
    '******************************************************************************
    Private Sub pnss_M2_Cal()

        '########################################################################
        'LOG
        '########################################################################
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        '###############################
        ' * ｶﾚﾝﾀﾞｰﾌﾗｸﾞセット
        '###############################
        vms_CalendarFLG = 1

        '###############################
        'サブフォーム表示（ｶﾚﾝﾀﾞｰ出力機能）
        '###############################
        FMZ_0002.Instance.ShowCalendarInput()

        '###############################
        ' * 再検索実行
        '###############################
        GridRequery()

        '########################################################################
        'LOG
        '########################################################################
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")

    End Sub

    '******************************************************************************
    '* Title    : ｶﾚﾝﾀﾞｰ選択後の年月日を指定日付のテキストボックスへセットします
    '* Module   : PCBank>Data Processing>Doc Funcs>Sub Funcs>変更
    '*          : 
    '*          : 
    '******************************************************************************
    Private Sub pnss_ReturnCalendar()

        '########################################################################
        'LOG
        '########################################################################
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        ' ButtonResult 1 is the only result that copies the date. Any other value leaves the
        ' month/day boxes, vms_Year and the update flag as they were.
        If (FMZ_0002.Instance.ButtonResult = 1) Then

            '###############################
            ' * 選択日時からの月日年を取得しテキストボックスにそれぞれセット
            '###############################
            otxt_ShiteiM.Text = VB6.Format(FMZ_0002.Instance.SelectedDate, "m")          ' 月
            ' VB6.Format with "m" and "d" gives month and day without leading zeros; for example,
            ' month 3 and day 5 become "3" and "5", not "03" and "05". Writing these boxes also
            ' raises their TextChanged handlers.
            otxt_ShiteiD.Text = VB6.Format(FMZ_0002.Instance.SelectedDate, "d")          ' 日
            ' The four-digit year has no box of its own and is kept only in vms_Year.
            vms_Year = VB6.Format(FMZ_0002.Instance.SelectedDate, "yyyy")                    ' 年
            ' The TextChanged handlers set the flag only when the text actually changes. Setting
            ' it here also marks the form changed when the pick has the same month and day but a
            ' different year, which only vms_Year records.
            vgs_UpdateFLG = 1                                           ' 更新区分

        End If


        '########################################################################
        'LOG
        '########################################################################
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")

    End Sub



    '******************************************************************************
    '* Title    : フォームクリア処理
    '* Module   : PCBank>Data Processing>Doc Funcs>Sub Funcs>変更
    '*          : 
    '* Argument :                                                        
    '*        1 : 
    '******************************************************************************
    Private Sub pfss_FormCrear()

        '########################################################################
        'LOG
        '########################################################################
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        Dim i As Integer

        '###############################
        ' * ボタンのNon Visible
        '###############################

        For i = 0 To 9
            ' Hides toolbar buttons 0 to 9 except index 2. When i is 2 nothing happens, so the
            ' delete button keeps whatever visibility it had.
            If i <> 2 Then
                ocsc_ToolButton(i).Visible = False                    ' Non Visible 処理
            End If
        Next

        ' 訂正方法
        ocbo_Teisei.SelectedIndex = -1                          ' インデックスでの選択
        ' The SelectedIndex = -1 just above raises ocbo_Teisei_SelectedIndexChanged if a method
        ' was selected. That handler re-applies the enable and visibility rules from the current
        ' rec_Meisai row, and some of them can show again what the loop above hid.
        olbl_FurikomiFunou.Text = ""                           ' ラベル(振込不能)
        olbl_UketoriKN.Text = ""                               ' ラベル(受取人名カナ)
        otxt_UketoriKN.Text = ""                               ' ﾃｷｽﾄ(受取人名カナ)
        olbl_BankKN.Text = ""                               ' ラベル(銀行名カナ)
        otxt_BankKN.Text = ""                               ' テキスト(銀行名カナ)
        olbl_BankCD.Text = ""                               ' ラベル(銀行コード)
        otxt_BankCD.Text = ""                               ' テキスト(銀行コード)
        olbl_BranchKN.Text = ""                               ' ラベル(支店名カナ)
        otxt_BranchKN.Text = ""                               ' テキスト(支店名カナ)
        olbl_BranchCD.Text = ""                               ' ラベル(支店コード)
        otxt_BranchCD.Text = ""                               ' テキスト(支店コード)
        olbl_Kamoku.Text = ""                               ' ラベル(科目)
        ' -1 leaves the subject combo with no item selected.
        ocbo_Kamoku.SelectedIndex = -1                          ' インデックスでの選択
        olbl_InKozaNo.Text = ""                               ' ラベル(振込先口座番号)
        otxt_InKozaNo.Text = ""                               ' テキスト(振込先口座番号)
        olbl_UketoriNo1.Text = ""                               ' ラベル(受取人番号１)
        olbl_UketoriNo2.Text = ""                               ' ラベル(受取人番号２)
        olbl_FurikomiGaku.Text = ""                               ' ラベル(振込金額)
        olbl_Toriatukai.Text = ""                               ' ラベル(取扱)
        olbl_TousyoKaisya.Text = ""                               ' ラベル(当初会社コード)
        ' Each otxt_ box cleared above raises its TextChanged handler and sets vgs_UpdateFLG to 1.
        ' The flag reset further down must stay after all this clearing, or the empty form would
        ' count as modified.
        olbl_TousyoFurikomi.Text = ""                           ' ラベル(当初振込支店)

        ' 取消/払戻/過誤払の場合
        olbl_Torikesi.Visible = False

        '###############################
        ' * フォーカスを前項目に設定
        '###############################
        ocsc_ToolButton(1).Focus()

        '###############################
        ' * フラグの初期化
        '###############################
        ' 更新フラグ
        vgs_UpdateFLG = 0                                                   ' 更新フラグの初期化

        ' 銀行コードフラグ
        vms_BankFLG = 0                                                     ' 銀行コードフラグの初期化

        '########################################################################
        'LOG
        '########################################################################
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")

    End Sub

#End Region

End Class
