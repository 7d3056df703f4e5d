' Collects a month, a day and an optional text from the user. On save it builds a send-header
' record from the source header numbered by cdz_IRM.vgs_FileNO, and attaches to it each data row
' listed in cdz_IRM.vgs_Tyusyutu. Toolbar buttons 0, 1 and 2 go through ocsc_ToolButton_Click to
' save, cancel and the calendar picker. The text-change handlers raise vms_UpdateFLG, which is
' reset to 0 each time the form is shown, and cancel checks it before closing. Saving runs two
' transactions in order: the first inserts the header and links the data rows, and the second
' writes the row count and amount total back onto that header.
Imports Microsoft.VisualBasic.Compatibility
Imports PCBank.FBWCommon
Imports FTRLibrary.PCBank.FBWCommon.DB

Friend Class FM_IRS06
    Inherits PCBank.FBWCommon.BaseForm

    '-----------------------------------------------------------------------------
    '　機能：抽出情報入力
    '-----------------------------------------------------------------------------
    Private vms_SQL As String

    ''' <summary>
    ''' Set to 1 only while pnss_S21_Cal has the calendar open. It is set to 0 on load and again
    ''' after the calendar returns.
    ''' </summary>
    Private vms_CalendarFLG As Integer
    ''' <summary>
    ''' Becomes 1 once any input text box changes after the form was last shown. pnss_S21_Cancel
    ''' asks before closing only when it is 1.
    ''' </summary>
    Private vms_UpdateFLG As Integer

    ''' <summary>
    ''' Holds the send-header recordset across both save transactions: first an empty set for the
    ''' insert, and later the same header re-read by its new number.
    ''' </summary>
    Private rec_SosinHead As Recordset

    '-----------------------------------------------------------------------------
    '　機能：FM_IRS06の表示状態が変更された時のイベント
    '　　　：発生条件 ユーザー操作 ,PG上での表示指示
    '-----------------------------------------------------------------------------
    Private Sub FM_IRS06_VisibleChanged(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.VisibleChanged

        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        ' Hiding the form raises this event too, but nothing is reset then, so only the transition
        ' to visible clears the inputs.
        If Me.Visible = False Then
            TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
            Exit Sub
        End If

        ' The creation month and day are taken from the clock each time the form is shown.
        ' pnss_S21_Save later reads these labels back to build 作成日.
        olbl_SakuseiM.Text = VB6.Format(Now, "m")
        olbl_SakuseiD.Text = VB6.Format(Now, "d")
        otxt_ShiteiM.Text = ""
        otxt_ShiteiD.Text = ""
        otxt_FurikomiNaiyo.Text = ""
        ' Must come after the clearing lines, because emptying the text boxes fires their
        ' TextChanged handlers, which set the flag to 1.
        vms_UpdateFLG = 0

        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")

    End Sub

    '------------------------------------------------------------------------------
    '　機能：システムの初期化を行なう
    '------------------------------------------------------------------------------
    Private Sub FM_IRS06_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        Call pfss_Centering(Me)   '画面を中心へ

        vms_CalendarFLG = 0


        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    '------------------------------------------------------------------------------
    '　機能：カレンダー戻り処理
    '------------------------------------------------------------------------------
    Private Sub pnss_ReturnCalendar()

        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
        ' Only a ButtonResult of 1 copies the picked date; any other result leaves both boxes
        ' untouched.
        If FMZ_0002.Instance.ButtonResult = 1 Then
            ' Writing these boxes fires their TextChanged handlers, so vms_UpdateFLG also becomes
            ' 1 when the text actually changes. The separate flag on cdz_IRM is set below.
            otxt_ShiteiM.Text = VB6.Format(FMZ_0002.Instance.SelectedDate, "m")
            otxt_ShiteiD.Text = VB6.Format(FMZ_0002.Instance.SelectedDate, "d")
            cdz_IRM.vgs_UpdateFLG = 1
        End If
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")

    End Sub

    '------------------------------------------------------------------------------
    '　機能：データの登録を行なう
    '------------------------------------------------------------------------------
    Private Sub pnss_S21_Save()

        Dim vol_rec_DFmt As Recordset
        Dim vml_TOTAL As Decimal
        Dim vml_TUKI As Integer
        Dim vml_I As Integer
        Dim vml_SEQ As Integer
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
        ' Both parts of the date are required. Focus goes to the month box when it is blank,
        ' otherwise to the day box.
        If (otxt_ShiteiM.Text = "") Or (otxt_ShiteiD.Text = "") Then
            Call cdz_Common.pfss_ErrMsg(7078)
            If otxt_ShiteiM.Text = "" Then
                otxt_ShiteiM.Focus()
            Else
                otxt_ShiteiD.Focus()
            End If
            TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Exit Sub
        End If

        '指定月のチェック
        If Val(otxt_ShiteiM.Text) > Val(VB6.Format(Today, "m")) Then
            '今年の対象月とする
            vml_TUKI = VB6.Format(Today, "yyyy")
        ElseIf Val(otxt_ShiteiM.Text) = Val(VB6.Format(Today, "m")) Then
            '指定日の方が今日より後ならば今年となる
            If Val(otxt_ShiteiD.Text) >= Val(VB6.Format(Today, "d")) Then
                ' The year goes into vml_TUKI. A month later than this month means this year, and
                ' an earlier month means next year. The same month means this year only if the day
                ' is today or later. With current month 6 and day 15, input 6/15 keeps this year,
                ' while 6/10 and 3/20 move to next year. Non-numeric month text gives Val 0, which
                ' lands in the earlier-month branch.
                vml_TUKI = VB6.Format(Today, "yyyy")
            Else
                vml_TUKI = VB6.Format(Today, "yyyy") + 1
            End If
        ElseIf Val(otxt_ShiteiM.Text) < Val(VB6.Format(Today, "m")) Then
            '翌年の対象月とする。
            vml_TUKI = VB6.Format(Today, "yyyy") + 1
        End If

        '年月日をチェック
        If Not IsDate(vml_TUKI & "/" & otxt_ShiteiM.Text & "/" & otxt_ShiteiD.Text) Then
            ' The derived year is joined with the raw month and day text. Out-of-range values such
            ' as 2/30, or non-numeric entries, fail IsDate here and send focus back to the month
            ' box.
            Call cdz_Common.pfss_ErrMsg(7083)
            otxt_ShiteiM.Focus()
            TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Exit Sub
        End If
        '振込表示は全角２０文字以内。
        If AnsiUtils.AnsiLenB(otxt_FurikomiNaiyo.Text) > 20 Then
            ' The limit of 20 is applied to the value AnsiUtils.AnsiLenB returns for the text, not
            ' to its character count.
            MessageService.DispMsg(2082, "")
            otxt_FurikomiNaiyo.Focus()
            TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Exit Sub
        End If

        ' The always-false condition returns no rows. This gives an empty 総振らくらく送信ヘッダ recordset
        ' whose only use is as the target of AddNew; the data control is bound to it on the next
        ' line.
        rec_SosinHead = cdz_IRM.vgo_IRDB.Execute("総振らくらく送信ヘッダ where 1 = 0")
        odat_SosinHead.DataSource = rec_SosinHead.DataSource

        rec_SosinHead.AddNew(True)

        '送信ヘッダ生成
        Try
            'トランザクション開始を宣言
            cdz_IRM.vgo_IRDB.BeginTrans()

            vml_I = 0
            vml_TOTAL = 0
            ' Reads the source header whose HEAD_ID equals cdz_IRM.vgs_FileNO. Its bank, requester
            ' and account fields are copied into the new header unchanged.
            vms_SQL = "select * from 総振らくらくヘッダ where HEAD_ID = " & cdz_IRM.vgs_FileNO
            vol_rec_DFmt = cdz_IRM.vgo_IRDB.Execute(vms_SQL)

            rec_SosinHead.Fields("HEAD_ID").Value = cdz_IRM.vgs_FileNO
            rec_SosinHead.Fields("銀行センター確認コード").Value = vol_rec_DFmt.Fields("銀行センター確認コード").Value
            rec_SosinHead.Fields("当方センター確認コード").Value = vol_rec_DFmt.Fields("当方センター確認コード").Value
            ' 送信状態 1 is the same value written to each linked data row below. CD区分, 識別表示 and
            ' 依頼人明細識別 are fixed at 0.
            rec_SosinHead.Fields("送信状態").Value = 1
            rec_SosinHead.Fields("CD区分").Value = 0
            rec_SosinHead.Fields("依頼人コード").Value = vol_rec_DFmt.Fields("依頼人コード").Value
            rec_SosinHead.Fields("依頼人名カナ").Value = vol_rec_DFmt.Fields("依頼人名カナ").Value
            rec_SosinHead.Fields("仕向銀行コード").Value = vol_rec_DFmt.Fields("仕向銀行コード").Value
            rec_SosinHead.Fields("仕向銀行名カナ").Value = vol_rec_DFmt.Fields("仕向銀行名カナ").Value
            rec_SosinHead.Fields("仕向支店コード").Value = vol_rec_DFmt.Fields("仕向支店コード").Value
            rec_SosinHead.Fields("仕向支店名カナ").Value = vol_rec_DFmt.Fields("仕向支店名カナ").Value
            rec_SosinHead.Fields("口座番号").Value = vol_rec_DFmt.Fields("口座番号").Value
            rec_SosinHead.Fields("預金種目").Value = vol_rec_DFmt.Fields("預金種目").Value
            rec_SosinHead.Fields("識別表示").Value = 0
            rec_SosinHead.Fields("依頼人明細識別").Value = 0
            ' Blank or all-space text leaves ファイル内容 unassigned rather than storing an empty
            ' string.
            If Trim(otxt_FurikomiNaiyo.Text) <> "" Then
                rec_SosinHead.Fields("ファイル内容").Value = Trim(otxt_FurikomiNaiyo.Text)
            End If
            ' Uses the year chosen above, so 取組日 is never earlier than today.
            rec_SosinHead.Fields("取組日").Value = CDate(vml_TUKI & "/" & otxt_ShiteiM.Text & "/" & otxt_ShiteiD.Text)
            ' The labels hold only a month and a day, so CDate fills in the current year for this
            ' month/day string.
            rec_SosinHead.Fields("作成日").Value = CDate(olbl_SakuseiM.Text & "/" & olbl_SakuseiD.Text)
            rec_SosinHead.Update()
            vol_rec_DFmt.Close()

            ' NewNo is taken as the new header's number. It is stored in each data row's 送信HEAD_ID
            ' and used again to re-read the header in the second transaction.
            vml_SEQ = rec_SosinHead.NewNo

            ' vgs_Tyusyutu is read until its first negative entry, so the list must end with one.
            ' The ids before it are processed in order, and vml_I ends as their count.
            Do While cdz_IRM.vgs_Tyusyutu(vml_I) >= 0
                ' From the second pass on, this closes the previous data row. On the first pass
                ' the source header set was already closed after the header update.
                If vml_I > 0 Then vol_rec_DFmt.Close()
                vms_SQL = "select DATA_ID, 送信HEAD_ID, 送信状態, 振込金額 "
                vms_SQL = vms_SQL & "from 総振らくらくデータ where DATA_ID = " & cdz_IRM.vgs_Tyusyutu(vml_I)
                vol_rec_DFmt = cdz_IRM.vgo_IRDB.Execute(vms_SQL)
                vol_rec_DFmt.Fields("送信HEAD_ID").Value = vml_SEQ
                vol_rec_DFmt.Fields("送信状態").Value = 1
                vol_rec_DFmt.Update()
                ' With two rows of 1000 and 2500, vml_TOTAL ends at 3500 and vml_I at 2; these are
                ' the values written to 合計金額 and 送信件数 below.
                vml_TOTAL = vml_TOTAL + vol_rec_DFmt.Fields("振込金額").Value
                vml_I = vml_I + 1
            Loop

            rec_SosinHead.Close()
            vol_rec_DFmt.Close()

            'コミットする
            cdz_IRM.vgo_IRDB.CommitTrans()

            'トランザクション開始を宣言
            cdz_IRM.vgo_IRDB.BeginTrans()

            ' The header is re-read by its own number because the earlier recordset was closed
            ' before the first commit.
            rec_SosinHead = cdz_IRM.vgo_IRDB.Execute("総振らくらく送信ヘッダ where 送信HEAD_ID = " & vml_SEQ)
            rec_SosinHead.MoveFirst()

            ' These are written only after the loop, since the count and total are known only once
            ' every data row has been processed.
            rec_SosinHead.Fields("送信件数").Value = vml_I
            rec_SosinHead.Fields("合計金額").Value = vml_TOTAL
            rec_SosinHead.Update()
            rec_SosinHead.Close()

            'コミットする
            cdz_IRM.vgo_IRDB.CommitTrans()
            ' Success closes and disposes the form. The Catch path leaves it open, so the entered
            ' values stay on screen.
            Me.Close()
            Me.Dispose()

        Catch excExcept As Exception
            ' Any exception rolls back only the transaction open at that moment. A failure in the
            ' second block leaves the header and data links from the first block committed,
            ' without a count or total.
            TraceLog.ErrorLog(cdz_Common.vgs_UserID, excExcept)

            MsgBox(ErrorToString)
            'ロールバックする
            cdz_IRM.vgo_IRDB.RollbackTrans()

        End Try

        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")

    End Sub


    ''' <summary>
    ''' Each toolbar button passes its fixed index to ocsc_ToolButton_Click: 0 is save, 1 is cancel
    ''' and 2 is calendar.
    ''' </summary>
    Private Sub ocsc_ToolButton_0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_ToolButton_0.Click
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        ocsc_ToolButton_Click(0)
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    Private Sub ocsc_ToolButton_1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_ToolButton_1.Click
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        ocsc_ToolButton_Click(1)
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    Private Sub ocsc_toolButton_2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_ToolButton_2.Click
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        ocsc_ToolButton_Click(2)
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    '------------------------------------------------------------------------------
    '　機能：ボタン処理
    '　引数：vms_I   :ボタン番号
    '------------------------------------------------------------------------------
    Private Sub ocsc_ToolButton_Click(ByRef vms_I As Integer)

        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
        ' Indexes other than 0, 1 and 2 do nothing.
        Select Case vms_I
            Case 0
                '確定
                pnss_S21_Save()
            Case 1
                '取消
                pnss_S21_Cancel()
            Case 2
                'カレンダー
                pnss_S21_Cal()
        End Select
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    '-----------------------------------------------------------------------------
    '　機能：カレンダー呼出し処理
    '-----------------------------------------------------------------------------
    Public Sub pnss_S21_Cal()

        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
        vms_CalendarFLG = 1
        Call FMZ_0002.Instance.ShowCalendarInput()
        Call pnss_ReturnCalendar()
        vms_CalendarFLG = 0
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")

    End Sub

    '-----------------------------------------------------------------------------
    '　機能：取消ボタン押下時処理
    '-----------------------------------------------------------------------------
    Public Sub pnss_S21_Cancel()

        Dim vol_I As Integer
        Dim vol_RR, vol_MM, vol_DD As String

        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        ' If nothing was edited since the form was shown, it closes with no prompt.
        If vms_UpdateFLG = 1 Then
            '画面表示
            vol_I = PCBank.FBWCommon.MessageService.DispMsg(4107, "")

            ' Yes saves instead of closing. pnss_S21_Save closes the form itself only when saving
            ' succeeds, so a failed check keeps it open. Cancel keeps the form open, and any other
            ' answer falls through to close without saving.
            If vol_I = MsgBoxResult.Yes Then

                Call pnss_S21_Save()
                TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
                Exit Sub

            ElseIf vol_I = MsgBoxResult.Cancel Then
                TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
                Exit Sub
            End If
        End If

        Me.Close()
        Me.Dispose()

        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Sub


    Private Sub otxt_FurikomiNaiyo_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles otxt_FurikomiNaiyo.TextChanged
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        ' Any edit to this box, or to the month and day boxes below, marks the form as changed for
        ' pnss_S21_Cancel.
        vms_UpdateFLG = 1
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    Private Sub otxt_FurikomiNaiyo_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles otxt_FurikomiNaiyo.Enter
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        ' Selecting the first 20 characters on entry lets typing replace the existing text in one
        ' step. The month and day boxes do the same with 2.
        otxt_FurikomiNaiyo.SelectionStart = 0
        otxt_FurikomiNaiyo.SelectionLength = 20
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    Private Sub otxt_ShiteiD_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles otxt_ShiteiD.TextChanged
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        vms_UpdateFLG = 1
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    Private Sub otxt_ShiteiD_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles otxt_ShiteiD.Enter
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        otxt_ShiteiD.SelectionStart = 0
        otxt_ShiteiD.SelectionLength = 2
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    Private Sub otxt_ShiteiM_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles otxt_ShiteiM.TextChanged
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        vms_UpdateFLG = 1
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    Private Sub otxt_ShiteiM_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles otxt_ShiteiM.Enter
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        otxt_ShiteiM.SelectionStart = 0
        otxt_ShiteiM.SelectionLength = 2
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

End Class
