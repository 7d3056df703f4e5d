' Collects report parameters and turns them into an SQL condition fragment. Load binds the
' numbered designer controls into arrays and makes sure one print target option is selected.
' Selecting a target runs oopt_target_Click, which enables or disables the category checkboxes and
' the oopt_Size options and swaps two date labels. OK runs pnss_SetSQL, which validates the
' year/month/day boxes and writes the condition to olbl_SQL, then sets olbl_Select to "1" and
' hides the form; Cancel sets "0" and hides. The calendar button opens FMZ_0002 and copies the
' chosen date back into the three date boxes.
Option Strict Off
Option Explicit On
Imports PCBank.FBWCommon
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

Friend Class FM_IRS05
    Inherits PCBank.FBWCommon.BaseForm


    '===============================================================================
    '   クラス変数定義
    '===============================================================================
    Private vms_CalendarFLG As Integer

    ''' <summary>
    ''' These arrays let handlers address the numbered designer controls by index. Load fills
    ''' indexes 0 to 3 of ochk_Kubun, 0 to 4 of olbl_Date, 0 to 1 of oopt_Size, 0 to 3 of
    ''' oopt_target and 0 to 2 of otxt_Date, and every loop in this class stays within those ranges.
    ''' </summary>
    Private ochk_Kubun(4) As System.Windows.Forms.CheckBox
    Private olbl_Date(5) As PCBank.FBWCommon.Controls.ftrLabel
    Private oopt_Size(2) As System.Windows.Forms.RadioButton
    Private oopt_target(4) As System.Windows.Forms.RadioButton
    Private otxt_Date(3) As PCBank.FBWCommon.Controls.ftrTextBox

    Private Sub FM_IRS05_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.VisibleChanged
        '-------------------------------------------------------------------------------
        '   機能｜Visibleプロパティが変更された時用
        '   注意｜
        '-------------------------------------------------------------------------------
        TraceLog.InfoLog(vgs_UserID, "開始")

        ' Both branches only write the end trace, so showing or hiding the form does nothing else
        ' here.
        If Me.Visible = False Then
            TraceLog.InfoLog(vgs_UserID, "終了")
            Exit Sub
        End If

        TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub

    Private Sub FM_IRS05_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        '-------------------------------------------------------------------------------
        '   機能｜フォームロード時
        '   注意｜
        '-------------------------------------------------------------------------------
        TraceLog.InfoLog(vgs_UserID, "開始")

        Dim w_Index As Integer 'インデックス格納用
        Dim w_Judge As Boolean 'コントロールのチェック済・未チェック判断格納用

        '位置調整
        pfss_Centering(Me)

        'コントロール配列の初期化
        'ochk_Kubun
        ochk_Kubun(0) = ochk_Kubun_0
        ochk_Kubun(1) = ochk_Kubun_1
        ochk_Kubun(2) = ochk_Kubun_2
        ochk_Kubun(3) = ochk_Kubun_3

        'olbl_Date
        olbl_Date(0) = olbl_Date_0
        olbl_Date(1) = olbl_Date_1
        olbl_Date(2) = olbl_Date_2
        olbl_Date(3) = olbl_Date_3
        olbl_Date(4) = olbl_Date_4

        'oopt_Size
        oopt_Size(0) = oopt_Size_0
        oopt_Size(1) = oopt_Size_1

        'otxt_Date
        otxt_Date(0) = otxt_Date_0
        otxt_Date(1) = otxt_Date_1
        otxt_Date(2) = otxt_Date_2

        'oopt_target
        oopt_target(0) = oopt_target_0
        oopt_target(1) = oopt_target_1
        oopt_target(2) = oopt_target_2
        oopt_target(3) = oopt_target_3

        'パラメータ「印刷対象」チェック済・未チェックの判定
        w_Judge = False
        ' The arrays must be filled before this point, because checking oopt_target_0 below raises
        ' its CheckedChanged handler, and oopt_target_Click indexes ochk_Kubun, oopt_Size,
        ' otxt_Date and olbl_Date. If no target is checked, target 0 is selected, which enables
        ' both the category and oopt_Size groups.
        For w_Index = 0 To 3
            If oopt_target(w_Index).Checked = True Then
                w_Judge = True
            End If
        Next

        'パラメータ「印刷対象」が未チェックの場合
        If w_Judge = False Then
            '初期チェックを行う
            oopt_target_0.Checked = True
        End If

        TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub

    Private Sub ocsc_ToolButton_0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_ToolButton_0.Click
        '-------------------------------------------------------------------------------
        '   機能｜OK
        '   注意｜
        '-------------------------------------------------------------------------------
        TraceLog.InfoLog(vgs_UserID, "開始")

        ocsc_ToolButton_Click(0)

        TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub

    Private Sub ocsc_ToolButton_1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_ToolButton_1.Click
        '-------------------------------------------------------------------------------
        '   機能｜キャンセル
        '   注意｜
        '-------------------------------------------------------------------------------
        TraceLog.InfoLog(vgs_UserID, "開始")

        ocsc_ToolButton_Click(1)

        TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub

    Private Sub ocsc_toolButton_2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_ToolButton_2.Click
        '-------------------------------------------------------------------------------
        '   機能｜カレンダー
        '   注意｜
        '-------------------------------------------------------------------------------
        TraceLog.InfoLog(vgs_UserID, "開始")

        ocsc_ToolButton_Click(2)

        TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub

    Private Sub ocsc_ToolButton_Click(ByRef Index As Integer)
        '-------------------------------------------------------------------------------
        '   機能｜ツールバー：クリック時
        '   機能｜ボタン押下時の処理
        '   注意｜
        '-------------------------------------------------------------------------------
        TraceLog.DebugLog(vgs_UserID, "開始")

        ' Index 0 is OK, 1 is Cancel and 2 is Calendar. Any other value falls through and does
        ' nothing.
        Select Case Index
            Case 0
                'OKボタン押下時の場合
                'SQL文を作成
                If pnss_SetSQL() = False Then
                    ' If pnss_SetSQL fails, it has already shown its own message. The form stays
                    ' open and olbl_Select is left unchanged, so the user can correct the input.
                    TraceLog.DebugLog(vgs_UserID, "終了")
                    Exit Sub
                End If
                ' The outcome is left on the form itself: olbl_Select holds "1" for OK or "0" for
                ' Cancel, and olbl_SQL holds the condition. The form is hidden rather than closed.
                olbl_Select.Text = "1"
                Me.Hide()
            Case 1
                'キャンセルボタン押下時の場合
                olbl_Select.Text = "0"
                Me.Hide()
            Case 2
                'カレンダーボタン押下時の場合
                'カレンダー画面表示
                vms_CalendarFLG = 1
                ' pnss_ReturnCalendar reads FMZ_0002's ButtonResult and SelectedDate as soon as
                ' this call returns.
                FMZ_0002.Instance.ShowCalendarInput()

                'カレンダーから戻ってきた場合
                Call pnss_ReturnCalendar()
        End Select

        TraceLog.DebugLog(vgs_UserID, "終了")
    End Sub

    Private Sub oopt_target_0_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles oopt_target_0.CheckedChanged
        '-------------------------------------------------------------------------------
        '   機能｜パラメータ「印刷対象」チェック時
        '   引数｜eventSender
        '   注意｜
        '-------------------------------------------------------------------------------
        TraceLog.InfoLog(vgs_UserID, "開始")

        ' CheckedChanged fires both on the button that loses its check and on the one that gains
        ' it. Testing Checked means oopt_target_Click runs once per change, for the newly selected
        ' target. The property is resolved late-bound because Option Strict is Off.
        If eventSender.Checked Then
            Dim Index As Integer = 0
            Call oopt_target_Click(Index)
        End If

        TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub

    Private Sub oopt_target_1_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles oopt_target_1.CheckedChanged
        '-------------------------------------------------------------------------------
        '   機能｜パラメータ「印刷対象」チェック時
        '   引数｜eventSender
        '   注意｜
        '-------------------------------------------------------------------------------
        TraceLog.InfoLog(vgs_UserID, "開始")

        If eventSender.Checked Then
            Dim Index As Integer = 1
            Call oopt_target_Click(Index)
        End If

        TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub

    Private Sub oopt_target_2_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles oopt_target_2.CheckedChanged
        '-------------------------------------------------------------------------------
        '   機能｜パラメータ「印刷対象」チェック時
        '   引数｜eventSender
        '   注意｜
        '-------------------------------------------------------------------------------
        TraceLog.InfoLog(vgs_UserID, "開始")

        If eventSender.Checked Then
            Dim Index As Integer = 2
            Call oopt_target_Click(Index)
        End If

        TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub

    Private Sub oopt_target_3_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles oopt_target_3.CheckedChanged
        '-------------------------------------------------------------------------------
        '   機能｜パラメータ「印刷対象」チェック時
        '   引数｜eventSender
        '   注意｜
        '-------------------------------------------------------------------------------
        TraceLog.InfoLog(vgs_UserID, "開始")

        If eventSender.Checked Then
            Dim Index As Integer = 3
            Call oopt_target_Click(Index)
        End If

        TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub

    Private Sub oopt_target_Click(ByRef Index As Integer)
        '-------------------------------------------------------------------------------
        '   機能｜パラメータ「印刷対象」クリック時
        '   引数｜Index   :選択された印刷対象
        '-------------------------------------------------------------------------------
        TraceLog.DebugLog(vgs_UserID, "開始")

        ' Target 0 enables both the category checkboxes and the oopt_Size options, target 1
        ' enables only the categories, and targets 2 and 3 disable both. This matches pnss_SetSQL,
        ' which demands a category only for targets 0 and 1. Target 3 also shows olbl_Date(4) in
        ' place of olbl_Date(0), and its date is matched against a different column.
        Select Case Index
            Case 0
                'パラメータ「データ処理区分」使用可
                ofrm_Kubun.Enabled = True
                ofrm_Size.Enabled = True
                Dim i As Integer
                For i = 0 To 3
                    ochk_Kubun(i).Enabled = True
                Next i
                For i = 0 To 1
                    oopt_Size(i).Enabled = True
                Next i
                otxt_Date(0).Visible = True
                olbl_Date(1).Visible = True
                olbl_Date(0).Visible = True
                olbl_Date(4).Visible = False
            Case 1
                'パラメータ「データ処理区分」使用可
                ofrm_Kubun.Enabled = True
                ofrm_Size.Enabled = False
                Dim i As Integer
                For i = 0 To 3
                    ochk_Kubun(i).Enabled = True
                Next i
                For i = 0 To 1
                    oopt_Size(i).Enabled = False
                Next i
                otxt_Date(0).Visible = True
                olbl_Date(1).Visible = True
                olbl_Date(0).Visible = True
                olbl_Date(4).Visible = False
            Case 2
                'パラメータ「データ処理区分」使用不可
                ofrm_Kubun.Enabled = False
                ofrm_Size.Enabled = False
                Dim i As Integer
                For i = 0 To 3
                    ochk_Kubun(i).Enabled = False
                Next i
                For i = 0 To 1
                    oopt_Size(i).Enabled = False
                Next i
                otxt_Date(0).Visible = True
                olbl_Date(1).Visible = True
                olbl_Date(0).Visible = True
                olbl_Date(4).Visible = False
            Case 3
                'パラメータ「データ処理区分」使用不可
                ofrm_Size.Enabled = False
                ofrm_Kubun.Enabled = False
                Dim i As Integer
                For i = 0 To 3
                    ochk_Kubun(i).Enabled = False
                Next i
                For i = 0 To 1
                    oopt_Size(i).Enabled = False
                Next i
                otxt_Date(0).Visible = True
                olbl_Date(0).Visible = False
                olbl_Date(1).Visible = True
                olbl_Date(4).Visible = True
        End Select

        TraceLog.DebugLog(vgs_UserID, "終了")
    End Sub

    Private Function pnss_SetSQL() As Boolean
        '-------------------------------------------------------------------------------
        '   機能｜SQL文の作成
        '   注意｜
        '-------------------------------------------------------------------------------
        TraceLog.DebugLog(vgs_UserID, "開始")

        ' Clearing first means a failed attempt never leaves an earlier condition in olbl_SQL. A
        ' later failure can still leave the date part written here.
        olbl_SQL.Text = ""

        ' From here on, any runtime error jumps to error_handler, including the one DateValue
        ' raises for an impossible date.
        On Error GoTo error_handler

        Dim w_date As String
        ' The joined text is empty only when all three boxes are empty. In that case no date
        ' condition is added and only the category check below can add text.
        w_date = otxt_Date(0).Text & otxt_Date(1).Text & otxt_Date(2).Text

        If w_date <> "" Then
            If oopt_target(3).Checked Then
                ' The year must be exactly four characters. Anything else jumps to the date error
                ' message, even when month and day are valid.
                If Len(otxt_Date(0).Text) = 4 Then
                    ' Month and day are zero-padded before parsing, so month "3" and day "7"
                    ' become "03" and "07". This lets single-digit entries typed by hand or set by
                    ' pnss_ReturnCalendar parse the same way.
                    w_date = otxt_Date(0).Text & "/" & VB6.Format(otxt_Date(1).Text, "00") & "/" & VB6.Format(otxt_Date(2).Text, "00")
                    ' The DateValue result is discarded. The call only validates, raising an error
                    ' for text such as month 13 so control reaches error_handler.
                    Call DateValue(w_date)
                    ' Target 3 filters on the header table's 取組日. The date is reformatted as
                    ' yyyy/mm/dd and enclosed in # as a date literal, with a trailing space so
                    ' further conditions can follow.
                    olbl_SQL.Text = "AND 総振らくらく送信ヘッダ.取組日 = #" & _
                          VB6.Format(w_date, "yyyy/mm/dd") & "# "
                    ' Only the target 3 path stores the date in vgs_FuriDate. The other targets
                    ' leave it unchanged.
                    vgs_FuriDate = w_date
                Else
                    GoTo error_handler
                End If
            Else
                If Len(otxt_Date(0).Text) = 4 Then
                    w_date = otxt_Date(0).Text & "/" & VB6.Format(otxt_Date(1).Text, "00") & "/" & VB6.Format(otxt_Date(2).Text, "00")
                    Call DateValue(w_date)
                    ' Targets 0 to 2 filter on 入金日 of 総振らくらくデータ instead, using the same validation
                    ' and formatting.
                    olbl_SQL.Text = "AND 総振らくらくデータ.入金日 = #" & _
                                VB6.Format(w_date, "yyyy/mm/dd") & "# "
                Else
                    GoTo error_handler
                End If
            End If
        End If

        If oopt_target(0).Checked Or oopt_target(1).Checked Then
            ' Only an Unchecked state counts as not selected. An Indeterminate checkbox is
            ' therefore treated as checked both here and in the building steps below.
            If ochk_Kubun(0).CheckState = System.Windows.Forms.CheckState.Unchecked And _
               ochk_Kubun(1).CheckState = System.Windows.Forms.CheckState.Unchecked And _
               ochk_Kubun(2).CheckState = System.Windows.Forms.CheckState.Unchecked And _
               ochk_Kubun(3).CheckState = System.Windows.Forms.CheckState.Unchecked Then
                '「データ処理区分はどれか一つチェックしてください。」
                MessageService.DispMsg(2025, New String() {""})
                ' Returning False keeps the form open. Any date condition already written to
                ' olbl_SQL stays there.
                pnss_SetSQL = False
                TraceLog.DebugLog(vgs_UserID, "終了")
                Exit Function
            Else
                Dim w_KBN_SQL As String
                ' Each checked box adds one term. The first term opens with "AND (" and later ones
                ' join with " OR ". Boxes 0, 1, 2 and 3 map to 訂正方法 values 4, 1, 2 and 3. For
                ' example, boxes 0 and 2 give "AND (総振らくらくデータ.訂正方法 = 4 OR 総振らくらくデータ.訂正方法 = 2) ".
                w_KBN_SQL = ""
                If ochk_Kubun(0).CheckState <> System.Windows.Forms.CheckState.Unchecked Then
                    If w_KBN_SQL = "" Then
                        w_KBN_SQL = w_KBN_SQL & "AND ("
                    Else
                        w_KBN_SQL = w_KBN_SQL & " OR "
                    End If
                    w_KBN_SQL = w_KBN_SQL & "総振らくらくデータ.訂正方法 = 4"
                End If
                If ochk_Kubun(1).CheckState <> System.Windows.Forms.CheckState.Unchecked Then
                    If w_KBN_SQL = "" Then
                        w_KBN_SQL = w_KBN_SQL & "AND ("
                    Else
                        w_KBN_SQL = w_KBN_SQL & " OR "
                    End If
                    w_KBN_SQL = w_KBN_SQL & "総振らくらくデータ.訂正方法 = 1"
                End If
                If ochk_Kubun(2).CheckState <> System.Windows.Forms.CheckState.Unchecked Then
                    If w_KBN_SQL = "" Then
                        w_KBN_SQL = w_KBN_SQL & "AND ("
                    Else
                        w_KBN_SQL = w_KBN_SQL & " OR "
                    End If
                    w_KBN_SQL = w_KBN_SQL & "総振らくらくデータ.訂正方法 = 2"
                End If
                If ochk_Kubun(3).CheckState <> System.Windows.Forms.CheckState.Unchecked Then
                    If w_KBN_SQL = "" Then
                        w_KBN_SQL = w_KBN_SQL & "AND ("
                    Else
                        w_KBN_SQL = w_KBN_SQL & " OR "
                    End If
                    w_KBN_SQL = w_KBN_SQL & "総振らくらくデータ.訂正方法 = 3"
                End If
                ' The check above guarantees at least one term on this path. The closing
                ' parenthesis is added and the group is appended after any date condition.
                If w_KBN_SQL <> "" Then
                    w_KBN_SQL = w_KBN_SQL & ") "
                    olbl_SQL.Text = olbl_SQL.Text & w_KBN_SQL
                End If
            End If
        End If

        pnss_SetSQL = True
        TraceLog.DebugLog(vgs_UserID, "終了")
        Exit Function

' Every error raised after On Error, not only a bad date, ends here and shows the same date
' message. The function then returns False.
error_handler:
        TraceLog.ErrorLog(vgs_UserID, Err.Description)
        MsgBox("入力された日付に誤りがあります。", vbCritical + vbOKOnly, Me.Text)
        pnss_SetSQL = False
        TraceLog.DebugLog(vgs_UserID, "終了")
    End Function

    Private Sub pnss_ReturnCalendar()
        '-------------------------------------------------------------------------------
        '   機能｜カレンダーから戻ってきた場合
        '   注意｜
        '-------------------------------------------------------------------------------
        TraceLog.DebugLog(vgs_UserID, "開始")

        'カレンダーで選択された場合
        If FMZ_0002.Instance.ButtonResult = DialogResult.OK Then
            ' The year is written as four digits, and month and day without leading zeros.
            ' pnss_SetSQL pads them again before parsing. If the calendar is not confirmed with
            ' OK, the three boxes keep their current text.
            otxt_Date(0).Text = VB6.Format(FMZ_0002.Instance.SelectedDate, "yyyy")
            otxt_Date(1).Text = VB6.Format(FMZ_0002.Instance.SelectedDate, "m")
            otxt_Date(2).Text = VB6.Format(FMZ_0002.Instance.SelectedDate, "d")
        End If

        TraceLog.DebugLog(vgs_UserID, "終了")
    End Sub

    Private Sub otxt_Date_0_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles otxt_Date_0.Enter
        '-------------------------------------------------------------------------------
        '   機能｜フォーカス取得時のテキスト選択(年)
        '   注意｜
        '-------------------------------------------------------------------------------
        TraceLog.InfoLog(vgs_UserID, "開始")

        ' Indexes 0, 1 and 2 are the year, month and day boxes. All three share
        ' otxt_Date_GotFocus.
        otxt_Date_GotFocus(0)

        TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub

    Private Sub otxt_Date_1_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles otxt_Date_1.Enter
        '-------------------------------------------------------------------------------
        '   機能｜フォーカス取得時のテキスト選択(月)
        '   注意｜
        '-------------------------------------------------------------------------------
        TraceLog.InfoLog(vgs_UserID, "開始")

        otxt_Date_GotFocus(1)

        TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub

    Private Sub otxt_Date_2_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles otxt_Date_2.Enter
        '-------------------------------------------------------------------------------
        '   機能｜フォーカス取得時のテキスト選択(日)
        '   注意｜
        '-------------------------------------------------------------------------------
        TraceLog.InfoLog(vgs_UserID, "開始")

        otxt_Date_GotFocus(2)

        TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub

    Private Sub otxt_Date_GotFocus(ByRef Index As Integer)
        '-------------------------------------------------------------------------------
        '   機能｜フォーカス取得時のテキスト選択
        '   引数｜Index   :コントロール配列のインデックス
        '   注意｜
        '-------------------------------------------------------------------------------
        TraceLog.DebugLog(vgs_UserID, "開始")

        ' Selecting the whole text on entry means typing replaces the old value instead of
        ' inserting into it. An empty box gives a selection length of 0.
        otxt_Date(Index).SelectionStart = 0
        otxt_Date(Index).SelectionLength = Len(otxt_Date(Index).Text)

        TraceLog.DebugLog(vgs_UserID, "終了")
    End Sub

End Class
