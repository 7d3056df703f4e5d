' Builds a list of total-report groups from 合計報告TBL and lets the user approve one group or move to
' other screens. pfss_Start2 rebuilds the list in three steps. pnfs_MakeQuery opens two grouped
' recordsets, pnss_AddIchiran copies one row per consignor code, data date and transmission date
' into Ｗ合計報告表示TBL, and pnss_SyoninHanbetu sets each row's 承認状況. Approving runs pnfs_SyoninCheck
' and copies the row into vgu_GouIch. It then writes the report record (pnfs_SetHokoku2), sends it
' (pnfs_SetTusin2) and sets the group's rows in 合計報告TBL from status 0 to 1. Most screen changes
' close the shared list recordset through pnss_End2, so pfss_Start2 must run again before the list
' is used.
Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic.Compatibility
Imports PCBank.FBWCommon
Imports FTRLibrary.PCBank.FBWCommon.DB

''' <summary>
''' vmo_Ichiran is opened on Ｗ合計報告表示TBL by pnss_AddIchiran and is the row source for the grid
''' handler, pnfs_SyoninCheck, ocsc_Access_Click and ossc_ToMeisai_Click; its current row decides
''' which group is approved or shown in detail.
''' </summary>
Friend Class FM_IRM09
	Inherits PCBank.FBWCommon.BaseForm

	' 抽出用レコードセット宣言
	Private vmo_Ichiran As Recordset
	''' <summary>
	''' Holds one row per consignor code, data date and transmission date with summed counts and
	''' amounts; pnss_AddIchiran reads it once and pfss_Start2 closes it.
	''' </summary>
	Private vmo_rsGoukei As Recordset
	''' <summary>
	''' Holds one row per distinct 報告状況 within each group, so a group with two rows here has mixed
	''' statuses; only pnss_SyoninHanbetu reads it.
	''' </summary>
	Private vmo_rsSumi As Recordset

    Private vms_SqlStr As String				'レコードセット用sql文
    ''' <summary>
    ''' Running row number written into 番号 by pnss_AddIchiran, starting at 1.
    ''' </summary>
    Private vms_Cnt As Integer					'カウンタ
    ''' <summary>
    ''' Set when an approval attempt fails so the next VisibleChanged does not move focus to the
    ''' grid, leaving it on the field the check chose; VisibleChanged then clears it.
    ''' </summary>
    Private vms_acflg As Boolean				'アクセスフラグ

    'ヘッダー部用サマリー
    Private vms_SumiKen As Integer		  '送信済み件数
    Private vms_MisumiKen As Integer		'未済件数
    Private vms_SumiKin As Decimal		  '送信済み金額
    Private vms_MisumiKin As Decimal		'未済金額

    ''' <summary>
    ''' False while Load runs, so the VisibleChanged events raised by hiding and re-showing there do
    ''' nothing; True afterwards, so later Show calls refresh the screen.
    ''' </summary>
    Private visibleEvent As Boolean

    '利用履歴用の構造体宣言
    Private RirekiInfo As PCBank.FBWCommon.RirekiLog.strRirekiInfo

    ''' <summary>
    ''' On each later show, updates the label from vgs_FuriSyu, focuses the grid unless the last
    ''' approval failed, and refills the communication password box with vgu_Tusin.PassWord1, the
    ''' value pnfs_SetTusin2 last stored, because pfss_Start2 clears the box.
    ''' </summary>
    Private Sub FM_IRM09_VisibleChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Me.VisibleChanged
        TraceLog.InfoLog(vgs_UserID, "開始")
        If Visible = False OrElse visibleEvent = False Then
            TraceLog.InfoLog(vgs_UserID, "終了")
            Exit Sub
        End If

        '処理内容で表示内容を変える（phase2改正用）
        olbl_Furikomi.Text = "［" & vgs_FuriSyu & "］"

        If vms_acflg = False Then
            odbg_Ichiran.Focus()
        Else
            vms_acflg = False
        End If
        otxt_Tusin.Text = vgu_Tusin.PassWord1
        TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub
    Private Sub FM_IRM09_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        TraceLog.InfoLog(vgs_UserID, "開始")

        'グリッドの列ヘッダーの配置をセルの配置に合わせる
        Dim intAlign As Integer
        Dim j As Integer
        For j = 0 To odbg_Ichiran.ColumnCount - 1
            ' The cell alignment is copied to the header through an Integer; both use the same
            ' enumeration, so a right-aligned column gets a right-aligned header.
            intAlign = CInt(Me.odbg_Ichiran.Columns.Item(j).DefaultCellStyle.Alignment)
            Me.odbg_Ichiran.Columns.Item(j).HeaderCell.Style.Alignment = CType(intAlign, System.Windows.Forms.DataGridViewContentAlignment)
        Next

        visibleEvent = False

        ' The form stays hidden while pfss_Magic and the permission checks run; visibleEvent is
        ' still False, so neither this nor Visible = True below runs the VisibleChanged handler.
        Me.Visible = False

        '共通処理
        pfss_Magic(Me)
        vms_acflg = False

        '送信権限チェック
        If vgs_Sec_Soushin = "1" Then
            ocmd_Sosin.Enabled = True
        Else
            ocmd_Sosin.Enabled = False
        End If

        '照会権限チェック
        If vgs_Sec_Syoukai = "1" Then
            ocmd_Syokai.Enabled = True
        Else
            ocmd_Syokai.Enabled = False
        End If
        Visible = True

        visibleEvent = True
        TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub
    Private Sub FM_IRM09_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        TraceLog.InfoLog(vgs_UserID, "開始")
        ' Closing with the window's own close control is refused after pfss_UnloadMSG unless
        ' FM_IRM08.closeBtn is set; Application.Exit raises CloseReason.ApplicationExitCall, not
        ' UserClosing, so an exit through ocsc_End_Click is not cancelled.
        Dim Cancel As Boolean = eventArgs.Cancel
        Dim UnloadMode As System.Windows.Forms.CloseReason = eventArgs.CloseReason
        If FM_IRM08.closeBtn = False Then 'メニューへボタンが押下された場合は何もしない
            If UnloadMode = System.Windows.Forms.CloseReason.UserClosing Then
                Call pfss_UnloadMSG()
                Cancel = True
            End If
        End If
        eventArgs.Cancel = Cancel
        TraceLog.InfoLog(vgs_UserID, "終了")

    End Sub
    Public Sub m_Exit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles m_Exit.Click
        TraceLog.InfoLog(vgs_UserID, "開始")
        ' Takes the end button's path: automatic backup, then application exit.
        Call ocsc_End_Click(ocsc_End, New System.EventArgs())
        TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub
    Private Sub ocmd_Sosin_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocmd_Sosin.Click
        TraceLog.InfoLog(vgs_UserID, "開始")
        ' Closes vmo_Ichiran before leaving; FM_IRM08 is closed too, then FM_IRM05 is shown.
        Call pnss_End2()
        Me.Hide()
        Fbw_IRKRK.FM_IRM08.Close()
        Call Fbw_IRKRK.FM_IRM05.Show()
        TraceLog.InfoLog(vgs_UserID, "終了")

    End Sub
    Private Sub ocmd_Syokai_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocmd_Syokai.Click
        TraceLog.InfoLog(vgs_UserID, "開始")
        Call pnss_End2()
        Me.Hide()
        Fbw_IRKRK.FM_IRM08.Close()
        Call Fbw_IRKRK.FM_IRM06.Show()
        TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub
    Private Sub ossc_ToSyokai_0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ossc_ToSyokai_0.Click
        TraceLog.InfoLog(vgs_UserID, "開始")
        ' The shared handler does not read Index.
        Dim Index As Integer = 0
        Call ossc_ToSyokai_Click(Index)
        TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub
    Private Sub ossc_ToSyokai_Click(ByRef Index As Integer)
        TraceLog.DebugLog(vgs_UserID, "開始")
        Call pnss_End2()
        Me.Hide()
        ' Unlike the other navigation handlers, this one shows FM_IRM08 again instead of closing
        ' it.
        Call Fbw_IRKRK.FM_IRM08.Show()
        TraceLog.DebugLog(vgs_UserID, "終了")

    End Sub
    ''' <summary>
    ''' Returns False after re-enabling the form, which ocsc_Access_0_Click disabled, and focusing
    ''' the failing field. The checks run in this order: number entered, list bound, number format,
    ''' row found, row not already 済, communication password, approval password. A True result
    ''' leaves vmo_Ichiran on the chosen row.
    ''' </summary>
    Private Function pnfs_SyoninCheck() As Boolean
        TraceLog.DebugLog(vgs_UserID, "開始")
        Dim Lenmsg As Short
        pnfs_SyoninCheck = False

        Lenmsg = Len(otxt_DataNo.Text)
        If Lenmsg <= 0 Then
            Me.Enabled = True
            Call otxt_DataNo.Focus()
            TraceLog.DebugLog(vgs_UserID, "終了")
            Exit Function
        End If

        If odat_TmpDB.DataSource Is Nothing Then
            Me.Enabled = True
            Call odbg_Ichiran.Focus()
            TraceLog.DebugLog(vgs_UserID, "終了")
            Exit Function
        End If

        '必須入力項目チェック
        If otxt_DataNo.Text = "" Then
            Me.Enabled = True
            Call otxt_DataNo.Focus()
            Exit Function
        Else
            ' A result of 1 from pffs_CheckZenkakuGou rejects the number without a message from
            ' this method.
            If pffs_CheckZenkakuGou(otxt_DataNo.Text) = 1 Then
                Me.Enabled = True
                Call otxt_DataNo.Focus()
                TraceLog.DebugLog(vgs_UserID, "終了")
                Exit Function
            Else
                ' Pads the entered number to the form of 番号, at least two characters. For example,
                ' "1" becomes "001" and is cut to "01"; "101" stays. On a match, the recordset is left
                ' on that row, and ocsc_Access_Click reads it.
                Call vmo_Ichiran.Find(" 番号 = '" & Replace(AnsiUtils.AnsiRightB("00" & otxt_DataNo.Text, Math.Max(2, Len(otxt_DataNo.Text))), "'", "''") & "'", 0, FTRLibrary.mdlEnum.SearchDirectionEnum.adSearchForward)
                ' EOF after Find means no row has that 番号, and message 9467 is shown; a row
                ' already marked 済 gives message 9466 below.
                If vmo_Ichiran.EOF Then
                    Dim intMsgNo As Short = 9467
                    Call pfss_ErrMsg(intMsgNo)
                    Me.Enabled = True
                    Call odbg_Ichiran.Focus()
                    TraceLog.DebugLog(vgs_UserID, "終了")
                    Exit Function
                    '一覧の承認列が「済」の場合承認できない
                ElseIf IsDBNull(vmo_Ichiran.Fields("承認状況").Value) = False AndAlso vmo_Ichiran.Fields("承認状況").Value = "済" Then
                    Dim intMsgNo As Short = 9466
                    Call pfss_ErrMsg(intMsgNo)
                    Me.Enabled = True
                    Call odbg_Ichiran.Focus()
                    TraceLog.DebugLog(vgs_UserID, "終了")
                    Exit Function
                End If
            End If
        End If

        '通信暗証チェック
        If pffs_CheackTusin(otxt_Tusin.Text, True) = False Then
            Me.Enabled = True
            Call otxt_Tusin.Focus()
            TraceLog.DebugLog(vgs_UserID, "終了")
            Exit Function
        End If

        '承認暗証チェック
        If pffs_CheackShonin(otxt_Syonin.Text, True) = False Then
            Me.Enabled = True
            Call otxt_Syonin.Focus()
            TraceLog.DebugLog(vgs_UserID, "終了")
            Exit Function
        End If

        pnfs_SyoninCheck = True
        TraceLog.DebugLog(vgs_UserID, "終了")

    End Function
    Private Sub ocsc_Access_0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_Access_0.Click
        TraceLog.InfoLog(vgs_UserID, "開始")
        ' The buttons and the form stay disabled for the whole approval so it cannot be started
        ' twice; Finally restores them even when ocsc_Access_Click throws or hides the form.
        Me.ocsc_Access_0.Enabled = False
        Me.ossc_ToMeisai_0.Enabled = False
        Me.ossc_ToSyokai_0.Enabled = False
        Me.Enabled = False

        Dim Index As Integer = 0
        Try
            Call ocsc_Access_Click(Index)
        Finally

        Me.ocsc_Access_0.Enabled = True
        Me.ossc_ToMeisai_0.Enabled = True
        Me.ossc_ToSyokai_0.Enabled = True
        Me.Enabled = True
        End Try

        TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub
    Private Sub ocsc_Access_Click(ByRef Index As Integer)
        TraceLog.DebugLog(vgs_UserID, "開始")
        Dim SendCode As Integer

        '利用履歴用データ
        With RirekiInfo
            ' History fields are filled before validation, but history is written only on send
            ' failure, on exception or on success; a failed input check writes nothing.
            .UseDateTime = Now()      'Date & Time
            .UserID = vgs_UserID      'User ID
            .ProgramID = "FM_IRM09"   'Program ID
            .OperateID = "140"        'Operate ID（依頼の場合）
        End With
        Try

            '入力チェック
            If Not pnfs_SyoninCheck() Then
                ' Records the failure so VisibleChanged leaves focus where pnfs_SyoninCheck put
                ' it.
                vms_acflg = True
                TraceLog.DebugLog(vgs_UserID, "終了")
                Exit Sub
            End If

            ' pnfs_SyoninCheck left vmo_Ichiran on the row whose 番号 matched the typed number, so
            ' these values come from that row and not necessarily from the highlighted grid row.
            vgu_GouIch.KaisyaCd = vmo_Ichiran.Fields("会社コード").Value
            vgu_GouIch.Irainin = vmo_Ichiran.Fields("振込依頼人名").Value
            vgu_GouIch.KouGin = vmo_Ichiran.Fields("銀行名").Value
            vgu_GouIch.Siten = vmo_Ichiran.Fields("支店名").Value
            vgu_GouIch.KouGinCd = vmo_Ichiran.Fields("銀行コード").Value
            vgu_GouIch.SitenCd = vmo_Ichiran.Fields("支店コード").Value
            vgu_GouIch.Yokin = pffs_GetYokinCode(CStr(vmo_Ichiran.Fields("預金種目").Value))
            vgu_GouIch.FuriSiteiBi = vmo_Ichiran.Fields("振込指定日").Value
            vgu_GouIch.SosinBi = vmo_Ichiran.Fields("送信日").Value
            vgu_GouIch.FuriSiteiNen = vmo_Ichiran.Fields("振込指定年").Value
            vgu_GouIch.SosinNen = vmo_Ichiran.Fields("送信年").Value
            vgu_GouIch.KozaNo = vmo_Ichiran.Fields("口座番号").Value
            vgu_GouIch.GouKosu = vmo_Ichiran.Fields("合計口数").Value
            vgu_GouIch.GouKingaku = vmo_Ichiran.Fields("合計金額").Value
            vgu_GouIch.No = vmo_Ichiran.Fields("番号").Value
            vgu_GouIch.CallForm = "FM_IRM09"
            ' A null 承認状況 becomes an empty string.
            vgu_GouIch.IsSyoninZumi = IIf(IsDBNull(vmo_Ichiran.Fields("承認状況").Value), "", vmo_Ichiran.Fields("承認状況").Value)
            '利用履歴用データ
            With RirekiInfo
                .FurikomiDate = VB6.Format(vmo_Ichiran.Fields("振込指定日").Value, "yyyy/MM/dd")    'Furikomi Date
                .TotalCount = vmo_Ichiran.Fields("合計口数").Value                  'Total Count
                .TotalValue = vmo_Ichiran.Fields("合計金額").Value                  'Total Value
                ' OtherInfo joins bank code, the last three characters of the branch code, deposit
                ' type text, account number through Val (which drops leading zeros, so "0012345"
                ' gives 12345) and company code, separated by commas.
                .OtherInfo = vmo_Ichiran.Fields("銀行コード").Value & "," & _
                       Microsoft.VisualBasic.Right(vmo_Ichiran.Fields("支店コード").Value, 3) & "," & _
                       vmo_Ichiran.Fields("預金種目").Value & "," & _
                       Val(vmo_Ichiran.Fields("口座番号").Value) & "," & _
                       vmo_Ichiran.Fields("会社コード").Value  'Other Information
            End With

            '承認用
            If pnss_SyoninIrai2(SendCode) = False Then
                ' SendCode 1 returns without writing history or setting vms_acflg; any other
                ' failure records ResultID 9.
                If SendCode = 1 Then
                    TraceLog.DebugLog(vgs_UserID, "終了")
                    Exit Sub
                End If
                RirekiInfo.ResultID = "9"
                Call RirekiLog.pfss_RirekiJoho(RirekiInfo)
                vms_acflg = True
                TraceLog.DebugLog(vgs_UserID, "終了")
                Exit Sub
            End If

            'データセットにも反映する
            Call pnss_IchiUpdate()

            '承認成功
            RirekiInfo.ResultID = "0"
            ' Before this call, pnss_IchiUpdate has moved the group's 合計報告TBL rows from status 0
            ' to 1; ResultID 0 records success.
            Call RirekiLog.pfss_RirekiJoho(RirekiInfo)
            Call pnss_End2()
            Me.Hide()
            ' Pending window messages are processed after hiding, before FM_IRM11 is prepared
            ' through pfss_Start4 and shown.
            System.Windows.Forms.Application.DoEvents()
            With FM_IRM11
                .pfss_Start4()      '承認照会への遷移
                .Show()
            End With

        Catch ex As Exception
            ' Logs ResultID 9 and rethrows, and the Finally in ocsc_Access_0_Click still
            ' re-enables the controls.
            TraceLog.ErrorLog(vgs_UserID, ex)
            RirekiInfo.ResultID = "9"
            Call RirekiLog.pfss_RirekiJoho(RirekiInfo)
            Throw ex
        End Try
        TraceLog.DebugLog(vgs_UserID, "終了")

    End Sub
    Private Sub ocmd_Syukin_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocmd_Syukin.Click
        TraceLog.InfoLog(vgs_UserID, "開始")
        Call pnss_End2()
        Me.Hide()
        Fbw_IRKRK.FM_IRM08.Close()
        '入金不能一覧に遷移
        Fbw_IRKRK.FM_IRM01.Enabled = True
        Call Fbw_IRKRK.FM_IRM01.Show()

        TraceLog.InfoLog(vgs_UserID, "終了")

    End Sub
    Private Sub ossc_ToMeisai_0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ossc_ToMeisai_0.Click
        TraceLog.InfoLog(vgs_UserID, "開始")
        Dim Index As Integer = 0
        Call ossc_ToMeisai_Click(Index)
        TraceLog.InfoLog(vgs_UserID, "終了")

    End Sub
    Private Sub ossc_ToMeisai_Click(ByRef Index As Integer)
        TraceLog.DebugLog(vgs_UserID, "開始")
        ' Copies the current vmo_Ichiran row, which CurrentCellChanged keeps in step with the
        ' grid, into vgu_GouMei for FM_IRM10; vmo_Ichiran is not closed on this path.
        vgu_GouMei.KaisyaCd = vmo_Ichiran.Fields("会社コード").Value
        vgu_GouMei.Irainin = vmo_Ichiran.Fields("振込依頼人名").Value
        vgu_GouMei.KouGin = vmo_Ichiran.Fields("銀行名").Value
        vgu_GouMei.Siten = vmo_Ichiran.Fields("支店名").Value
        vgu_GouMei.Yokin = pffs_GetYokinCode(CStr(vmo_Ichiran.Fields("預金種目").Value))
        vgu_GouMei.FuriSiteiBi = vmo_Ichiran.Fields("振込指定日").Value
        vgu_GouMei.SosinBi = vmo_Ichiran.Fields("送信日").Value
        ' Null years become empty strings; the other fields are copied unchanged.
        vgu_GouMei.FuriSiteiNen = IIf(IsDBNull(vmo_Ichiran.Fields("振込指定年").Value), "", vmo_Ichiran.Fields("振込指定年").Value)
        vgu_GouMei.SosinNen = IIf(IsDBNull(vmo_Ichiran.Fields("送信年").Value), "", vmo_Ichiran.Fields("送信年").Value)
        vgu_GouMei.KozaNo = vmo_Ichiran.Fields("口座番号").Value
        vgu_GouMei.No = vmo_Ichiran.Fields("番号").Value
        vgu_GouMei.CallForm = "FM_IRM09"
        vgu_GouMei.QueryName = "Q_GKM3_S明細集計2"

        Me.Hide()

        With FM_IRM10
            .pfss_Start3()
            .Show()
        End With

        TraceLog.DebugLog(vgs_UserID, "終了")
    End Sub
    Private Sub ocsc_End_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_End.Click
        TraceLog.InfoLog(vgs_UserID, "開始")
        ' The backup runs before Application.Exit, and FM_IRM09_FormClosing lets that exit
        ' through.
        Call pfss_AutoBackUp()
        TraceLog.InfoLog(vgs_UserID, "終了")
        System.Windows.Forms.Application.Exit()
        TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub
    Private Sub odbg_Ichiran_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles odbg_Ichiran.CurrentCellChanged
        TraceLog.InfoLog(vgs_UserID, "開始")
        ' With no current row the labels keep their previous text.
        If odbg_Ichiran.CurrentRow Is Nothing Then
            TraceLog.InfoLog(vgs_UserID, "終了")
            Exit Sub
        End If
        If odbg_Ichiran.RowCount > 0 Then
            odbg_Ichiran.CurrentRow.Selected = True

            ' 番号 goes into otxt_DataNo for pnfs_SyoninCheck, and the recordset is moved by grid
            ' index, which relies on the grid rows being in recordset order.
            otxt_DataNo.Text = odbg_Ichiran.CurrentRow.Cells.Item("番号").Value
            vmo_Ichiran.RecordPostion = odbg_Ichiran.CurrentRow.Index

        End If
        '会社コード表示処理
        If IsDBNull(odbg_Ichiran.CurrentRow.Cells.Item("会社コード").Value) = False Then
            olbl_KaisyaCd.Text = odbg_Ichiran.CurrentRow.Cells.Item("会社コード").Value
        Else
            olbl_KaisyaCd.Text = ""
        End If

        '振込依頼人名表示処理
        If IsDBNull(odbg_Ichiran.CurrentRow.Cells.Item("振込依頼人名").Value) = False Then
            olbl_IraiNin.Text = odbg_Ichiran.CurrentRow.Cells.Item("振込依頼人名").Value
        Else
            olbl_IraiNin.Text = ""
        End If

        '銀行名表示処理
        If IsDBNull(odbg_Ichiran.CurrentRow.Cells.Item("銀行名").Value) = False Then
            olbl_KouGin.Text = odbg_Ichiran.CurrentRow.Cells.Item("銀行名").Value
        Else
            olbl_KouGin.Text = ""
        End If

        '支店名表示処理
        If IsDBNull(odbg_Ichiran.CurrentRow.Cells.Item("支店名").Value) = False Then
            olbl_Siten.Text = odbg_Ichiran.CurrentRow.Cells.Item("支店名").Value
        Else
            olbl_Siten.Text = ""
        End If

        '口座番号表示処理
        If IsDBNull(odbg_Ichiran.CurrentRow.Cells.Item("口座番号2").Value) = False Then
            ' 口座番号2 is the account number without leading zeros, as built in pnss_AddIchiran.
            olbl_KozaNo.Text = odbg_Ichiran.CurrentRow.Cells.Item("口座番号2").Value
        Else
            olbl_KozaNo.Text = ""
        End If

        '預金種目表示処理
        If IsDBNull(odbg_Ichiran.CurrentRow.Cells.Item("預金種目").Value) = False Then
            olbl_Yokin.Text = odbg_Ichiran.CurrentRow.Cells.Item("預金種目").Value
        Else
            olbl_Yokin.Text = ""
        End If
        TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub
    Private Sub otxt_DataNo_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles otxt_DataNo.Enter
        TraceLog.InfoLog(vgs_UserID, "開始")
        ' Selects the whole entry on focus so that typing replaces it.
        otxt_DataNo.SelectionStart = 0
        otxt_DataNo.SelectionLength = Len(otxt_DataNo.Text)
        TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub
    Public Sub pfss_Start2()
        TraceLog.DebugLog(vgs_UserID, "開始")

        ' Both password boxes are cleared each time the list is rebuilt.
        otxt_Syonin.Text = ""
        otxt_Tusin.Text = ""


        'レコードセットを生成
        Call pnfs_MakeQuery()

        Try
        '既存のテーブルから一覧にあてはめる
        Call pnss_AddIchiran()


        '承認状況の判別
        Call pnss_SyoninHanbetu()

        Finally
            ' The grouped recordsets are needed only while rows are added and statuses are set, so
            ' they are closed here even when either step throws.
            vmo_rsGoukei.Close()
            vmo_rsSumi.Close()
        End Try

        ' Requery picks up the statuses written by pnss_SyoninHanbetu before the data is bound to
        ' odat_TmpDB, which pnfs_SyoninCheck tests for Nothing.
        vmo_Ichiran.Requery()
        odat_TmpDB.DataSource = vmo_Ichiran.DataSource
        TraceLog.DebugLog(vgs_UserID, "終了")

    End Sub
    ''' <summary>
    ''' Returns True whenever no exception is raised; vmo_rsGoukei is sorted by consignor code, data
    ''' date and transmission date, the same leading order as the detail query in pnss_AddIchiran.
    ''' </summary>
    Private Function pnfs_MakeQuery() As Boolean
        TraceLog.DebugLog(vgs_UserID, "開始")
        pnfs_MakeQuery = False

        Dim mySql As String
        '総合報告用sql
        mySql = "SELECT DISTINCTROW "
        mySql = mySql & "合計報告TBL.委託者コード, "
        mySql = mySql & "合計報告TBL.データ日付, "
        mySql = mySql & "合計報告TBL.データ伝送日, "
        mySql = mySql & "Sum(合計報告TBL.合計報告件数) AS 合計報告件数の合計, "
        mySql = mySql & "Sum(合計報告TBL.合計報告金額) AS 合計報告金額の合計 "

        mySql = mySql & "FROM 合計報告TBL "
        mySql = mySql & "GROUP BY "
        mySql = mySql & "合計報告TBL.委託者コード, "
        mySql = mySql & "合計報告TBL.データ日付, "
        mySql = mySql & "合計報告TBL.データ伝送日 "

        mySql = mySql & "ORDER BY "
        mySql = mySql & "合計報告TBL.委託者コード, "
        mySql = mySql & "合計報告TBL.データ日付, "
        mySql = mySql & "合計報告TBL.データ伝送日;"

        ' Each group here becomes one list row, and its sums give 合計口数 and 合計金額.
        vmo_rsGoukei = vgo_DB.Execute(mySql)

        '報告状況別の件数取得
        mySql = "SELECT DISTINCTROW "
        ' Grouping also by 報告状況 yields one row per status present in a group.
        mySql = mySql & "合計報告TBL.データ日付, "
        mySql = mySql & "合計報告TBL.データ伝送日, "
        mySql = mySql & "合計報告TBL.委託者コード, "
        mySql = mySql & "合計報告TBL.報告状況 "

        mySql = mySql & "FROM 合計報告TBL "
        mySql = mySql & "GROUP BY "
        mySql = mySql & "合計報告TBL.データ日付, "
        mySql = mySql & "合計報告TBL.データ伝送日, "
        mySql = mySql & "合計報告TBL.委託者コード, "
        mySql = mySql & "合計報告TBL.報告状況 "
        mySql = mySql & "ORDER BY "
        mySql = mySql & "合計報告TBL.データ日付, "
        mySql = mySql & "合計報告TBL.データ伝送日, "
        mySql = mySql & "合計報告TBL.委託者コード, "
        mySql = mySql & "合計報告TBL.報告状況;"

        vmo_rsSumi = vgo_DB.Execute(mySql)

        pnfs_MakeQuery = True
        TraceLog.DebugLog(vgs_UserID, "終了")

    End Function
    ''' <summary>
    ''' Empties Ｗ合計報告表示TBL in its own committed transaction, then adds one row per vmo_rsGoukei
    ''' group in a second transaction; names and codes come from the first matching detail row of
    ''' 合計報告TBL.
    ''' </summary>
    Private Sub pnss_AddIchiran()
        TraceLog.DebugLog(vgs_UserID, "開始")
        Dim rs As Recordset
        Dim mySql As String


        '--- トランザクション開始 ------------------------------------------
        Try
            vgo_DB.BeginTrans()

            mySql = "DELETE FROM Ｗ合計報告表示TBL"
            vgo_DB.ExecuteNonQuery(mySql, True)

            vgo_DB.CommitTrans()
        Catch ex As Exception
            TraceLog.ErrorLog(vgs_UserID, ex)
            vgo_DB.RollbackTrans()
            Throw ex
        End Try

        ' vmo_Ichiran is reopened on the emptied work table, and the AddNew calls below append to
        ' it.
        vmo_Ichiran = vgo_DB.Execute("Ｗ合計報告表示TBL")
        'レコードセットにデータをセット
        mySql = "SELECT DISTINCTROW "
        mySql = mySql & "合計報告TBL.委託者コード, "
        mySql = mySql & "合計報告TBL.データ日付, "
        mySql = mySql & "合計報告TBL.データ伝送日, "
        mySql = mySql & "合計報告TBL.依頼人名, "
        mySql = mySql & "合計報告TBL.仕向銀行名, "
        mySql = mySql & "合計報告TBL.仕向銀行コード, "
        mySql = mySql & "合計報告TBL.仕向支店名, "
        mySql = mySql & "合計報告TBL.仕向支店コード, "
        mySql = mySql & "合計報告TBL.預金種目, "
        mySql = mySql & "合計報告TBL.口座番号, "
        mySql = mySql & "合計報告TBL.報告状況 "

        mySql = mySql & "From 合計報告TBL "

        mySql = mySql & "ORDER BY "
        mySql = mySql & "合計報告TBL.委託者コード, "
        mySql = mySql & "合計報告TBL.データ日付, "
        mySql = mySql & "合計報告TBL.データ伝送日, "
        mySql = mySql & "合計報告TBL.依頼人名, "
        mySql = mySql & "合計報告TBL.仕向銀行名, "
        mySql = mySql & "合計報告TBL.仕向支店名, "
        mySql = mySql & "合計報告TBL.預金種目, "
        mySql = mySql & "合計報告TBL.口座番号, "
        mySql = mySql & "合計報告TBL.報告状況;"

        '一時レコードセットを取得
        rs = vgo_DB.Execute(mySql)

        ' rs shares the three leading sort keys with vmo_rsGoukei, so searching forward reaches
        ' each group's detail rows in turn.
        Try
            '--- トランザクション開始 ------------------------------------------
            vgo_DB.BeginTrans()

            vms_Cnt = 1
            Do While vmo_rsGoukei.EOF = False

                With vmo_Ichiran
                    Dim Hensyu, Kaisya, Datetxt, Day As String
                    Kaisya = vmo_rsGoukei.Fields("委託者コード").Value
                    ' The criteria use #-delimited dates in month/day/year order plus the
                    ' consignor code; when several detail rows match, the first one found supplies
                    ' the descriptive fields.
                    Datetxt = "データ日付=#" & VB6.Format(vmo_rsGoukei.Fields("データ日付").Value, "mm/dd/yyyy") & "#"
                    Datetxt = Datetxt & "and データ伝送日=#" & VB6.Format(vmo_rsGoukei.Fields("データ伝送日").Value, "mm/dd/yyyy") & "#"
                    Datetxt = Datetxt & "and 委託者コード='" & Kaisya & "'"
                    Call rs.Find(Datetxt, 0, FTRLibrary.mdlEnum.SearchDirectionEnum.adSearchForward)
                    .AddNew(False)
                    ' 番号 is at least two characters: 1 gives "01", 12 gives "12" and 100 gives "100".
                    .Fields("番号").Value = VB6.Format(vms_Cnt, "00")
                    ' Counts and amounts are stored as text with thousands separators, so 1234567
                    ' becomes "1,234,567".
                    .Fields("合計口数").Value = VB6.Format(vmo_rsGoukei.Fields("合計報告件数の合計").Value, "#,##0")
                    .Fields("合計金額").Value = VB6.Format(vmo_rsGoukei.Fields("合計報告金額の合計").Value, "#,##0")
                    ' Dates are stored as month/day text without leading zeros, such as "3月5日" for
                    ' month 3 and day 5, with the year in a separate field; pnss_SyoninHanbetu,
                    ' pnss_IchiUpdate and pnfs_SetHokoku2 rebuild the date as year & "年" & this
                    ' text.
                    .Fields("振込指定日").Value = VB6.Format(vmo_rsGoukei.Fields("データ日付").Value, "m月d日")
                    .Fields("送信日").Value = VB6.Format(vmo_rsGoukei.Fields("データ伝送日").Value, "m月d日")
                    .Fields("振込指定年").Value = VB6.Format(vmo_rsGoukei.Fields("データ日付").Value, "yyyy")
                    .Fields("送信年").Value = VB6.Format(vmo_rsGoukei.Fields("データ伝送日").Value, "yyyy")
                    .Fields("会社コード").Value = Kaisya

                    ' Day holds the month and Hensyu the day, each right-aligned to two characters
                    ' with spaces: month 3 and day 5 give " 3/ 5", month 12 and day 25 give
                    ' "12/25".
                    Day = Microsoft.VisualBasic.Right(Space(2) & VB6.Format(vmo_rsGoukei.Fields("データ日付").Value, "m"), 2)
                    Hensyu = Microsoft.VisualBasic.Right(Space(2) & VB6.Format(vmo_rsGoukei.Fields("データ日付").Value, "d"), 2)
                    .Fields("振込指定月日").Value = Day & "/" & Hensyu

                    Day = Microsoft.VisualBasic.Right(Space(2) & VB6.Format(vmo_rsGoukei.Fields("データ伝送日").Value, "m"), 2)
                    Hensyu = Microsoft.VisualBasic.Right(Space(2) & VB6.Format(vmo_rsGoukei.Fields("データ伝送日").Value, "d"), 2)
                    .Fields("送信月日").Value = Day & "/" & Hensyu

                    .Fields("振込依頼人名").Value = rs.Fields("依頼人名").Value
                    .Fields("銀行名").Value = rs.Fields("仕向銀行名").Value
                    .Fields("支店名").Value = rs.Fields("仕向支店名").Value
                    .Fields("銀行コード").Value = rs.Fields("仕向銀行コード").Value
                    .Fields("支店コード").Value = rs.Fields("仕向支店コード").Value
                    .Fields("口座番号").Value = rs.Fields("口座番号").Value
                    ' CInt drops leading zeros, so "0012345" becomes "12345".
                    .Fields("口座番号2").Value = CStr(CInt(rs.Fields("口座番号").Value))     '先頭のゼロを除く
                    ' The deposit type is stored as the text from pffs_GetYokinNaiyo;
                    ' pffs_GetYokinCode turns it back into a code when the row is used.
                    .Fields("預金種目").Value = pffs_GetYokinNaiyo(rs.Fields("預金種目").Value)
                    .Update()
                End With

                ' The counter moves once per group, so 番号 follows the order of insertion.
                vms_Cnt = vms_Cnt + 1
                vmo_rsGoukei.MoveNext()
            Loop
            vgo_DB.CommitTrans()
        Catch ex As Exception
            TraceLog.ErrorLog(vgs_UserID, ex)
            ' Only the insert transaction is rolled back; the DELETE was already committed, so the
            ' work table can be left empty.
            vgo_DB.RollbackTrans()
            Throw ex
        Finally
            rs.Close()
        End Try
        TraceLog.DebugLog(vgs_UserID, "終了")

    End Sub
    ''' <summary>
    ''' Sets 承認状況 on each list row: 一部済 when the group has more than one status row in vmo_rsSumi,
    ''' otherwise 済 for status 1 and 未済 for status 0; any other single status leaves the field as it
    ''' was.
    ''' </summary>
    Private Sub pnss_SyoninHanbetu()
        TraceLog.DebugLog(vgs_UserID, "開始")
        Dim torikeshikengusu As Integer

        Dim SyoninJyoukyou As Integer

        torikeshikengusu = 0

        '--- トランザクション開始 ------------------------------------------
        Try
            vgo_DB.BeginTrans()
            With vmo_Ichiran
                .Requery()
                Call .MoveFirst()
                Do While .EOF = False
                    ' The date text is rebuilt from year, "年" and the stored month/day text before
                    ' pffs_GetHenkan turns it into criteria.
                    vms_SqlStr = " データ日付 = " & pffs_GetHenkan(.Fields("振込指定年").Value & "年" & .Fields("振込指定日").Value)
                    vms_SqlStr = vms_SqlStr & " and データ伝送日 = " & pffs_GetHenkan(.Fields("送信年").Value & "年" & .Fields("送信日").Value)
                    vms_SqlStr = vms_SqlStr & " and 委託者コード = '" & .Fields("会社コード").Value & "'"
                    Call vmo_rsSumi.Find(vms_SqlStr, 0, FTRLibrary.mdlEnum.SearchDirectionEnum.adSearchForward)
                    SyoninJyoukyou = vmo_rsSumi.Fields("報告状況").Value
                    ' Searching again while skipping the row just found reaches a second status
                    ' row only if the group has one; EOF means the group has a single status.
                    Call vmo_rsSumi.Find(vms_SqlStr, 1, FTRLibrary.mdlEnum.SearchDirectionEnum.adSearchForward)
                    If vmo_rsSumi.EOF = False Then
                        .Fields("承認状況").Value = "一部済"
                    Else
                        Select Case SyoninJyoukyou
                            Case 1
                                .Fields("承認状況").Value = "済"
                            Case 0
                                .Fields("承認状況").Value = "未済"
                        End Select
                    End If
                    .Update()
                    .MoveNext()
                Loop
            End With
            vgo_DB.CommitTrans()
        Catch ex As Exception
            TraceLog.ErrorLog(vgs_UserID, ex)
            vgo_DB.RollbackTrans()
            Throw ex
        End Try
        TraceLog.DebugLog(vgs_UserID, "終了")
    End Sub
    ''' <summary>
    ''' Called by ocmd_Sosin_Click, ocmd_Syokai_Click, ossc_ToSyokai_Click, ocmd_Syukin_Click and
    ''' after a successful approval; ossc_ToMeisai_Click does not call it.
    ''' </summary>
    Public Sub pnss_End2()
        TraceLog.DebugLog(vgs_UserID, "開始")
        vmo_Ichiran.Close()
        TraceLog.DebugLog(vgs_UserID, "終了")

    End Sub
    ''' <summary>
    ''' Changes only rows still at 報告状況 0 to 1 for the current row's consignor code, data date and
    ''' transmission date; rows already at 1 are untouched, so running it twice changes nothing
    ''' more.
    ''' </summary>
    Private Sub pnss_IchiUpdate()
        TraceLog.DebugLog(vgs_UserID, "開始")
        Dim koushinyou As String
        Dim fubi As Object, sosin As Object

        ' DateValue parses the joined year and month/day text, and the result is written below as
        ' a #mm/dd/yyyy# literal.
        fubi = DateValue(vmo_Ichiran.Fields("振込指定年").Value & "年" & vmo_Ichiran.Fields("振込指定日").Value)
        sosin = DateValue(vmo_Ichiran.Fields("送信年").Value & "年" & vmo_Ichiran.Fields("送信日").Value)

        '合計報告TBLのステータスを送信済みに変更
        koushinyou = "UPDATE 合計報告TBL SET "
        koushinyou = koushinyou & "合計報告TBL.報告状況 = 1 "
        koushinyou = koushinyou & "WHERE (((合計報告TBL.報告状況)=0) AND "
        koushinyou = koushinyou & "((合計報告TBL.委託者コード)='"
        ' Single quotes are doubled so that a code containing one stays inside the string literal.
        koushinyou = koushinyou & Replace(vmo_Ichiran.Fields("会社コード").Value & "", "'", "''")
        koushinyou = koushinyou & "') AND "
        koushinyou = koushinyou & "((合計報告TBL.データ日付)=#"
        koushinyou = koushinyou & VB6.Format(DateValue(fubi), "mm/dd/yyyy")
        koushinyou = koushinyou & "#) AND "
        koushinyou = koushinyou & "((合計報告TBL.データ伝送日)=#"
        koushinyou = koushinyou & VB6.Format(DateValue(sosin), "mm/dd/yyyy")
        koushinyou = koushinyou & "#));"
        vgo_DB.ExecuteNonQuery(koushinyou, True)
        TraceLog.DebugLog(vgs_UserID, "終了")

    End Sub
    ''' <summary>
    ''' The three delete results are not checked. The return value is False when pnfs_SetHokoku2
    ''' fails, and otherwise comes from pnfs_SetTusin2.
    ''' </summary>
    Private Function pnss_SyoninIrai2(ByRef SendCode As Integer) As Boolean
        TraceLog.DebugLog(vgs_UserID, "開始")
        '依頼時に下記の3つのファイルを削除する
        Dim DeleteResult As Boolean
        DeleteResult = pffs_DeleteIraiFile()
        DeleteResult = pffs_DeleteTusinFile()
        DeleteResult = pffs_DeleteStatusFile()

        Dim result As Boolean

        'ホストHOKOKU作成
        result = pnfs_SetHokoku2()
        If result = False Then
            pnss_SyoninIrai2 = False
            TraceLog.DebugLog(vgs_UserID, "終了")
            Exit Function
        End If

        '通信ファイル書き込み
        result = pnfs_SetTusin2(SendCode)
        ' After a send failure, focus returns to the approval password box.
        If result = False Then
            Call otxt_Syonin.Focus()
        End If

        pnss_SyoninIrai2 = result
        TraceLog.DebugLog(vgs_UserID, "終了")

    End Function
    ''' <summary>
    ''' Fills the shared vgu_Tusin block from vgu_GouIch and both password boxes, sends it with
    ''' FileSend.pffs_FileSend, and returns the result of pffs_TusinRetCdChk for that code; the raw
    ''' code goes back to ocsc_Access_Click through ByRef SendCode.
    ''' </summary>
    Private Function pnfs_SetTusin2(ByRef SendCode As Integer) As Boolean
        TraceLog.DebugLog(vgs_UserID, "開始")
        '承認暗証番号取得
        Dim syoninNo As String
        syoninNo = otxt_Syonin.Text

        With vgu_Tusin
            .ServiceNum = 215
            .date1 = VB6.Format(vgu_GouIch.FuriSiteiBi, "mmdd").ToCharArray
            .date2 = VB6.Format(vgu_GouIch.SosinBi, "mmdd").ToCharArray
            ' PassWord1 stays in vgu_Tusin after the send, and VisibleChanged copies it back into
            ' otxt_Tusin.
            .PassWord1 = otxt_Tusin.Text
            '承認暗証はANSI値で取り扱うため、バイト数でカットする
            .PassWord2 = AnsiUtils.AnsiLeftB(syoninNo, 6)
            .ItakuCode = "".ToCharArray
            SendCode = FileSend.pffs_FileSend(Me, vgu_Tusin)
        End With

        '---画面操作が可能な場合、通信実行後、ターゲット画面をアクティブ解除するのでアクティブ化する。---
        Call Activate()

        pnfs_SetTusin2 = pffs_TusinRetCdChk(SendCode)
        TraceLog.DebugLog(vgs_UserID, "終了")
    End Function
    ''' <summary>
    ''' Builds the fixed-width HOKOKU_HOST record for the group in vgu_GouIch and writes it with
    ''' pffs_CngAnsyo to FSEND under vgs_Path, returning that call's result.
    ''' </summary>
    Public Function pnfs_SetHokoku2() As Boolean
        TraceLog.DebugLog(vgs_UserID, "開始")

        Dim wvu_Hokoku As HOKOKU_HOST
        Dim wvi_GouKen As Integer
        Dim wvd_GouKin As Decimal
        Dim wvs_FuriDate As String
        Dim wvs_SosinDate As String
        '承認作成
        Dim work_SumSyonin As SUM_SYONIN

        With vgu_GouIch
            wvi_GouKen = .GouKosu
            wvd_GouKin = .GouKingaku
            ' Year and month/day text are joined again so that DateValue in pnss_SumSyonin2 and
            ' VB6.Format below can parse them.
            wvs_FuriDate = .FuriSiteiNen & "年" & .FuriSiteiBi
            wvs_SosinDate = .SosinNen & "年" & .SosinBi

            '承認フラグから承認件数と金額を求める
            work_SumSyonin.ItakuCd = vgu_GouIch.KaisyaCd
            work_SumSyonin.FuriSiteiBi = wvs_FuriDate
            work_SumSyonin.SosinBi = wvs_SosinDate
            Call pnss_SumSyonin2(work_SumSyonin)
        End With

        ' HOKOKUに値をセットする
        With wvu_Hokoku
            .DataKu = "1"
            .SoDataSyu = "21"
            .CodeKu = "0"
            ' Padding and then cutting by bytes fixes the width: the code "12345" becomes "12345"
            ' followed by five spaces, and a longer value is cut at 10 bytes, with double-byte
            ' characters counted at their ANSI size.
            .ItakuCode = AnsiUtils.AnsiLeftB(vgu_GouIch.KaisyaCd + Space(10), 10)
            .FuriSiteiBi = VB6.Format(wvs_FuriDate, "yyyymmdd")
            .DataTenBi = VB6.Format(wvs_SosinDate, "yyyymmdd")
            .IraiMei = AnsiUtils.AnsiLeftB(vgu_GouIch.Irainin + Space(40), 40)
            .GinkoCode = AnsiUtils.AnsiLeftB(vgu_GouIch.KouGinCd + Space(4), 4)
            .GinkoName = AnsiUtils.AnsiLeftB(vgu_GouIch.KouGin + Space(15), 15)
            .SitenCode = AnsiUtils.AnsiLeftB(vgu_GouIch.SitenCd + Space(4), 4)
            .SitenName = AnsiUtils.AnsiLeftB(vgu_GouIch.Siten + Space(15), 15)
            .YokinSyu = AnsiUtils.AnsiLeftB(vgu_GouIch.Yokin & Space(1), 1)
            .KozaNo = AnsiUtils.AnsiLeftB(vgu_GouIch.KozaNo + Space(8), 8)
            ' Numbers are right-aligned in zeros: a count of 12 gives "0000012", and a value
            ' longer than the width keeps only its rightmost characters.
            .GoukeiKen = AnsiUtils.AnsiRightB(New String("0", 7) & wvi_GouKen, 7)
            .GoukeiKin = AnsiUtils.AnsiRightB(New String("0", 15) & wvd_GouKin, 15)

            ' Totals already at status 1 and those still at status 0 come from pnss_SumSyonin2.
            .SudeGoukeiKen = AnsiUtils.AnsiRightB(New String("0", 7) & work_SumSyonin.SumiKen, 7)
            .SudeGoukeiKin = AnsiUtils.AnsiRightB(New String("0", 15) & work_SumSyonin.SumiKin, 15)
            .TuikaGoukeiKen = AnsiUtils.AnsiRightB(New String("0", 7) & work_SumSyonin.MisumiKen, 7)
            .TuikaGoukeiKin = AnsiUtils.AnsiRightB(New String("0", 15) & work_SumSyonin.MisumiKin, 15)

            .HokokuJo = Space(1)

            .OldAnsyu = Space(6)
            .NewAnsyo = Space(6)
            .Dumy = Space(4)
        End With
        pnfs_SetHokoku2 = pffs_CngAnsyo(wvu_Hokoku, vgs_Path & "FSEND")

        TraceLog.DebugLog(vgs_UserID, "終了")
    End Function
    ''' <summary>
    ''' Fills the SUM_SYONIN totals for one consignor code, data date and transmission date, grouped
    ''' by 報告状況; a status with no rows leaves its totals at zero, and statuses other than 0 and 1
    ''' are ignored.
    ''' </summary>
    Private Sub pnss_SumSyonin2(ByRef vvu_SumSyonin As SUM_SYONIN)
        TraceLog.DebugLog(vgs_UserID, "開始")

        vvu_SumSyonin.SumiKen = 0
        vvu_SumSyonin.SumiKin = 0
        vvu_SumSyonin.MisumiKen = 0
        vvu_SumSyonin.MisumiKin = 0

        Dim MySql As String

        '総合報告用sql
        MySql = "SELECT DISTINCTROW "
        MySql = MySql & "合計報告TBL.報告状況, "
        MySql = MySql & "Sum(合計報告TBL.合計報告件数) AS 合計報告件数の合計, "
        MySql = MySql & "Sum(合計報告TBL.合計報告金額) AS 合計報告金額の合計 "
        MySql = MySql & "FROM 合計報告TBL "
        MySql = MySql & "WHERE (((合計報告TBL.委託者コード)='"
        ' Quotes in the code are doubled, as in pnss_IchiUpdate.
        MySql = MySql & Replace(vvu_SumSyonin.ItakuCd & "", "'", "''")
        MySql = MySql & "') AND "
        MySql = MySql & "((合計報告TBL.データ日付)=#"
        MySql = MySql & VB6.Format(DateValue(vvu_SumSyonin.FuriSiteiBi), "mm/dd/yyyy")
        MySql = MySql & "#) AND "
        MySql = MySql & "((合計報告TBL.データ伝送日)=#"

        MySql = MySql & VB6.Format(DateValue(vvu_SumSyonin.SosinBi), "mm/dd/yyyy")
        MySql = MySql & "#)) "
        MySql = MySql & "GROUP BY 合計報告TBL.報告状況 "
        MySql = MySql & "ORDER BY 合計報告TBL.報告状況;"

        Dim rs As Recordset
        rs = vgo_DB.Execute(MySql)

        With rs
            Do While .EOF = False
                Select Case .Fields("報告状況").Value
                    Case 0
                        vvu_SumSyonin.MisumiKen = .Fields("合計報告件数の合計").Value
                        vvu_SumSyonin.MisumiKin = .Fields("合計報告金額の合計").Value
                    Case 1
                        vvu_SumSyonin.SumiKen = .Fields("合計報告件数の合計").Value
                        vvu_SumSyonin.SumiKin = .Fields("合計報告金額の合計").Value
                    Case Else
                End Select
                .MoveNext()
            Loop
            .Close()
        End With

        TraceLog.DebugLog(vgs_UserID, "終了")

    End Sub
    Private Sub otxt_Syonin_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles otxt_Syonin.Enter
        TraceLog.InfoLog(vgs_UserID, "開始")
        ' Selects the existing text on focus, as the other entry boxes do.
        otxt_Syonin.SelectionStart = 0
        otxt_Syonin.SelectionLength = Len(otxt_Syonin.Text)
        TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub
    Private Sub otxt_Tusin_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles otxt_Tusin.Enter
        TraceLog.InfoLog(vgs_UserID, "開始")
        otxt_Tusin.SelectionStart = 0
        otxt_Tusin.SelectionLength = Len(otxt_Tusin.Text)
        TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub
End Class
