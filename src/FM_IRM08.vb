' Lets the user run a totals inquiry against the bank and then opens the result forms. The user
' picks a center, a 当方 confirmation code and a ten-byte client code, and can also enter a send
' date, a designated date and a password. Selecting a center fills the 当方 list, selecting a 当方
' code fills the client list and the password, and selecting a client shows its memo. The access
' button runs pnfs_InputCheck, then pnss_SyoninKekka, which sends the request (pnfs_SetTusin),
' loads the reply file into 合計報告TBL (pnfs_MakeDB) and hands off through shared structures to
' FM_IRM09 or FM_IRM10 (pnss_ShowSyokai). pfss_Start1 opens vgo_Tusin and pnss_End1 closes it, so
' every button that leaves for another form calls pnss_End1 first. closeBtn decides whether a
' user-initiated close is allowed.
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

Partial Class FM_IRM08
    Inherits PCBank.FBWCommon.BaseForm

    '****************************************************************
    '   項目名           ：FM_IRM08
    '   処理概要　　　　 ：合計一覧照会第１画面のビジネスロジック層
    '****************************************************************

    Dim vms_FuriSiteiBi As String
    ''' <summary>
    ''' Send date read from cdz_GRM.pffs_GetSosinBi during validation and later passed to
    ''' pnss_ShowSyokai; an empty value means no send date was given, which changes the query chosen
    ''' there.
    ''' </summary>
    Dim vms_SosinBi As String
    ''' <summary>
    ''' Count of non-blank 当方 codes that pnss_Kouza_RD added to ocbo_Toho; it is reset to 0 at the
    ''' start of each run.
    ''' </summary>
    Dim vgs_ToKen As Integer
    ''' <summary>
    ''' While False, FormClosing cancels any close the user starts. Load sets it False; the
    ''' navigation handlers and pnss_ShowSyokai set it True just before calling Close, and
    ''' FormClosed sets it True again.
    ''' </summary>
    Public closeBtn As Boolean
    Private visibleEvent As Boolean

    ' 2011/06/28 ADD START
    Private RirekiInfo As PCBank.FBWCommon.RirekiLog.strRirekiInfo
    ' 2011/06/28 ADD END

#Region "フォーム操作"
    ''' <summary>
    ''' Reads the memo column of the header row that matches both the HEAD_ID and the client code.
    ''' Single quotes in the code are doubled so they stay inside the SQL literal. When no row
    ''' matches, the result is an empty string. Neither ByRef argument is changed.
    ''' </summary>
    Private Function pnfs_MemoGet(ByRef vrs_TouRokuNo As Integer, ByRef vrs_KaisyaCode As String) As String
        '-------------------------------------------------------------------------------
        ' 機能      : 指定された依頼人コードのメモを取得する
        ' 返り値    : 依頼人コードメモ
        '-------------------------------------------------------------------------------
        Call PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
        Dim ls_Memo As String = ""
        Dim wo_Recordset As FTRLibrary.PCBank.FBWCommon.DB.Recordset
        Dim ws_SQL As String = " SELECT 依頼人コードメモ"
        ws_SQL = ws_SQL & " FROM 総振らくらくヘッダ"
        ' HEAD_ID is numeric, so it is concatenated without quotes; the caller passes the item
        ' data stored by pnss_GetKaisyaCode.
        ws_SQL = ws_SQL & " where HEAD_ID = " & CStr(vrs_TouRokuNo)
        ws_SQL = ws_SQL & " and 依頼人コード = '" & Replace(vrs_KaisyaCode, "'", "''") & "'"
        wo_Recordset = cdz_IRM.vgo_IRDB.Execute(ws_SQL)
        If Not wo_Recordset.EOF Then
            ' Appending "" turns a DBNull memo into an empty string, so the label never receives a
            ' null.
            ls_Memo = wo_Recordset.Fields("依頼人コードメモ").Value & ""
        Else
            ls_Memo = ""
        End If
        ' The recordset is closed on both the found and not-found paths before the result is
        ' returned.
        Call wo_Recordset.Close()
        Call PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
        pnfs_MemoGet = ls_Memo
    End Function
    ''' <summary>
    ''' The form stays hidden while it is set up. The send and inquiry buttons are enabled only when
    ''' their permission flag is exactly "1"; any other value, including an empty one, disables
    ''' them.
    ''' </summary>
    Private Sub FM_IRM08_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Call PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        Me.Visible = False
        Call pfss_Magic(Me)
        Call pfss_Start1()
        If cdz_Common.vgs_Sec_Soushin = "1" Then
            ocmd_Sosin.Enabled = True
        Else
            ocmd_Sosin.Enabled = False
        End If
        If cdz_Common.vgs_Sec_Syoukai = "1" Then
            ocmd_Syokai.Enabled = True
        Else
            ocmd_Syokai.Enabled = False
        End If
        ' The center list is filled last. Its SelectedIndexChanged handler then drives the filling
        ' of the 当方 list and the bank labels.
        Call cdz_Common2.pfss_SetObvatroCenterList(ocob_Sikibetu)
        ' Reset so that the close box is blocked until a navigation path sets the flag again.
        closeBtn = False
        Me.Visible = True
        Call PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub
    ''' <summary>
    ''' Only a UserClosing close is cancelled, and only while closeBtn is False. Other reasons, such
    ''' as the ApplicationExitCall raised by Application.Exit in ocsc_End_Click, pass through
    ''' unchanged, so the close box is ignored but the menu and button exits still work.
    ''' </summary>
    Private Sub FM_IRM08_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Call PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        Dim Cancel As Boolean = eventArgs.Cancel
        Dim UnloadMode As System.Windows.Forms.CloseReason = eventArgs.CloseReason
        If Not closeBtn AndAlso UnloadMode = System.Windows.Forms.CloseReason.UserClosing Then
            Cancel = True
        End If
        eventArgs.Cancel = Cancel
        Call PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub
    ''' <summary>
    ''' Closes the four follow-on forms whenever this form closes. pnss_ShowSyokai therefore closes
    ''' this form first and only afterwards starts and shows FM_IRM09 or FM_IRM10.
    ''' </summary>
    Private Sub FM_IRM08_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Call PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        closeBtn = True
        FM_IRM09.Close()
        FM_IRM10.Close()
        FM_IRM11.Close()
        FM_IRM12.Close()
        Call PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub
#End Region

#Region "メニュー操作"
    ''' <summary>
    ''' Delegates to the end button, so the menu exit takes the same backup-then-exit path.
    ''' </summary>
    Public Sub m_Exit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles m_Exit.Click
        Call PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        Call ocsc_End_Click(ocsc_End, New System.EventArgs())
        Call PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub
#End Region

#Region "コントロール操作"
    ''' <summary>
    ''' A new 当方 code reloads the client list, which clears the memo when there are no rows or
    ''' auto-selects a single row, and then fills the password field for that code.
    ''' </summary>
    Private Sub ocbo_Toho_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocbo_Toho.SelectedIndexChanged
        Call PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        Call pnss_GetKaisyaCode()
        otxt_Ansyo.Text = cdz_IRM.pffs_GetAnsyo(ocbo_Toho.Text)
        Call PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub
    ''' <summary>
    ''' Any edit to the client text clears the memo, so a memo from a previously selected code is
    ''' not left beside typed text.
    ''' </summary>
    Private Sub ocob_Kaisya_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocob_Kaisya.TextChanged
        Call PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        olbl_Memo.Text = ""
        Call PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub
    ''' <summary>
    ''' SelectedIndex is -1 when the typed text matches no list item. Otherwise the item data holds
    ''' the first HEAD_ID for that client, stored by pnss_GetKaisyaCode.
    ''' </summary>
    Private Sub ocob_Kaisya_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocob_Kaisya.SelectedIndexChanged
        Call PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        If ocob_Kaisya.SelectedIndex = -1 Then
            olbl_Memo.Text = ""
        Else
            olbl_Memo.Text = pnfs_MemoGet(VB6.GetItemData(ocob_Kaisya, ocob_Kaisya.SelectedIndex), ocob_Kaisya.Text)
        End If
        Call PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub
    Private Sub ocsc_Calendar_0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_Calendar_0.Click
        Call PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        Call ocsc_Calendar_Click(0)
        Call PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub
    Private Sub ocsc_Calendar_1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_Calendar_1.Click
        Call PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        Call ocsc_Calendar_Click(1)
        Call PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub
    ''' <summary>
    ''' Index 0 fills the send month and day fields, and index 1 fills the designated month and day
    ''' fields. The fields change only when the calendar's ButtonResult is 1. Format "m" and "d"
    ''' give no leading zero, so 5 March yields "3" and "5". Focus then moves to the next entry
    ''' field.
    ''' </summary>
    Private Sub ocsc_Calendar_Click(ByRef Index As Integer)
        Call PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
        Select Case Index
            Case 0
                PCBank.FBWCommon.FMZ_0002.Instance.ShowCalendarInput()
                If PCBank.FBWCommon.FMZ_0002.Instance.ButtonResult = 1 Then
                    otxt_SosinTuki.Text = VB6.Format(PCBank.FBWCommon.FMZ_0002.Instance.SelectedDate, "m")
                    otxt_SosinBi.Text = VB6.Format(PCBank.FBWCommon.FMZ_0002.Instance.SelectedDate, "d")
                    otxt_SiteiTuki.Focus()
                End If
            Case 1
                PCBank.FBWCommon.FMZ_0002.Instance.ShowCalendarInput()
                If PCBank.FBWCommon.FMZ_0002.Instance.ButtonResult = 1 Then
                    otxt_SiteiTuki.Text = VB6.Format(PCBank.FBWCommon.FMZ_0002.Instance.SelectedDate, "m")
                    otxt_SiteiBi.Text = VB6.Format(PCBank.FBWCommon.FMZ_0002.Instance.SelectedDate, "d")
                    otxt_Ansyo.Focus()
                End If
        End Select
        Call PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Sub
    ''' <summary>
    ''' The button and the whole form are disabled during the exchange so a second click cannot
    ''' start another run, and both are re-enabled afterwards.
    ''' </summary>
    Private Sub ocsc_Access_0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_Access_0.Click
        Call PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        ocsc_Access_0.Enabled = False
        Me.Enabled = False
        Call ocsc_Access_Click(0)
        ocsc_Access_0.Enabled = True
        Me.Enabled = True
        Call PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub
    ''' <summary>
    ''' Index is not used. Nothing is sent unless validation passes. After the exchange the FRECEIVE
    ''' reply file is deleted unless vgs_FReceiveFSendLeftFlag is True.
    ''' </summary>
    Private Sub ocsc_Access_Click(ByRef Index As Integer)
        Call PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
        If pnfs_InputCheck() = False Then
            Call PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Exit Sub
        End If
        Call pnss_SyoninKekka()
        Dim wfilename As String = cdz_Common.vgs_Path & "FRECEIVE"
        If cdz_Common.vgs_FReceiveFSendLeftFlag = False And System.IO.File.Exists(wfilename) Then
            Kill(wfilename)
        End If
        Call PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Sub
    ''' <summary>
    ''' pnss_End1 clears the inputs and closes vgo_Tusin. closeBtn is then set so that FormClosing
    ''' lets the following Close through.
    ''' </summary>
    Private Sub ocmd_Sosin_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocmd_Sosin.Click
        Call PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        Call pnss_End1()
        FM_IRM05.Show()
        Me.closeBtn = True
        Me.Close()
        Call PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub
    ''' <summary>
    ''' Same clean-up and hand-off as the send button, but it opens the inquiry form FM_IRM06.
    ''' </summary>
    Private Sub ocmd_Syokai_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocmd_Syokai.Click
        Call PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        Call pnss_End1()
        FM_IRM06.Show()
        Me.closeBtn = True
        Me.Close()
        Call PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub
    ''' <summary>
    ''' FM_IRM01 is re-enabled before it is shown, then this form is cleared and closed the same way
    ''' as the other navigation buttons.
    ''' </summary>
    Private Sub ocmd_Syukin_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocmd_Syukin.Click
        Call PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        Call pnss_End1()
        FM_IRM01.Enabled = True
        FM_IRM01.Show()
        Me.closeBtn = True
        Me.Close()
        Call PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub
    ''' <summary>
    ''' An index of -1, as set by pnss_End1, returns at once. Otherwise the item data is the center
    ''' key. The three out values fill the bank, call and partner labels, and the 当方 list is then
    ''' loaded for the bank code just written to olbl_Ginko.
    ''' </summary>
    Private Sub ocob_Sikibetu_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocob_Sikibetu.SelectedIndexChanged
        Call PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        Dim ls_Ginko As String, ls_Call As String, ls_Aite As String
        If ocob_Sikibetu.SelectedIndex = -1 Then
            Call PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
            Exit Sub
        End If
        Call cdz_Common2.pfss_GetObvatroCenterInfo(VB6.GetItemData(ocob_Sikibetu, ocob_Sikibetu.SelectedIndex), ls_Ginko, ls_Call, ls_Aite)
        olbl_Ginko.Text = ls_Ginko
        olbl_Call.Text = ls_Call
        olbl_Aite.Text = ls_Aite
        Call cdz_Common2.pfss_SetCompanyCodeList(ocbo_Toho, olbl_Ginko.Text)
        Call PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub
    ''' <summary>
    ''' The automatic backup runs before Application.Exit. That exit raises FormClosing with
    ''' ApplicationExitCall, which FM_IRM08_FormClosing does not cancel.
    ''' </summary>
    Private Sub ocsc_End_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_End.Click
        '-------------------------------------------------------------------------------
        ' 機能      : 終了ボタンをクリックした場合に実行される処理
        ' 返り値    : なし
        '-------------------------------------------------------------------------------
        Call PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        cdz_IRM.pfss_AutoBackUp()
        ' 2003/09/02 Start 総振1.5
        Call PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
        System.Windows.Forms.Application.Exit()
        ' 2003/09/02 End 総振1.5
        Call PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub
    ''' <summary>
    ''' Selects the whole text on entry so that typing replaces the old value; the four date fields
    ''' below do the same.
    ''' </summary>
    Private Sub otxt_Ansyo_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles otxt_Ansyo.Enter
        Call PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        otxt_Ansyo.SelectionStart = 0
        otxt_Ansyo.SelectionLength = Len(otxt_Ansyo.Text)
        Call PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub
    Private Sub otxt_SiteiBi_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles otxt_SiteiBi.Enter
        Call PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        otxt_SiteiBi.SelectionStart = 0
        otxt_SiteiBi.SelectionLength = Len(otxt_SiteiBi.Text)
        Call PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub
    Private Sub otxt_SiteiTuki_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles otxt_SiteiTuki.Enter
        Call PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        otxt_SiteiTuki.SelectionStart = 0
        otxt_SiteiTuki.SelectionLength = Len(otxt_SiteiTuki.Text)
        Call PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub
    Private Sub otxt_SosinBi_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles otxt_SosinBi.Enter
        Call PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        otxt_SosinBi.SelectionStart = 0
        otxt_SosinBi.SelectionLength = Len(otxt_SosinBi.Text)
        Call PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub
    Private Sub otxt_SosinTuki_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles otxt_SosinTuki.Enter
        Call PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        otxt_SosinTuki.SelectionStart = 0
        otxt_SosinTuki.SelectionLength = Len(otxt_SosinTuki.Text)
        Call PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub
#End Region

#Region "内部関数"
    ''' <summary>
    ''' Scans for each full-width digit 0 to 9 in turn and returns True at the first one found. For
    ''' "12３4" the scan stops at ３. An empty string returns False.
    ''' </summary>
    Private Function pnfs_IsZenkakuSuuji(ByRef vvs_str As String) As Boolean
        '-------------------------------------------------------------------------------
        ' 機能      : 入力された文字列内に全角数字が含まれているかチェックする。
        ' 返り値    : True ： 含まれている
        '           : False： 含まれていない
        '-------------------------------------------------------------------------------
        Call PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
        Dim vps_ZenkakuSuuji(10) As String
        Dim vpl_Cnt As Integer

        vps_ZenkakuSuuji(0) = "０"
        vps_ZenkakuSuuji(1) = "１"
        vps_ZenkakuSuuji(2) = "２"
        vps_ZenkakuSuuji(3) = "３"
        vps_ZenkakuSuuji(4) = "４"
        vps_ZenkakuSuuji(5) = "５"
        vps_ZenkakuSuuji(6) = "６"
        vps_ZenkakuSuuji(7) = "７"
        vps_ZenkakuSuuji(8) = "８"
        vps_ZenkakuSuuji(9) = "９"

        For vpl_Cnt = 0 To 9
            ' InStr returns 0 when the digit is absent and its 1-based position otherwise.
            If InStr(vvs_str, vps_ZenkakuSuuji(vpl_Cnt)) <> 0 Then
                pnfs_IsZenkakuSuuji = True
                Call PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
                Exit Function
            End If
        Next vpl_Cnt
        pnfs_IsZenkakuSuuji = False
        Call PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Function
    ''' <summary>
    ''' The checks run in a fixed order. The first failure shows its message where there is one,
    ''' moves focus to the offending control and returns the default False. For example, "123456789"
    ''' passes IsNumeric but has a byte length of 9 rather than 10, so it fails with 7082.
    ''' </summary>
    Private Function pnfs_InputCheck() As Boolean
        '-------------------------------------------------------------------------------
        ' 機能      : 入力される文字列をチェックする
        ' 返り値    : True:チェックOK
        '           : False:チェックNG
        '-------------------------------------------------------------------------------
        Call PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
        Dim vls_Date As String

        If ocob_Sikibetu.SelectedIndex = -1 Then
            Call pfss_ErrMsg(9465)
            ocob_Sikibetu.Select()
            Call PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Exit Function
        End If

        If ocbo_Toho.SelectedIndex = -1 Then
            Call pfss_ErrMsg(7129)
            ocbo_Toho.Select()
            Call PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Exit Function
        End If

        '依頼人コードのNullチェック
        If ocob_Kaisya.Text = "" Then
            Call pfss_ErrMsg(7179)
            ocob_Kaisya.Select()
            Call PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Exit Function
        End If

        If IsNumeric(ocob_Kaisya.Text) = False Then
            Call pfss_ErrMsg(7127)
            ocob_Kaisya.Select()
            Call PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Exit Function
        End If
        ' IsNumeric alone is not relied on, so a code containing full-width digits is rejected
        ' separately here.
        If pnfs_IsZenkakuSuuji(ocob_Kaisya.Text) = True Then
            Call pfss_ErrMsg(7180)
            ocob_Kaisya.Select()
            Call PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Exit Function
        End If
        If PCBank.FBWCommon.AnsiUtils.AnsiLenB(ocob_Kaisya.Text) <> 10 Then
            Call pfss_ErrMsg(7082)
            ocob_Kaisya.Select()
            Call PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Exit Function
        End If

        ' Errors from here up to On Error GoTo 0 go to InputCheck_Err. vls_Date records which date
        ' was last being checked, and the handler uses it to pick the message.
        On Error GoTo InputCheck_Err
        ' The value is stored in the form field so that pnss_SyoninKekka can later pass it to
        ' pnss_ShowSyokai.
        vms_SosinBi = cdz_GRM.pffs_GetSosinBi()
        If vms_SosinBi <> "" Then
            vls_Date = "入力された送信日が無効です。"
            ' The result is discarded; only the exception matters. A value such as "2/30" joined
            ' to the current year cannot be converted, so the handler reports the send date as
            ' invalid.
            Call DateValue(CStr(Year(Now)) & "/" & vms_SosinBi)
        End If

        '全角不可の文字列を半角へ
        If cdz_GRM.pffs_CheckZenkakuGou(otxt_SosinTuki.Text) = 1 Then
            Call otxt_SosinTuki.Select()
            Call PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Exit Function
        End If
        If cdz_GRM.pffs_CheckZenkakuGou(otxt_SosinBi.Text) = 1 Then
            Call otxt_SosinBi.Select()
            Call PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Exit Function
        End If

        vms_FuriSiteiBi = cdz_GRM.pffs_GetFuriSiteiBi()
        If vms_FuriSiteiBi <> "" Then
            vls_Date = "入力された振込指定日が無効です。"
            ' Same check as for the send date. Once vls_Date holds this text, any later error
            ' before On Error GoTo 0 reports the designated date message.
            Call DateValue(CStr(Year(Now)) & "/" & vms_FuriSiteiBi)
        End If
        If cdz_GRM.pffs_CheckZenkakuGou(otxt_SiteiTuki.Text) = 1 Then
            Call otxt_SiteiTuki.Select()
            Call PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Exit Function
        End If
        If cdz_GRM.pffs_CheckZenkakuGou(otxt_SiteiBi.Text) = 1 Then
            Call otxt_SiteiBi.Select()
            Call PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Exit Function
        End If
        ' The password check below runs outside the date error handler.
        On Error GoTo 0
        ' The password is checked by cdz_Common.pffs_CheackTusin with True as its second argument;
        ' a False result stops validation with focus on the password.
        If cdz_Common.pffs_CheackTusin(otxt_Ansyo.Text, True) = False Then
            Call otxt_Ansyo.Select()
            Call PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Exit Function
        End If
        pnfs_InputCheck = True
        Call PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
        Exit Function
' An empty vls_Date means the error arose before any date text was set, for example inside
' pffs_GetSosinBi, so a generic message is shown and logged instead.
InputCheck_Err:
        If vls_Date <> "" Then
            If vls_Date = "入力された送信日が無効です。" Then
                Call pfss_ErrMsg(2096)
                otxt_SosinTuki.Select()
            Else
                Call pfss_ErrMsg(2095)
                otxt_SiteiTuki.Select()
            End If
        Else
            MsgBox(ErrorToString(Err.Number))
            Call PCBank.FBWCommon.TraceLog.ErrorLog(cdz_Common.vgs_UserID, Err.Description)
        End If
        Call PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Function
    ''' <summary>
    ''' Opens the communication recordset vgo_Tusin, sets the transfer type and empties the client
    ''' list. Load calls this first; pnss_End1 closes vgo_Tusin, so the two must stay paired.
    ''' </summary>
    Public Sub pfss_Start1()
        '-------------------------------------------------------------------------------
        ' 機能      : 開始処理
        ' 返り値    : なし
        '-------------------------------------------------------------------------------
        Call PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
        vgo_Tusin = cdz_Common.vgo_DB.Execute("通信情報TBL")
        vgs_FuriSyu = "総合振込"
        ocob_Kaisya.Items.Clear()
        Call PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Sub
    ''' <summary>
    ''' Resets every input and label and closes vgo_Tusin. Setting ocob_Sikibetu to -1 raises its
    ''' SelectedIndexChanged, and that handler returns early on -1.
    ''' </summary>
    Private Sub pnss_End1()
        '-------------------------------------------------------------------------------
        ' 機能      : 終了処理
        ' 返り値    : なし
        '-------------------------------------------------------------------------------
        Call PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
        olbl_Aite.Text = ""
        olbl_Call.Text = ""
        olbl_Ginko.Text = ""
        ocbo_Toho.SelectedIndex = -1
        ocob_Sikibetu.SelectedIndex = -1
        ocob_Kaisya.Items.Clear()
        otxt_SosinTuki.Text = ""
        otxt_SosinBi.Text = ""
        otxt_SiteiTuki.Text = ""
        otxt_SiteiBi.Text = ""
        otxt_Ansyo.Text = ""
        vgo_Tusin.Close()
        Call PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Sub
    ''' <summary>
    ''' Groups the header rows by client code for the chosen 当方 code, skipping null codes and
    ''' ordering by code. Each list item shows the code and carries the first HEAD_ID of its group,
    ''' which pnfs_MemoGet uses later.
    ''' </summary>
    Private Sub pnss_GetKaisyaCode()
        '-------------------------------------------------------------------------------
        ' 機能      : 指定された当方センター確認コードから会社コードを取得する
        ' 返り値    : なし
        '-------------------------------------------------------------------------------
        Call PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
        Dim wo_Recordset As FTRLibrary.PCBank.FBWCommon.DB.Recordset
        Dim ws_SQL As String
        ws_SQL = "SELECT First(HEAD_ID) AS HEAD_IDの先頭, 依頼人コード From 総振らくらくヘッダ "
        ws_SQL = ws_SQL & "WHERE 当方センター確認コード = '" & Replace(ocbo_Toho.Text, "'", "''") & "' and 依頼人コード Is Not Null"
        ws_SQL = ws_SQL & " group by 依頼人コード"
        ws_SQL = ws_SQL & " order by 依頼人コード"
        wo_Recordset = vgo_IRDB.Execute(ws_SQL)
        ocob_Kaisya.Items.Clear()
        With wo_Recordset
            Select Case .RecordCount
                ' With no rows the list stays empty and the memo is cleared.
                Case 0
                    olbl_Memo.Text = ""
                Case 1
                    ocob_Kaisya.Items.Add(New VB6.ListBoxItem(.Fields("依頼人コード").Value, .Fields("HEAD_IDの先頭").Value))
                    ' A single row is selected automatically, which raises SelectedIndexChanged
                    ' and loads its memo.
                    ocob_Kaisya.SelectedIndex = 0
                ' With several rows all are added and none is selected, so the user must choose
                ' one.
                Case Else
                    While .EOF = False
                        ocob_Kaisya.Items.Add(New VB6.ListBoxItem(.Fields("依頼人コード").Value, .Fields("HEAD_IDの先頭").Value))
                        Call .MoveNext()
                    End While
            End Select
        End With
        Call wo_Recordset.Close()
        wo_Recordset = Nothing
        Call PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Sub
    ''' <summary>
    ''' Sets the history fields, deletes the previous communication and status files, and sends the
    ''' request. A failure with return code 1 re-enables the access button and writes no history.
    ''' Any other send failure, or a failed pnfs_MakeDB, records ResultID "9". On success,
    ''' pnfs_MakeDB writes the history with "0" and the result form is opened.
    ''' </summary>
    Private Sub pnss_SyoninKekka()
        '-------------------------------------------------------------------------------
        ' 機能      : 口座残高照会更新内容送信を行う
        ' 返り値    : なし
        '-------------------------------------------------------------------------------
        Call PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
        Dim wi_RetCd As Integer
        Dim wb_Result As Boolean
        ' 2011/06/28 ADD START
        RirekiInfo.UseDateTime = Now
        RirekiInfo.UserID = vgs_UserID
        RirekiInfo.ProgramID = "FM_IRM08"
        RirekiInfo.OperateID = "130"
        ' 2011/06/28 ADD END
        wb_Result = cdz_GRM.pffs_DeleteTusinFile
        wb_Result = cdz_GRM.pffs_DeleteStatusFile
        wb_Result = pnfs_SetTusin(wi_RetCd)
        If wb_Result = False Then
            '通信エラー時とそれ以外時の対応
            If wi_RetCd = 1 Then
                ocsc_Access_0.Enabled = True
                ocsc_Access_0.Select()
                Call PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
                Exit Sub
            Else
                ' 2011/06/28 ADD START
                RirekiInfo.ResultID = "9"
                Call PCBank.FBWCommon.RirekiLog.pfss_RirekiJoho(RirekiInfo)
                ' 2011/06/28 ADD END
                otxt_Ansyo.Focus()
                Call PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
                Exit Sub
            End If
        End If

        wb_Result = pnfs_MakeDB()
        If wb_Result = False Then
            ' 2011/06/28 ADD START
            RirekiInfo.ResultID = "9"
            Call PCBank.FBWCommon.RirekiLog.pfss_RirekiJoho(RirekiInfo)
            ' 2011/06/28 ADD END
            Call PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Exit Sub
        End If

        ' The dates stored by pnfs_InputCheck decide which result form and query pnss_ShowSyokai
        ' uses.
        Call pnss_ShowSyokai(vms_FuriSiteiBi, vms_SosinBi)
        Call PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Sub
    ''' <summary>
    ''' Fills the send parameters and calls FileSend. The first 6 bytes of the password are used for
    ''' both password fields. An empty date becomes "0000"; otherwise it is formatted as mmdd, so a
    ''' date of 5 March gives "0305". Success is judged by pffs_TusinRetCdChk on the raw return
    ''' code, which is also handed back through RetCode.
    ''' </summary>
    Private Function pnfs_SetTusin(ByRef RetCode As Integer) As Boolean
        '-------------------------------------------------------------------------------
        ' 機能      : ファイル送信パラメータをセットし通信を行う
        ' 返り値    : True：正常終了
        '           : False：異常終了
        '-------------------------------------------------------------------------------
        Call PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
        Dim wu_tusin As FileSend.Send_Global
        Dim ls_SosinBi As String
        Dim ls_FuriSiteiBi As String
        Dim ls_Ansyo As String
        ls_SosinBi = cdz_GRM.pffs_GetSosinBi
        ls_FuriSiteiBi = cdz_GRM.pffs_GetFuriSiteiBi
        ls_Ansyo = otxt_Ansyo.Text
        wu_tusin.ServiceNum = 214  '業務No
        wu_tusin.CenterCode1 = olbl_Ginko.Text  '銀行センタ確認コード
        wu_tusin.CenterCode2 = ocbo_Toho.Text '当方センタ確認コード
        wu_tusin.PassWord1 = PCBank.FBWCommon.AnsiUtils.AnsiLeftB(ls_Ansyo, 6)
        wu_tusin.PassWord2 = PCBank.FBWCommon.AnsiUtils.AnsiLeftB(ls_Ansyo, 6)
        If ls_FuriSiteiBi = "" Then
            wu_tusin.date1 = "0000"
        Else
            wu_tusin.date1 = VB6.Format(cdz_GRM.pffs_GetFuriSiteiBi, "mmdd")
        End If
        If ls_SosinBi = "" Then
            wu_tusin.date2 = "0000"
        Else
            wu_tusin.date2 = VB6.Format(cdz_GRM.pffs_GetSosinBi, "mmdd")
        End If
        wu_tusin.SendProc = 3 '送信処理コード(照会)
        wu_tusin.ItakuCode = ocob_Kaisya.Text '委託者コード
        ' The form is passed to FileSend and then reactivated so that focus returns here after the
        ' send.
        RetCode = FileSend.pffs_FileSend(Me, wu_tusin)
        Me.Activate()
        pnfs_SetTusin = cdz_GRM.pffs_TusinRetCdChk(RetCode)
        ' The filled structure is kept in vgu_Tusin so that later steps can see the parameters
        ' that were sent.
        vgu_Tusin = wu_tusin
        Call PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Function
    ''' <summary>
    ''' Builds one fixed-width HOKOKU_HOST record and writes it through pffs_CngAnsyo to the FSEND
    ''' file under vgs_Path, returning that call's result. Unused fields are filled with spaces of
    ''' their exact widths.
    ''' </summary>
    Public Function pnfs_SetIrai1() As Boolean
        '-------------------------------------------------------------------------------
        ' 機能      : 銀行への電文を作成する
        ' 返り値    : ファイル書き込み関数の返り値
        '-------------------------------------------------------------------------------
        Call PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
        Dim wu_Host As HOKOKU_HOST
        With wu_Host
            .DataKu = "1"
            .SoDataSyu = "21"
            .CodeKu = "0"
            ' The selected code is padded with 10 spaces and cut to 10 bytes, so "12345" becomes
            ' "12345" followed by five spaces.
            .ItakuCode = PCBank.FBWCommon.AnsiUtils.AnsiLeftB(VB6.GetItemString(ocob_Kaisya, ocob_Kaisya.SelectedIndex) & Space(10), 10)
            ' An empty date becomes 8 spaces; otherwise it is formatted as yyyymmdd, matching the
            ' 8-byte field.
            If cdz_GRM.pffs_GetFuriSiteiBi = "" Then
                .FuriSiteiBi = Space(8)
            Else
                .FuriSiteiBi = VB6.Format(cdz_GRM.pffs_GetFuriSiteiBi, "yyyymmdd")
            End If
            If cdz_GRM.pffs_GetSosinBi = "" Then
                .DataTenBi = Space(8)
            Else
                .DataTenBi = VB6.Format(cdz_GRM.pffs_GetSosinBi, "yyyymmdd")
            End If
            .IraiMei = Space(40)
            .GinkoCode = "0009"
            .GinkoName = "pririria" & Space(11)
            .SitenCode = Space(4)
            .SitenName = Space(15)
            .YokinSyu = Space(1)
            .KozaNo = Space(8)
            .GoukeiKen = Space(7)
            .GoukeiKin = Space(15)
            .SudeGoukeiKen = Space(7)
            .SudeGoukeiKin = Space(15)
            .TuikaGoukeiKen = Space(7)
            .TuikaGoukeiKin = Space(15)
            .HokokuJo = Space(1)
            .OldAnsyu = Space(6)
            .NewAnsyo = Space(6)
            .Dumy = Space(4)
        End With
        pnfs_SetIrai1 = cdz_GRM.pffs_CngAnsyo(wu_Host, vgs_Path & "FSEND")
        Call PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Function
    ''' <summary>
    ''' Opens FRECEIVE and 合計報告TBL, empties the table, then parses each line of the file and inserts
    ''' it with the trimmed client code. It writes the history record and returns True only if the
    ''' table holds at least one row afterwards. Each error label releases only what was open when
    ''' it was reached: nothing for the read, the file for the select, and both the file and the
    ''' recordset for an insert.
    ''' </summary>
    Public Function pnfs_MakeDB() As Boolean
        '-------------------------------------------------------------------------------
        ' 機能      : 銀行から返ってきた電文をDBに登録する
        ' 返り値    : True：正常終了
        '           : False：異常終了
        '-------------------------------------------------------------------------------
        Call PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
        Dim wu_Host As HOKOKU_HOST
        Dim wo_Recordset As FTRLibrary.PCBank.FBWCommon.DB.Recordset
        Dim wi_FreeNo As Integer
        Dim ws_Read As String
        Dim wb_Result As Boolean
        Dim lcnt As Integer
        lcnt = 0
        wi_FreeNo = FreeFile()
        On Error GoTo MakeDB_ERR_READ
        FileOpen(wi_FreeNo, vgs_Path & "FRECEIVE", OpenMode.Input)
        On Error GoTo 0
        On Error GoTo MakeDB_ERR_SELECT
        wo_Recordset = vgo_DB.Execute("合計報告TBL")
        On Error GoTo 0
        ' The table is cleared first, so the table holds only this reply afterwards.
        wb_Result = cdz_GRM.pffs_SyoninAllDelete(wo_Recordset)
        While EOF(wi_FreeNo) = False
            ' The handler is re-armed on each pass because no earlier statement clears it.
            On Error GoTo MakeDB_ERR_INS
            ws_Read = LineInput(wi_FreeNo)
            wb_Result = cdz_GRM.pffs_SyokaiToken(ws_Read, wu_Host)
            ' 2011/06/28 ADD START
            RirekiInfo.OtherInfo = ocob_Kaisya.Text
            ' RirekiInfo is passed to each insert together with the client code set as OtherInfo.
            wb_Result = cdz_GRM.pffs_SyoninInsert(wo_Recordset, wu_Host, Trim(ocob_Kaisya.Text), RirekiInfo)
            ' 2011/06/28 ADD END
            lcnt = lcnt + 1
        End While
        ' 2011/06/28 ADD START
        If lcnt > 1 Then
            RirekiInfo.FurikomiDate = Date.MinValue
            RirekiInfo.TotalCount = 0
            RirekiInfo.TotalValue = 0
            RirekiInfo.OtherInfo = lcnt & "件結果照会"
        End If
        RirekiInfo.UseDateTime = Now()
        RirekiInfo.ResultID = "0"
        Call PCBank.FBWCommon.RirekiLog.pfss_RirekiJoho(RirekiInfo)
        ' 2011/06/28 ADD END
        wo_Recordset.Requery()
        wo_Recordset.MoveFirst()
        If wo_Recordset.RecordCount <= 0 Then
            Call pfss_ErrMsg(7051)
            pnfs_MakeDB = False
        Else
            pnfs_MakeDB = True
        End If
        ' FileClose with no argument closes every file opened with FileOpen, including FRECEIVE.
        FileClose()
        wo_Recordset.Close()
        Call PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
        Exit Function
MakeDB_ERR_READ:
        Call PCBank.FBWCommon.TraceLog.ErrorLog(cdz_Common.vgs_UserID, Err.Description)
        MsgBox("Error Number " & Err.Number & ":" & ErrorToString(Err.Number))
        pnfs_MakeDB = False
        Call PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
        Exit Function
MakeDB_ERR_SELECT:
        Call PCBank.FBWCommon.TraceLog.ErrorLog(cdz_Common.vgs_UserID, Err.Description)
        FileClose()
        MsgBox("Error Number " & Err.Number & ":" & ErrorToString(Err.Number))
        pnfs_MakeDB = False
        Call PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
        Exit Function
MakeDB_ERR_INS:
        Call PCBank.FBWCommon.TraceLog.ErrorLog(cdz_Common.vgs_UserID, Err.Description)
        FileClose()
        wo_Recordset.Close()
        MsgBox("Error Number " & Err.Number & ":" & ErrorToString(Err.Number))
        pnfs_MakeDB = False
        Call PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Function

    ''' <summary>
    ''' Fills vgu_GouMei with a fixed detail query and vgu_GouIch with a list query chosen by which
    ''' dates are present. With neither date the query is 一覧集計, with only a send date 一覧集計送信, and
    ''' with only a designated date 一覧集計振込. With both dates the list query name is left empty and
    ''' FM_IRM10 opens instead of FM_IRM09. The year fields are taken from today's date.
    ''' </summary>
    Public Sub pnss_ShowSyokai(ByRef vvs_Furi As String, ByRef vvs_Sosin As String)
        '-------------------------------------------------------------------------------
        ' 機能      : 照会処理を行うため検索画面へ移動する
        ' 返り値    : なし
        '-------------------------------------------------------------------------------
        Call PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
        With vgu_GouMei
            .Irainin = ""
            .KaisyaCd = ocob_Kaisya.Text
            .KouGin = ""
            .Siten = ""
            .Yokin = 0
            .KozaNo = 0
            .CallForm = "FM_IRM08"
            .QueryName = "Q_GKM3_S明細集計1"
            .FuriSiteiBi = vvs_Furi
            .SosinBi = vvs_Sosin
            .FuriSiteiNen = Year(Today)
            .SosinNen = Year(Today)
        End With
        With vgu_GouIch
            .KaisyaCd = ocob_Kaisya.Text
            .CallForm = "FM_IRM08"
            .FuriSiteiBi = vvs_Furi
            .SosinBi = vvs_Sosin
            If vvs_Furi = "" Then
                If vvs_Sosin = "" Then
                    .QueryName = "Q_GKM2_S一覧集計"
                Else
                    .QueryName = "Q_GKM2_S一覧集計送信"
                End If
            Else
                If vvs_Sosin = "" Then
                    .QueryName = "Q_GKM2_S一覧集計振込"
                Else
                    .QueryName = ""
                End If
            End If
        End With
        ' This form is closed before the next one is started. Its FormClosed closes FM_IRM09 and
        ' FM_IRM10, so doing it afterwards would close the form just shown. DoEvents lets the
        ' close finish first.
        If vgu_GouIch.QueryName = "" Then
            ' 2003/05/21 Start 総振1.5
            Me.closeBtn = True
            Me.Close()
            ' 2003/05/21 End 総振1.5
            System.Windows.Forms.Application.DoEvents()
            FM_IRM10.pfss_Start3()
            FM_IRM10.Show()
            Call System.Windows.Forms.Application.DoEvents()
            Call FM_IRM10.Activate()
        Else
            ' 2003/05/21 Start 総振1.5
            Me.closeBtn = True
            Me.Close()
            ' 2003/05/21 End 総振1.5
            System.Windows.Forms.Application.DoEvents()
            FM_IRM09.pfss_Start2()
            FM_IRM09.Show()
            Call System.Windows.Forms.Application.DoEvents()
            Call FM_IRM09.Activate()
        End If
        Call PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Sub
    ''' <summary>
    ''' Lists the 当方 codes found for the bank code shown in olbl_Ginko, skipping blank ones, and
    ''' counts them in vgs_ToKen. Rows "", "A1" and "B2" give two items and a count of 2.
    ''' </summary>
    Private Sub pnss_Kouza_RD()
        '-------------------------------------------------------------------------------
        ' 機能      : Viewに対してクエリを発行する
        ' 返り値    : なし
        '-------------------------------------------------------------------------------
        Call PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
        Dim ws_SQL As String
        Dim wo_Recordset As FTRLibrary.PCBank.FBWCommon.DB.Recordset

        ws_SQL = " select  DISTINCTROW "
        ws_SQL = ws_SQL & " 当方センター確認コード"
        ws_SQL = ws_SQL & " from 総振らくらくヘッダ"
        ws_SQL = ws_SQL & " where 銀行センター確認コード = '" & Replace(olbl_Ginko.Text, "'", "''") & "'"
        ws_SQL = ws_SQL & " GROUP BY 銀行センター確認コード, 当方センター確認コード"
        wo_Recordset = vgo_IRDB.Execute(ws_SQL)
        vgs_ToKen = 0
        Call ocbo_Toho.Items.Clear()
        If wo_Recordset.EOF Then
            vgs_ToKen = 0
        Else
            While wo_Recordset.EOF = False
                ' Blank codes are skipped, so vgs_ToKen can be smaller than the number of rows
                ' returned.
                If Trim(wo_Recordset.Fields("当方センター確認コード").Value) <> "" Then
                    Call ocbo_Toho.Items.Add(wo_Recordset.Fields("当方センター確認コード").Value)
                    vgs_ToKen = vgs_ToKen + 1
                End If
                Call wo_Recordset.MoveNext()
            End While
        End If
        Call wo_Recordset.Close()
        Call PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Sub

#End Region

End Class
