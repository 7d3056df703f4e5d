' Event handlers for a form that approves pending transfers and moves to other screens. On load
' the form hides itself, runs pfss_Magic and enables the send and inquiry buttons from permission
' flags, with visibleEvent held False so VisibleChanged skips its work in the meantime. The access
' button checks the grid data and two password boxes, copies the first record into vgu_GouIch,
' asks pnss_SyoninIrai3 for approval, writes a history entry through RirekiInfo and opens
' FM_IRM12. The navigation buttons each run pnss_End3, run FM_IRM09.pnss_End2 when FM_IRM09 was
' the caller, hide this form, close FM_IRM08 and show the target. vms_acflg links a failed or
' cancelled access to the next VisibleChanged.
Imports Microsoft.VisualBasic.Compatibility
Imports PCBank.FBWCommon

Partial Friend Class FM_IRM10
    Inherits PCBank.FBWCommon.BaseForm

    'ログ出力用変数

    Private Sub FM_IRM10_VisibleChanged(sender As Object, e As System.EventArgs) Handles Me.VisibleChanged

        TraceLog.InfoLog(vgs_UserID, "開始")

        ' VisibleChanged also fires when the form is hidden, so the work below runs only when the
        ' form becomes visible.
        If Me.Visible = False Then
            TraceLog.InfoLog(vgs_UserID, "終了")
            Exit Sub
        End If

        ' Load sets visibleEvent back to True only after its own Visible = True, so the show
        ' during Load stops here.
        If visibleEvent = False Then
            TraceLog.InfoLog(vgs_UserID, "終了")
            Exit Sub
        End If

        olbl_Furikomi.Text = "［" & vgs_FuriSyu & "］"        'ラベル
        ' When vms_acflg is set, focus is not moved to otxt_Tusin and the flag is cleared, so it
        ' affects only one show.
        If vms_acflg = False Then
            otxt_Tusin.Focus()
        Else
            vms_acflg = False
        End If

        ' The password box is refilled from vgu_Tusin.PassWord1 each time the form is shown.
        otxt_Tusin.Text = vgu_Tusin.PassWord1
        TraceLog.InfoLog(vgs_UserID, "終了")

    End Sub
    Private Sub FM_IRM10_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        TraceLog.InfoLog(vgs_UserID, "開始")
        Dim intCounter As Integer
        Dim col_align As Integer
        ' Each header cell takes the alignment of its column's cells, so headers line up with
        ' their data.
        For intCounter = 0 To odbg_Meisai.ColumnCount - 1
            col_align = odbg_Meisai.Columns(intCounter).DefaultCellStyle.Alignment
            odbg_Meisai.Columns(intCounter).HeaderCell.Style.Alignment = col_align
        Next

        visibleEvent = False
        Me.Visible = False
        pfss_Magic(Me)

        vms_acflg = False
        ' Only the exact value "1" enables a button; any other value, including an empty string,
        ' disables it.
        If vgs_Sec_Soushin = "1" Then
            ocmd_Sosin.Enabled = True
        Else
            ocmd_Sosin.Enabled = False
        End If
        If vgs_Sec_Syoukai = "1" Then
            ocmd_Syokai.Enabled = True
        Else
            ocmd_Syokai.Enabled = False
        End If
        Me.Visible = True
        visibleEvent = True

        TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub
    Private Sub FM_IRM10_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        TraceLog.InfoLog(vgs_UserID, "開始")

        Dim Cancel As Boolean = eventArgs.Cancel
        Dim UnloadMode As System.Windows.Forms.CloseReason = eventArgs.CloseReason

        ' The close is cancelled, with the pfss_UnloadMSG message, only when FM_IRM08.closeBtn is
        ' False and the user started the close; closes for other reasons, such as
        ' Application.Exit, go through.
        If FM_IRM08.closeBtn = False Then
            If UnloadMode = System.Windows.Forms.CloseReason.UserClosing Then
                pfss_UnloadMSG()
                Cancel = True
            End If
        End If

        eventArgs.Cancel = Cancel

        TraceLog.InfoLog(vgs_UserID, "終了")

    End Sub

    Public Sub m_Exit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles m_Exit.Click
        TraceLog.InfoLog(vgs_UserID, "開始")
        ' The menu item reuses the end button handler, so it also runs the backup and exits the
        ' application.
        ocsc_End_Click(ocsc_End, New System.EventArgs())
        TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub

    ''' <summary>
    ''' 振込送信ボタン押下時の処理
    ''' </summary>
    Private Sub ocmd_Sosin_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocmd_Sosin.Click
        TraceLog.InfoLog(vgs_UserID, "開始")

        ' The steps run in a fixed order: the form's own end step, the caller's end step if the
        ' caller was FM_IRM09, hiding this form, closing FM_IRM08, and then showing FM_IRM05.
        pnss_End3()

        If vgu_GouMei.CallForm = "FM_IRM09" Then
            FM_IRM09.pnss_End2()
        End If

        Me.Hide()
        FM_IRM08.Close()

        FM_IRM05.Show()

        TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub

    ''' <summary>
    ''' 振込照会ボタン押下時の処理
    ''' </summary>
    Private Sub ocmd_Syokai_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocmd_Syokai.Click
        TraceLog.InfoLog(vgs_UserID, "開始")

        pnss_End3()

        If vgu_GouMei.CallForm = "FM_IRM09" Then
            FM_IRM09.pnss_End2()
        End If

        Me.Hide()
        FM_IRM08.Close()

        FM_IRM06.Show()

        TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub

    ''' <summary>
    ''' 承認時の相互チェック
    ''' </summary>
    ''' <returns>false(チェックＮＧ時)</returns>
    Private Function pnfs_SyoninCheck() As Boolean
        TraceLog.DebugLog(vgs_UserID, "開始")

        Dim Index As Integer

        ' The result starts as False, so each early exit below reports that the check failed.
        pnfs_SyoninCheck = False

        With odat_TmpDB
            ' With no data source bound, the check fails with no message.
            If .DataSource Is Nothing Then
                TraceLog.DebugLog(vgs_UserID, "終了")
                Exit Function
            End If

            ' Find searches forward from row 0 for a record whose 承認状況 is '未済'; if it reaches EOF,
            ' no record is pending and error 9466 is shown.
            vmo_Meisai.Find(" 承認状況 = '未済'", 0, FTRLibrary.mdlEnum.SearchDirectionEnum.adSearchForward)

            If vmo_Meisai.EOF Then
                pfss_ErrMsg(CShort(9466))
                TraceLog.DebugLog(vgs_UserID, "終了")
                Exit Function

            End If
        End With

        If pffs_CheackTusin(otxt_Tusin.Text, True) = False Then
            ' The access handler disables the form before calling this check, so the form is
            ' enabled again here so that the box can take focus.
            Me.Enabled = True
            otxt_Tusin.Focus()
            TraceLog.DebugLog(vgs_UserID, "終了")
            Exit Function
        End If

        If pffs_CheackShonin(otxt_Syonin.Text, True) = False Then
            Me.Enabled = True
            otxt_Syonin.Focus()
            TraceLog.DebugLog(vgs_UserID, "終了")
            Exit Function
        End If

        pnfs_SyoninCheck = True

        TraceLog.DebugLog(vgs_UserID, "終了")

    End Function

    ''' <summary>
    ''' (1)アクセスボタン押下時の処理
    ''' </summary>
    Private Sub ocsc_Access_0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_Access_0.Click
        TraceLog.InfoLog(vgs_UserID, "開始")

        ' The buttons and the form stay disabled while the access runs, which blocks a second
        ' click; they are enabled again when ocsc_Access_Click returns.
        ocsc_Access_0.Enabled = False
        ossc_ToIchiran_0.Enabled = False
        ossc_ToSyokai_0.Enabled = False
        Me.Enabled = False

        ocsc_Access_Click(0)

        ocsc_Access_0.Enabled = True
        ossc_ToIchiran_0.Enabled = True
        ossc_ToSyokai_0.Enabled = True
        Me.Enabled = True

        TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub

    ''' <summary>
    ''' (1)アクセスボタンクリック
    ''' </summary>
    Private Sub ocsc_Access_Click(ByRef Index As Integer)

        TraceLog.DebugLog(vgs_UserID, "開始")

        Dim Shonin As Integer

        ' The history header is filled before any check, so each logged result carries the same
        ' time, user, program and operation.
        With RirekiInfo
            .UseDateTime = Now
            .UserID = vgs_UserID
            .ProgramID = "FM_IRM10"
            .OperateID = "140"
        End With

        Try

            If pnfs_SyoninCheck() = False Then
                ' Setting vms_acflg stops the next VisibleChanged from moving focus away from the
                ' box that the check chose.
                vms_acflg = True
                TraceLog.DebugLog(vgs_UserID, "終了")
                Exit Sub
            End If

            With vgu_GouIch
                ' Find has left the cursor on the first pending row, so MoveFirst makes the fields
                ' below come from the first record.
                vmo_Meisai.MoveFirst()

                .KaisyaCd = vmo_Meisai.Fields("会社コード").Value
                .Irainin = vmo_Meisai.Fields("振込依頼人名").Value      '依頼人名

                .KouGin = vmo_Meisai.Fields("銀行名").Value         '銀行名
                .Siten = vmo_Meisai.Fields("支店名").Value            '支店名
                .KouGinCd = vmo_Meisai.Fields("銀行コード").Value            '銀行コード
                .SitenCd = vmo_Meisai.Fields("支店コード").Value            '支店コード
                .Yokin = pffs_GetYokinCode(CStr(vmo_Meisai.Fields("預金種目").Value))
                .FuriSiteiBi = vmo_Meisai.Fields("振込指定日").Value
                .SosinBi = vmo_Meisai.Fields("送信日").Value
                .FuriSiteiNen = vmo_Meisai.Fields("振込指定年").Value
                .SosinNen = vmo_Meisai.Fields("送信年").Value

                .KozaNo = vmo_Meisai.Fields("口座番号").Value
                .GouKosu = vmo_Meisai.Fields("合計口数").Value
                .GouKingaku = vmo_Meisai.Fields("合計金額").Value
                .CallForm = "FM_IRM10"
            End With

            With RirekiInfo
                .FurikomiDate = VB6.Format(vmo_Meisai.Fields("振込指定日").Value, "yyyy/MM/dd")
                .TotalCount = vmo_Meisai.Fields("合計口数").Value
                .TotalValue = vmo_Meisai.Fields("合計金額").Value
                ' OtherInfo joins the bank code, the last three characters of the branch code (for
                ' example "0456" becomes "456"), the deposit type, the account number through Val
                ' (for example "0012345" becomes 12345) and the company code, separated by commas.
                .OtherInfo = vmo_Meisai.Fields("銀行コード").Value & "," & Microsoft.VisualBasic.Right(vmo_Meisai.Fields("支店コード").Value, 3) _
           & "," & vmo_Meisai.Fields("預金種目").Value & "," & Val(vmo_Meisai.Fields("口座番号").Value) _
           & "," & vmo_Meisai.Fields("会社コード").Value
            End With

            ' When approval is refused and Shonin is 1, the handler returns without a history
            ' entry; any other refusal logs ResultID "9" and sets vms_acflg.
            If pnss_SyoninIrai3(Shonin) = False Then
                'キャンセル
                If Shonin = 1 Then
                    TraceLog.DebugLog(vgs_UserID, "終了")
                    Exit Sub
                Else
                    RirekiInfo.ResultID = "9"
                    RirekiLog.pfss_RirekiJoho(RirekiInfo)

                    vms_acflg = True
                    TraceLog.DebugLog(vgs_UserID, "終了")
                    Exit Sub
                End If

            End If

            ' On the success path the update runs, ResultID "0" is logged, the end steps run and
            ' the form is hidden before FM_IRM12 is shown.
            pnss_IchiUpdate()

            RirekiInfo.ResultID = "0"
            RirekiLog.pfss_RirekiJoho(RirekiInfo)

            If vgu_GouMei.CallForm = "FM_IRM09" Then
                FM_IRM09.pnss_End2()
            End If

            pnss_End3()

            Me.Hide()

            ' DoEvents lets the hide finish before FM_IRM12 appears and pfss_Start5 runs.
            Application.DoEvents()

            With FM_IRM12
                .Show()
                .pfss_Start5()
            End With

        Catch ex As Exception
            ' Any exception is logged and recorded in the history as ResultID "9", then thrown
            ' again to the caller.
            TraceLog.ErrorLog(vgs_UserID, ex)
            RirekiInfo.ResultID = "9"
            RirekiLog.pfss_RirekiJoho(RirekiInfo)
            Throw ex
        End Try

        TraceLog.DebugLog(vgs_UserID, "終了")

    End Sub

    Private Sub ocmd_Syukin_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocmd_Syukin.Click
        TraceLog.InfoLog(vgs_UserID, "開始")

        pnss_End3()

        If vgu_GouMei.CallForm = "FM_IRM09" Then
            FM_IRM09.pnss_End2()
        End If

        Me.Hide()
        FM_IRM08.Close()

        ' FM_IRM01 is enabled before it is shown, following the same end and close order as the
        ' other navigation buttons.
        FM_IRM01.Enabled = True
        FM_IRM01.Show()

        TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub

    ''' <summary>
    ''' (12)終了ボタンクリック
    ''' </summary>
    Private Sub ocsc_End_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_End.Click
        TraceLog.InfoLog(vgs_UserID, "開始")

        ' The automatic backup runs before Application.Exit closes the forms; that close is not a
        ' user close, so FormClosing does not cancel it.
        cdz_IRM.pfss_AutoBackUp()

        TraceLog.InfoLog(vgs_UserID, "終了")

        Application.Exit()

        TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub


End Class
