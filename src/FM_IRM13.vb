' Shows the detail list of one transfer file and lets the user move on to other screens from it.
' Each time the form becomes visible after Load, it reads the header totals through a stored query
' keyed by cdz_IRM.vgs_FileNO. It then builds a SQL join over the detail table and two code tables
' to fill the grid, and keeps that recordset in rec_Ichiran so grid row changes move its position.
' Buttons, menu items and tool buttons go through index-dispatch methods that open other screens,
' print, or exit the application. Closes made on purpose set closeBtn first, so FormClosing lets
' them through; a plain user close is cancelled after a message.
Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic.Compatibility
Friend Class FM_IRM13
    Inherits PCBank.FBWCommon.BaseForm

    '仕　様：振込らくらく訂正（総合振込）：照会結果明細一覧画面クラス
    '作成日：06/10/04
    '**********************************************************************************

    Dim vms_HelpFLG As Integer
    ''' <summary>
    ''' An upper bound of 6 gives seven slots; Load fills indexes 0 to 5 so the dispatch code and
    ''' permission checks can refer to buttons by number.
    ''' </summary>
    Private ocmd_GamenStatus(6) As System.Windows.Forms.Button

    '「前画面へ」押下時に使用するレコードセット
    Private rec_Ichiran As FTRLibrary.PCBank.FBWCommon.DB.Recordset

    ''' <summary>
    ''' closeBtn is not set here; FormClosing still lets this form close because an Application.Exit
    ''' close arrives with reason ApplicationExitCall, not UserClosing.
    ''' </summary>
    Private Sub pnss_End()
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
        '自動復旧ファイルの消去
        Call cdz_IRM.pfss_AutoBackUp()
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
        System.Windows.Forms.Application.Exit()
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Sub
    ''' <summary>
    ''' closeBtn must be set before Close, otherwise FormClosing treats this as a user close, shows
    ''' the unload message and cancels it.
    ''' </summary>
    Private Sub pnss_Close()
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        closeBtn = True
        Me.Close()
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    ''' <summary>
    ''' Reached from button 3; ocmd_GamenStatus_Click then closes this form through pnss_Close after
    ''' the dialog is shown.
    ''' </summary>
    Private Sub pnss_GamenSoushin()
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
        '送信データ作成ダイアログの表示
        FM_IRM05.Show()
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    ''' <summary>
    ''' Reached from button 0; FM_IRM01 is re-enabled before it is shown, then this form is closed
    ''' by the caller.
    ''' </summary>
    Private Sub pnss_GamenJoho()
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
        '訂正内容入力画面へ
        FM_IRM01.Enabled = True
        FM_IRM01.Show()
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    Private Sub pnss_GamenHoukoku()
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
        FM_IRM08.Show()
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    ''' <summary>
    ''' Unlike the button paths, this closes this form first and only then shows FM_IRM07; closeBtn
    ''' is set so the close is not cancelled.
    ''' </summary>
    Private Sub pnss_M5_Goukei()
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
        closeBtn = True
        Me.Close()
        FM_IRM07.Show()
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    ''' <summary>
    ''' DoEvents lets pending messages, such as repainting after the menu closes, run before the
    ''' update starts.
    ''' </summary>
    Private Sub pnss_M5_Print()
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
        System.Windows.Forms.Application.DoEvents()
        'Ｗ総振込ヘッダTBLでプリント通番為し（FormBaseモジュールを使用）
        Dim strWHERE As String
        ' The file number is concatenated without quotes, so it must be a numeric ID for the
        ' clause passed to pfss_IK3_Update to be valid SQL.
        strWHERE = " Ｗ振込ＨＴTBL.ID = " & cdz_IRM.vgs_FileNO


        '入力チェック
        cdz_IRM.pfss_IK3_Update(Me, strWHERE) '改修仕様 2008/03/21

        '処理終了
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Sub
    ''' <summary>
    ''' Only a user close without closeBtn set is stopped: for example, clicking the window's X
    ''' gives UserClosing with closeBtn False, so the message is shown and e.Cancel becomes True;
    ''' pnss_Close and Application.Exit pass through unchanged.
    ''' </summary>
    Private Sub FM_IRM13_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        Dim cancel As Boolean = e.Cancel
        Dim reason As CloseReason = e.CloseReason
        If closeBtn = True Then
            ' プログラム終了
        ElseIf reason = CloseReason.UserClosing Then
            Call cdz_Common.pfss_UnloadMSG()
            cancel = True
        End If
        e.Cancel = cancel

        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    Dim visibleEvent As Boolean
    ''' <summary>
    ''' Reloads the header labels and the detail grid each time the form becomes visible. It only
    ''' does this after Load has set visibleEvent, so visibility changes made during Load are
    ''' skipped.
    ''' </summary>
    Private Sub FM_IRM13_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.VisibleChanged
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        'FM_IRM12表示後、戻る。勝手に発生するので。
        If Visible = True AndAlso visibleEvent = True Then
            ' A HelpFLG of 1 suppresses exactly one reload and is then cleared, so the grid and
            ' its current position are left as they were.
            If vms_HelpFLG = 1 Then
                vms_HelpFLG = 0
            Else
                Dim rs As FTRLibrary.PCBank.FBWCommon.DB.Recordset

                'データ表示
                Dim cmd As FTRLibrary.PCBank.FBWCommon.DB.Command
                ' The stored query takes the file number as PARAM1; the first row it returns
                ' supplies both the label values and the header ID used to select detail rows.
                cmd = cdz_Common.vgo_DB.ViewsCommand("Q_IKS52_S合計")
                cmd.set_Parameters("PARAM1", cdz_IRM.vgs_FileNO)
                rs = cmd.Execute

                Dim SQL As String
                '画面下部一覧データ定義
                SQL = "SELECT DISTINCTROW "                         '20060921
                SQL = SQL & "Ｗ総振ＤTBL.DID, "                     '20060921
                SQL = SQL & "Ｗ総振ＤTBL.ID, "                      '20060919 追加　順番制御用キー項目
                SQL = SQL & "Ｗ総振ＤTBL.被仕向銀行コード, "        '20060921
                SQL = SQL & "Ｗ総振ＤTBL.被仕向銀行名カナ, "        '20060921
                SQL = SQL & "Ｗ総振ＤTBL.被仕向支店コード, "        '20060921
                SQL = SQL & "Ｗ総振ＤTBL.被仕向支店名カナ, "        '20060921
                SQL = SQL & "Ｗ総振ＤTBL.預金種目, "                '20060921
                ' Format with '0' turns the account number into text with no separators, and the
                ' alias keeps the grid column name 口座番号.
                SQL = SQL & "Format(Ｗ総振ＤTBL.口座番号,'0') AS 口座番号, "                '20060921
                SQL = SQL & "Ｗ総振ＤTBL.受取人名カナ, "            '20060921
                SQL = SQL & "Ｗ総振ＤTBL.振込金額, "                '20060921
                SQL = SQL & "Ｗ総振ＤTBL.顧客コード１, "            '20060921
                SQL = SQL & "Ｗ総振ＤTBL.顧客コード２, "            '20060921
                SQL = SQL & "Ｗ総振ＤTBL.振込指定区分, "            '20060921
                SQL = SQL & "Ｗ総振ＤTBL.識別コード, "              '20060919 追加 非表示:マッチング用キー項目
                SQL = SQL & "CS預金種目.内容 AS 科目, "             '20060921
                SQL = SQL & "CS取扱.内容 AS 振込区分, "             '20060921
                ' '##0' prints at least one digit, so a recipient number of 0 shows as "0" rather
                ' than blank.
                SQL = SQL & "Format(Ｗ総振ＤTBL.受取人番号１,'##0') AS 受取人番号１, "            '20060921
                SQL = SQL & "Ｗ総振ＤTBL.受取人番号２, "            '20060921
                SQL = SQL & "Format(Ｗ総振ＤTBL.依頼人番号,'##0') AS 依頼人番号, "              '20060921
                SQL = SQL & "Ｗ総振ＤTBL.依頼人明細, "              '20060921
                SQL = SQL & "Ｗ総振ＤTBL.ＥＤＩ明細, "              '20060915 追加
                ' 付加 is empty when 依頼人明細 is null; otherwise it is '後' when 付加位置 is '0' and '前' for
                ' any other value.
                SQL = SQL & "IIf(IsNull([依頼人明細]),'',IIf([付加位置]='0','後','前')) AS 付加 " '20060915 追加
                SQL = SQL & "FROM (Ｗ総振ＤTBL "                     '20060921
                ' LEFT JOINs keep every detail row even when its code has no entry in CS預金種目 or
                ' CS取扱; 科目 or 振込区分 is then null.
                SQL = SQL & "LEFT JOIN CS預金種目 ON Ｗ総振ＤTBL.預金種目 = CS預金種目.コード) "  '20060915 追加
                SQL = SQL & "LEFT JOIN CS取扱 ON Ｗ総振ＤTBL.振込指定区分 = CS取扱.コード " '20060915 追加
                ' Detail rows are linked to the header by DID equal to the header's ID, not by the
                ' file number itself.
                SQL = SQL & "WHERE Ｗ総振ＤTBL.DID = " & rs.Fields("ID").Value & " "
                ' Ordering by ID keeps grid row numbers in the same order as rec_Ichiran, which
                ' RowEnter relies on when it sets the record position from the row index.
                SQL = SQL & "ORDER BY Ｗ総振ＤTBL.ID " '20060921
                ' The recordset is kept in the field, not a local, because RowEnter moves its
                ' position after this method returns.
                rec_Ichiran = cdz_Common.vgo_DB.Execute(SQL)
                Me.odat_Ichiran_IRS52.DataSource = rec_Ichiran.DataSource

                '管理情報表示
                olbl_FurikomiNin.Text = IIf(IsDBNull(rs.Fields("依頼人名カナ").Value), "", rs.Fields("依頼人名カナ").Value)
                olbl_CompanyCD.Text = rs.Fields("依頼人コード").Value
                ' "m" and "d" give the month and day without leading zeros, and "@@" right-aligns
                ' each in two characters: 5 March becomes " 3/ 5".
                olbl_FurikomiBi.Text = VB6.Format(VB6.Format(rs.Fields("振込日").Value, "m"), "@@") & "/" & VB6.Format(VB6.Format(rs.Fields("振込日").Value, "d"), "@@")
                ' "#,##0" adds thousands separators and shows zero as "0": 1234567 becomes
                ' "1,234,567".
                olbl_Kensu.Text = VB6.Format(rs.Fields("データ合計件数").Value, "#,##0") '20060522
                olbl_FurikomiGaku.Text = VB6.Format(rs.Fields("合計金額").Value, "#,##0") '20060522

                ' Puts the current cell in column 1 of the current row, which requires the grid to
                ' have a current row after binding.
                odbg_Ichiran_IRS52.CurrentCell = odbg_Ichiran_IRS52.CurrentRow.Cells(1) '20060927 修正 H.26.10.07 名寄せが訂正の場合右クリックの起動がおかしいので

                ' rs is only needed for the labels and the DID filter, so it is closed once they
                ' are read; rec_Ichiran stays open.
                rs.Close() '20061026 追加

                ' Disabling the form around DoEvents lets input messages queued during the reload
                ' be processed while the form cannot act on them, then restores the earlier
                ' Enabled state.
                If Me.Visible And visibleEvent Then
                    Dim enabled_mode As Boolean
                    enabled_mode = Me.Enabled
                    Me.Enabled = False
                    System.Windows.Forms.Application.DoEvents()
                    Me.Enabled = enabled_mode
                End If
            End If

        End If

        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    ''' <summary>
    ''' Load clears visibleEvent first and sets it again only at the end, so the reload in
    ''' VisibleChanged runs on the visibility change that follows Load, with buttons and permissions
    ''' already set up.
    ''' </summary>
    Private Sub FM_IRM13_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        visibleEvent = False

        Me.Visible = False 'Allow paint event to take care of this and centre correctly.

        Dim agn As Integer
        ' Each header cell takes its column's cell alignment, so headers line up with their data,
        ' for example right-aligned amounts.
        For i As Integer = 0 To odbg_Ichiran_IRS52.ColumnCount - 1
            agn = CType(odbg_Ichiran_IRS52.Columns(i).DefaultCellStyle.Alignment, Integer)
            odbg_Ichiran_IRS52.Columns(i).HeaderCell.Style.Alignment = CType(agn, DataGridViewContentAlignment)

        Next i

        ocmd_GamenStatus(0) = ocmd_GamenStatus_0
        ocmd_GamenStatus(1) = ocmd_GamenStatus_1
        ocmd_GamenStatus(2) = ocmd_GamenStatus_2
        ocmd_GamenStatus(3) = ocmd_GamenStatus_3
        ocmd_GamenStatus(4) = ocmd_GamenStatus_4
        ocmd_GamenStatus(5) = ocmd_GamenStatus_5


        '起動された画面のメニューバーを表示
        Call Me.pfss_Magic(Me)
        vms_HelpFLG = 0

        '------------------------------------2005.7.8 追加
        '送信ボタン
        If cdz_Common.vgs_Sec_Soushin = "1" Then
            ocmd_GamenStatus(3).Enabled = True
        Else
            ocmd_GamenStatus(3).Enabled = False
        End If
        '合計報告ボタン
        If cdz_Common.vgs_Sec_Houkoku = "1" Then
            ocmd_GamenStatus(5).Enabled = True
        Else
            ocmd_GamenStatus(5).Enabled = False
        End If
        '------------------------------------2005.7.8
        closeBtn = False
        ' This is set while visibleEvent is still False, so any VisibleChanged it raises skips the
        ' reload.
        Me.Visible = True
        visibleEvent = True

        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    ''' <summary>
    ''' Set to True only by deliberate closes, and cleared in Load, so FormClosing can tell them
    ''' from a user closing the window.
    ''' </summary>
    Dim closeBtn As Boolean


    Public Sub m_End_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles m_End.Click
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        Call pnss_End()
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    Public Sub m_G_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles m_G.Click
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        Call pnss_M5_Goukei()
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    Public Sub m_M5_Print_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles m_M5_Print.Click
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        Call pnss_M5_Print()
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    ''' <summary>
    ''' Each of the six button handlers passes its fixed index to ocmd_GamenStatus_Click, which
    ''' holds the actual behaviour.
    ''' </summary>
    Private Sub ocmd_GamenStatus_0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocmd_GamenStatus_0.Click
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        Dim Index As Integer = 0
        Call ocmd_GamenStatus_Click(Index)
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    Private Sub ocmd_GamenStatus_1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocmd_GamenStatus_1.Click
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        Dim Index As Integer = 1
        Call ocmd_GamenStatus_Click(Index)
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    Private Sub ocmd_GamenStatus_2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocmd_GamenStatus_2.Click
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        Dim Index As Integer = 2
        Call ocmd_GamenStatus_Click(Index)
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    Private Sub ocmd_GamenStatus_3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocmd_GamenStatus_3.Click
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        Dim Index As Integer = 3
        Call ocmd_GamenStatus_Click(Index)
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    Private Sub ocmd_GamenStatus_4_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocmd_GamenStatus_4.Click
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        Dim Index As Integer = 4
        Call ocmd_GamenStatus_Click(Index)
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    Private Sub ocmd_GamenStatus_5_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocmd_GamenStatus_5.Click
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        Dim Index As Integer = 5
        Call ocmd_GamenStatus_Click(Index)
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    ''' <summary>
    ''' Indexes 1, 2 and 4 return without doing anything. Indexes 0, 3 and 5 open another screen,
    ''' then fall through to pnss_Close. Any index outside 0 to 5 matches no case and also closes
    ''' the form.
    ''' </summary>
    Private Sub ocmd_GamenStatus_Click(ByRef vms_I As Integer)
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        Select Case vms_I
            Case 0 '訂正内容入力　ボタン
                Call pnss_GamenJoho()
            Case 1 '内容訂正　ボタン
                '訂正入力画面は、「前画面へ」または「次画面へ」の処理にて表示
                PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
                Exit Sub
            Case 2 '確認　ボタン
                PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
                Exit Sub
            Case 3 '送信　ボタン
                Call pnss_GamenSoushin()
            Case 4 '照会　ボタン
                PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
                Exit Sub
            Case 5 '合計　ボタン
                Call pnss_GamenHoukoku()
        End Select

        '終了処理
        Call pnss_Close()
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    Private Sub ocsc_ToolButton_0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_ToolButton_0.Click
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        Dim Index As Integer = 0
        Call ocsc_ToolButton_Click(Index)
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    Private Sub ocsc_ToolButton_1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_ToolButton_1.Click
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        Dim Index As Integer = 1
        Call ocsc_ToolButton_Click(Index)
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    ''' <summary>
    ''' Tool button 0 goes to the total screen and closes this form; tool button 1 prints and leaves
    ''' the form open; other indexes do nothing.
    ''' </summary>
    Private Sub ocsc_ToolButton_Click(ByRef vms_Index As Integer)
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        Select Case vms_Index
            Case 0 '合計報告
                Call pnss_M5_Goukei()
            Case 1 '印刷
                Call pnss_M5_Print()
        End Select
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    Private Sub ocsc_ToolButton0_0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_ToolButton0_0.Click
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        Dim Index As Integer = 0
        Call ocsc_ToolButton0_Click(Index)
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    ''' <summary>
    ''' Index 0 ends the whole application through pnss_End rather than closing only this form.
    ''' </summary>
    Private Sub ocsc_ToolButton0_Click(ByRef vms_Index As Integer)
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
        Select Case vms_Index
            Case 0 'メニューへ
                Call pnss_End()
        End Select
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    ''' <summary>
    ''' A right click selects the whole row under the pointer; header clicks have RowIndex -1 and
    ''' are ignored, and left clicks are left to the grid.
    ''' </summary>
    Private Sub odbg_Ichiran_IRS52_CellMouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles odbg_Ichiran_IRS52.CellMouseDown
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
        Select Case e.Button
            Case MouseButtons.Left
            Case MouseButtons.Right
                If e.RowIndex >= 0 Then
                    odbg_Ichiran_IRS52.Rows(e.RowIndex).Selected = True
                End If
        End Select
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    ''' <summary>
    ''' Keeps rec_Ichiran's current record on the row the user entered, using the row index as the
    ''' record position.
    ''' </summary>
    Private Sub odbg_Ichiran_IRS52_RowEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles odbg_Ichiran_IRS52.RowEnter
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
        odbg_Ichiran_IRS52.Rows(e.RowIndex).Selected = True
        rec_Ichiran.RecordPostion = e.RowIndex
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Sub

End Class
