' Shows the balance reconciliation rows (総振残高照合) for the current file number vgs_FileNO in a grid,
' under a header giving branch, account, unmatched amount and latest receipt time. The user can
' delete one date's reconciliation, print, open the FM_IRS10 dialog or close the form. Each time
' the form becomes visible, GridRequery reloads the shared recordset rec_Zan through pnss_SetData,
' then either blanks the header labels or fills them with pnss_SetHeader. RowEnter keeps rec_Zan's
' position in step with the selected grid row, and the delete routine starts from that position to
' find the date to remove. After a delete, the payout data, header and recordset are rebuilt, and
' the action buttons are hidden once no rows remain.
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Imports PCBank.FBWCommon
Imports FBWCOMMN.cfbw_Common
Imports FBWCOMMN.cdz_Common
Imports FBWCOMMN.cdz_IRM
Imports PCBank.FBWCommon.MessageService
Imports PCBank.FBWCommon.RirekiLog
Imports FTRLibrary.PCBank.FBWCommon.DB

Friend Class FM_IRS09
	Inherits PCBank.FBWCommon.BaseForm
	
    '----------------------------------------------------------------------
    ' 機能      : フォーム表示
    '
    ' 返り値    : なし
    '
    ' 機能説明  :
    '
    ' 備考      :
    '
    ' 作成      :
    '----------------------------------------------------------------------
    Private Sub FM_IRS09_VisibleChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.VisibleChanged
        TraceLog.InfoLog(vgs_UserID, "開始")
        ' Reloading happens only when the form is shown, so hiding it does no database work; both
        ' branches log the end marker.
        If Me.Visible = True Then
            GridRequery()
            TraceLog.InfoLog(vgs_UserID, "終了")

        Else
            TraceLog.InfoLog(vgs_UserID, "終了")
        End If

        Exit Sub
    End Sub
    '----------------------------------------------------------------------
    ' 機能      : グリッド格納処理
    '
    ' 返り値    : なし
    '
    ' 機能説明  :
    '
    ' 備考      :
    '
    ' 作成      :
    '----------------------------------------------------------------------
    Private Sub GridRequery()
        TraceLog.DebugLog(vgs_UserID, "開始")

        'レコードセット（年月日と残高照合のデータ）
        pnss_SetData()

        ' With no reconciliation rows for this file, every header label is blanked and
        ' pnss_SetHeader is not called.
        If rec_Zan.RecordCount = 0 Then
            olbl_BranchCD.Text = ""
            olbl_BranchName.Text = ""
            olbl_Kamoku.Text = ""
            olbl_KouzaNo.Text = ""
            olbl_KaisyaCD.Text = ""
            olbl_Futotugou.Text = ""
            olbl_GinZandaka.Text = ""
        Else
            'ヘッダー部に不突合金額，銀行取寄残高を表示
            pnss_SetHeader()
        End If

        TraceLog.DebugLog(vgs_UserID, "終了")

    End Sub

    '----------------------------------------------------------------------
    ' 機能      : フォーム起動処理
    '
    ' 返り値    : なし
    '
    ' 機能説明  :
    '
    ' 備考      :
    '
    ' 作成      :
    '----------------------------------------------------------------------
    Private Sub FM_IRS09_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        TraceLog.InfoLog(vgs_UserID, "開始")

        Dim intAlignment As Integer

        ' データグリッドヘッダーの列の配置に、列と同じ配置設定
        For wint_Ctr As Integer = 0 To odbg_Zan.ColumnCount - 1
            ' Copies each column's cell alignment onto its header cell, so a right-aligned amount
            ' column also gets a right-aligned caption.
            intAlignment = odbg_Zan.Columns.Item(wint_Ctr).DefaultCellStyle.Alignment
            odbg_Zan.Columns.Item(wint_Ctr).HeaderCell.Style.Alignment = intAlignment
        Next

        Call pfss_Centering(Me) ' フォームを中央に表示

        '-----------------------------------------------
        'コントロール配列にコントロールを追加する

        ocsc_ToolButton(0) = ocsc_ToolButton_0
        ' Slots 0 to 3 of ocsc_ToolButton must be filled here before pnss_S24_Del can hide buttons
        ' through the array by index.
        ocsc_ToolButton(1) = ocsc_ToolButton_1
        ocsc_ToolButton(2) = ocsc_ToolButton_2
        ocsc_ToolButton(3) = ocsc_ToolButton_3

        TraceLog.InfoLog(vgs_UserID, "終了")

    End Sub

    '----------------------------------------------------------------------
    ' 機能      : フッタークリック処理
    '
    ' 返り値    : なし
    '
    ' 機能説明  :
    '
    ' 備考      :
    '
    ' 作成      :
    '----------------------------------------------------------------------
    Private Sub ocsc_ToolButton_0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_ToolButton_0.Click
        TraceLog.InfoLog(vgs_UserID, "開始")
        ' Each of the four Click handlers only passes its fixed index to ocsc_ToolButton_Click,
        ' which holds the actual behaviour.
        ocsc_ToolButton_Click(0)
        TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub

    Private Sub ocsc_ToolButton_1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_ToolButton_1.Click
        TraceLog.InfoLog(vgs_UserID, "開始")
        ocsc_ToolButton_Click(1)
        TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub

    Private Sub ocsc_toolButton_2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_ToolButton_2.Click
        TraceLog.InfoLog(vgs_UserID, "開始")
        ocsc_ToolButton_Click(2)
        TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub

    Private Sub ocsc_toolButton_3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_ToolButton_3.Click
        TraceLog.InfoLog(vgs_UserID, "開始")
        ocsc_ToolButton_Click(3)
        TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub
    Private Sub ocsc_ToolButton_Click(ByRef Index As Integer)
        '----------------------------------------------------------------------
        ' 機能      : ボタンクリック処理
        '
        ' 返り値    : なし
        '
        ' 機能説明  :
        '
        ' 備考      :
        '
        ' 作成      :
        '----------------------------------------------------------------------
        TraceLog.DebugLog(vgs_UserID, "開始")

        ' Index 0 deletes, 1 prints, 2 opens FM_IRS10 modally and then refreshes the grid and
        ' header once it closes, and 3 closes and disposes the form; any other value does nothing.
        Select Case Index
            Case 0
                pnss_S24_Del() '削除
            Case 1
                pnss_S24_Print() '印刷
            Case 2
                '出金照合表を表示する
                FM_IRS10.ShowDialog()
                '残高照合、不突合金額を再設定
                GridRequery()

            Case 3
                Me.Close()
                Me.Dispose()
        End Select

        TraceLog.DebugLog(vgs_UserID, "終了")
    End Sub

    '----------------------------------------------------------------------
    ' 機能      : 個別明細削除
    '
    ' 返り値    : なし
    '
    ' 機能説明  :
    '
    ' 備考      :
    '
    ' 更新      : 2014/01/23　見っけ№93
    '----------------------------------------------------------------------
    Private Sub pnss_S24_Del()
        TraceLog.DebugLog(vgs_UserID, "開始")

        Dim strSQL As String                    'SQL文の格納
        Dim objDR As Recordset                  '残高照合用レコードセット
        Dim objDR2 As Recordset                 'データチェック用レコードセット
        Dim intAns As Integer                   'メッセージの戻り
        Dim udat_Now As Date                    '削除する行より後の日付
        Dim uDatKensaku As Date                 '検索用日付
        Dim uint_kensu As Integer               '件数
        Dim umny_Zan As Decimal                 '残高
        Dim umny_Kensyou As Decimal

        RirekiInfo.UseDateTime = Now
        RirekiInfo.UserID = vgs_UserID
        RirekiInfo.ProgramID = "FM_IRS09"
        RirekiInfo.OperateID = "230"

        ' Exactly one selected row is required. None gives message 7287, more than one gives 7018,
        ' and in both cases nothing is changed.
        If Me.odbg_Zan.SelectedRows.Count = 0 Then '選択行がない場合
            Call pfss_ErrMsg(7287)

            TraceLog.DebugLog(vgs_UserID, "終了")
            Exit Sub
        ElseIf Me.odbg_Zan.SelectedRows.Count > 1 Then '複数行選択の場合
            Call pfss_ErrMsg(7018)

            TraceLog.DebugLog(vgs_UserID, "終了")
            Exit Sub
        End If

        ' The grid selection is cleared here; from now on, rec_Zan's position, set by RowEnter,
        ' identifies the record.
        odbg_Zan.SelectedRows.Item(0).Selected = False '行の選択を解除する

        '金額種類コードが1のレコードまで戻る(見っけNo.93)
        While Not rec_Zan.Fields("金額種類コード").Value = 1
            ' Walks rec_Zan backwards from the chosen row until it stands on a row whose 金額種類コード
            ' is 1.
            rec_Zan.MovePrevious()
        End While

        '基準残を求めるために差額を合計する
        umny_Kensyou = rec_Zan.Fields("差額").Value

        rec_Zan.MoveNext()

        ' The 差額 values of the code 1 row and the row after it are summed. For example, -500 and
        ' 500 give 0 and the delete goes on, while -500 and 300 give -200 and message 2084 stops
        ' it. rec_Zan stays on the second row, and its 日付 is used from here on.
        umny_Kensyou = rec_Zan.Fields("差額").Value + umny_Kensyou


        If umny_Kensyou <> 0 Then
            Call DispMsg(2084, "")

            TraceLog.DebugLog(vgs_UserID, "終了")
            Exit Sub
        End If

        '残高照合ファイルに選択行より後の日付のデータがあるか確認
        strSQL = "select * from 総振残高照合 where 日付 > #" & VB6.Format(rec_Zan.Fields("日付").Value, "yyyy/mm/dd") & "#"
        strSQL = strSQL & " AND HEAD_ID = " & VB6.Format(vgs_FileNO, "0") & " "

        strSQL = strSQL & " order by 日付 "

        objDR = vgo_IRDB.Execute(strSQL)

        ' No later dates means the row being deleted holds the last date, so two more checks must
        ' pass before udat_Now is set.
        If objDR.RecordCount = 0 Then '以降のデータなし
            strSQL = "select ID from 総振残高照合 where 日付 <> #" & VB6.Format(rec_Zan.Fields("日付").Value, "yyyy/mm/dd") & "#"
            strSQL = strSQL & " AND 金額種類コード = 1 "
            strSQL = strSQL & " AND HEAD_ID = " & VB6.Format(vgs_FileNO, "0") & " "
            objDR2 = vgo_IRDB.Execute(strSQL)

            ' Any code 1 row on a different date makes message 2055 block the delete; rec_Zan is
            ' stepped back one row and both recordsets are closed before leaving.
            If objDR2.RecordCount <> 0 Then '同日でない出金データあり

                Call DispMsg(2055, "")
                rec_Zan.MovePrevious()
                objDR2.Close()
                objDR.Close()

                TraceLog.DebugLog(vgs_UserID, "終了")
                Exit Sub
            End If
            objDR2.Close()

            '残高照合ファイルの金額種類コード=3の（今選択されている記録と同じ日付）のＰＣ残高、
            '銀行残高が0でない場合は警告
            strSQL = "select ＰＣ残高, 銀行残高 from 総振残高照合 where 日付 = #" & VB6.Format(rec_Zan.Fields("日付").Value, "yyyy/mm/dd") & "#"
            strSQL = strSQL & " AND 金額種類コード = 3 "
            strSQL = strSQL & " AND HEAD_ID = " & VB6.Format(vgs_FileNO, "0") & " "

            objDR2 = vgo_IRDB.Execute(strSQL)

            If objDR2.RecordCount = 0 Then
            Else
                ' A nonzero PC or bank balance on this date's code 3 row makes message 1004 block
                ' the delete; when there is no code 3 row, the check passes.
                If objDR2.Fields("PC残高").Value <> 0 Or _
                        objDR2.Fields("銀行残高").Value <> 0 Then
                    Call DispMsg(1004, "")

                    rec_Zan.MovePrevious()
                    objDR2.Close()
                    objDR.Close()

                    TraceLog.DebugLog(vgs_UserID, "終了")
                    Exit Sub
                End If

            End If
            objDR2.Close()
            ' FromOADate(0) gives the OLE Automation base date, 30 December 1899, which is passed
            ' to pffs_TyokuzenWRT when no later date exists.
            udat_Now = System.DateTime.FromOADate(0)
        Else '以降のデータあり

            '削除する行より後の最初の日付を取得
            udat_Now = objDR.Fields("日付").Value
        End If
        objDR.Close()

        ' Focus and DoEvents process pending window messages before the modal confirmation 4057;
        ' only a Yes answer continues.
        odbg_Zan.Focus()
        Application.DoEvents()

        intAns = DispMsg(4057, "")        'メッセージの表示

        If intAns = vbYes Then
            Try

                '-----------直前残高にデータを書き込む-------------

                uDatKensaku = rec_Zan.Fields("日付").Value

                ' Reads this date's code 3 PC count and PC balance and passes them, together with
                ' udat_Now and the date, to pffs_TyokuzenWRT before anything is deleted. If no
                ' code 3 row exists, that call is skipped.
                strSQL = "select PC件数, PC残高, 日付 from 総振残高照合 where 日付 = #" & VB6.Format(uDatKensaku, "yyyy/mm/dd") & "#"
                strSQL = strSQL & " AND 金額種類コード = 3"
                strSQL = strSQL & " AND HEAD_ID = " & VB6.Format(vgs_FileNO, "0") & " "

                objDR = vgo_IRDB.Execute(strSQL)
                If objDR.RecordCount <> 0 Then
                    uint_kensu = objDR.Fields("PC件数").Value
                    umny_Zan = objDR.Fields("PC残高").Value
                    '直前残高ファイルの同一日付データを削除して書き込む
                    pffs_TyokuzenWRT(udat_Now, uDatKensaku, uint_kensu, umny_Zan)
                End If
                objDR.Close()

                '-----------------------------------------------------------------

                '履歴ログ出力（残高照合：日付）
                RirekiInfo.OtherInfo = VB6.Format(uDatKensaku, "yyyy/mm/dd")

                'トランザクション開始
                vgo_DB.BeginTrans()

                '残高照合データを削除
                strSQL = "delete * from 総振残高照合 where 日付 = #" & VB6.Format(uDatKensaku, "yyyy/mm/dd") & "#"
                strSQL = strSQL & " AND HEAD_ID = " & VB6.Format(vgs_FileNO, "0") & " "

                pnss_DBExecIR(strSQL)

                'コミット
                vgo_DB.CommitTrans()
                'トランザクション開始
                vgo_DB.BeginTrans()

                '出金照合データを削除
                strSQL = "delete * from 総振出金照合 where 日付 = #" & VB6.Format(uDatKensaku, "yyyy/mm/dd") & "#"
                strSQL = strSQL & " AND HEAD_ID = " & VB6.Format(vgs_FileNO, "0") & " "

                pnss_DBExecIR(strSQL)

                'コミット
                vgo_DB.CommitTrans()

                '残高照合ファイルに一件もデータがなければ全てのデータを削除
                strSQL = "select ID from 総振残高照合 where 金額種類コード <> 0"
                strSQL = strSQL & " AND HEAD_ID = " & VB6.Format(vgs_FileNO, "0") & " "
                objDR = vgo_IRDB.Execute(strSQL)

                If objDR.RecordCount = 0 Then
                    'トランザクション開始
                    vgo_DB.BeginTrans()

                    strSQL = "delete * from 総振残高照合"
                    strSQL = strSQL & " where HEAD_ID = " & VB6.Format(vgs_FileNO, "0") & " "
                    pnss_DBExecIR(strSQL)

                    'コミット
                    vgo_DB.CommitTrans()
                End If

                objDR.Close()

                '出金照合表用に出金データを再構築する
                Call pfss_SyukkinSUM()

                pnss_SetHeader() 'ヘッダー部に不突合金額，銀行取寄残高を表示

                pnss_SetData()    'レコードセット

                ' With no rows left, the delete, print and FM_IRS10 buttons are hidden and focus
                ' moves to the close button.
                If rec_Zan.RecordCount = 0 Then
                    ocsc_ToolButton(0).Visible = False
                    ocsc_ToolButton(1).Visible = False
                    ocsc_ToolButton(2).Visible = False
                    ocsc_ToolButton(3).Focus()
                End If

                ' ResultID 0 records success in the history log; the Catch path shows the error
                ' text, writes 9 and rolls back.
                RirekiInfo.ResultID = "0"
                pfss_RirekiJoho(RirekiInfo)

            Catch ex As Exception
                TraceLog.ErrorLog(vgs_UserID, ex)
                MsgBox(ErrorToString())
                RirekiInfo.ResultID = "9"
                pfss_RirekiJoho(RirekiInfo)
                vgo_DB.RollbackTrans()
            End Try
        End If

        TraceLog.DebugLog(vgs_UserID, "終了")
    End Sub

    '----------------------------------------------------------------------
    ' 機能      : 照合表印刷処理
    '
    ' 返り値    : なし
    '
    ' 機能説明  :
    '
    ' 備考      :
    '
    ' 作成      :
    '----------------------------------------------------------------------
    Private Sub pnss_S24_Print()
        TraceLog.DebugLog(vgs_UserID, "開始")

        ' DoEvents processes pending window messages before the form is handed to pfss_IR5_Update
        ' for printing the reconciliation.
        Application.DoEvents()
        Call pfss_IR5_Update(Me)    '照合表印刷

        TraceLog.DebugLog(vgs_UserID, "終了")
    End Sub

    '----------------------------------------------------------------------
    ' 機能      : 行リストで選択された場合
    '
    ' 返り値    : なし
    '
    ' 機能説明  :
    '
    ' 備考      :
    '
    ' 作成      :
    '----------------------------------------------------------------------
    Private Sub odbg_Zan_RowEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles odbg_Zan.RowEnter
        TraceLog.DebugLog(vgs_UserID, "開始")

        ' Entering a grid row selects it and moves rec_Zan to the same index, which treats grid
        ' row order as recordset order; pnss_S24_Del starts from this position.
        If rec_Zan.RecordCount <> 0 Then
            odbg_Zan.Rows(e.RowIndex).Selected = True
            rec_Zan.RecordPostion = e.RowIndex
        End If

        TraceLog.DebugLog(vgs_UserID, "終了")

    End Sub

    ''' <summary>
    ''' Bound 4 gives slots 0 to 4; Load assigns slots 0 to 3.
    ''' </summary>
    Private ocsc_ToolButton(4) As Button

    ''' <summary>
    ''' Shared by GridRequery, pnss_SetData, RowEnter and pnss_S24_Del; pnss_SetData replaces it on
    ''' every reload.
    ''' </summary>
    Private rec_Zan As Recordset '残高照合表用レコードセット

    ''' <summary>
    ''' History-log details filled by pnss_S24_Del: operation 230 of program FM_IRS09, plus the
    ''' deleted date and a result code.
    ''' </summary>
    Private RirekiInfo As strRirekiInfo

    '残高照合データセット
    Private Sub pnss_SetData()
        TraceLog.DebugLog(vgs_UserID, "開始")

        Dim strSQL As String
        strSQL = "SELECT ID, HEAD_ID, 日付, "
        ' The 日 column carries the date only on code 1 rows and is blank on others. Month and day
        ' pass through @@, which pads them to two characters with a leading space, so month 3 and
        ' day 5 appear as " 3" and " 5".
        strSQL = strSQL & "iif([金額種類コード]=1,format(日付,""yyyy"") & ""/"" & Format(format(日付,""m""),""@@"") & ""/"" & Format(format(日付,""d""),""@@""),"""") as 日, "
        strSQL = strSQL & "金額種類コード, 金額種類, "
        strSQL = strSQL & "ＰＣ件数, ＰＣ残高, "
        strSQL = strSQL & "銀行残高, 差額 "
        strSQL = strSQL & "FROM 総振残高照合 "
        strSQL = strSQL & "where HEAD_ID = " & vgs_FileNO
        ' Code 0 rows are left out, and ordering by 日付 and then code keeps each date's rows
        ' together in a fixed sequence.
        strSQL = strSQL & " AND 金額種類コード <> 0"
        strSQL = strSQL & " order by HEAD_ID, 日付, 金額種類コード"

        If rec_Zan IsNot Nothing Then
            ' Closes the previous recordset before a new one replaces it, so repeated reloads do
            ' not leave it open.
            rec_Zan.Close()
        End If
        rec_Zan = vgo_IRDB.Execute(strSQL)
        odat_Zan.DataSource = rec_Zan.DataSource

        TraceLog.DebugLog(vgs_UserID, "終了")
        Exit Sub
    End Sub

    '2012.02.23 残高照合表で基準残を表示
    Private Sub pnss_SetHeader()
        'ヘッダー部に不突合金額，銀行取寄残高を表示する
        TraceLog.DebugLog(vgs_UserID, "開始")

        Dim objDR As Recordset
        Dim strSQL As String

        strSQL = "select 仕向支店コード, 仕向支店名カナ, 口座番号, 不突合金額, "
        strSQL = strSQL & "依頼人名カナ, 依頼人コード,最新受信日時 "
        strSQL = strSQL & "from 総振らくらくヘッダ "
        strSQL = strSQL & "where HEAD_ID = " & vgs_FileNO

        objDR = vgo_IRDB.Execute(strSQL)
        ' Values come from the first header row returned for this file.
        olbl_BranchCD.Text = objDR.Fields("仕向支店コード").Value
        olbl_BranchName.Text = objDR.Fields("仕向支店名カナ").Value
        olbl_KouzaNo.Text = VB6.Format(objDR.Fields("口座番号").Value)

        ' A null 依頼人コード is shown as an empty label.
        olbl_KaisyaCD.Text = IIf(IsDBNull(objDR.Fields("依頼人コード").Value), "", objDR.Fields("依頼人コード").Value)

        ' The #,##0 format adds thousands separators and drops decimals, so 1234567 shows as
        ' 1,234,567.
        olbl_Futotugou.Text = VB6.Format(objDR.Fields("不突合金額").Value, "#,##0")

        ' Shows the latest receipt time as month/day hour:minute, with month, day and hour padded
        ' by @@ and minutes always two digits; month 3, day 5 at 9:07 gives " 3/ 5  9:07".
        olbl_GinZandaka.Text = VB6.Format(VB6.Format(objDR.Fields("最新受信日時").Value, "m"), "@@") & "/" &
                                VB6.Format(VB6.Format(objDR.Fields("最新受信日時").Value, "d"), "@@") & " " &
                                VB6.Format(VB6.Format(objDR.Fields("最新受信日時").Value, "h"), "@@") & ":" &
                                VB6.Format(objDR.Fields("最新受信日時").Value, "nn")
        objDR.Close()

        TraceLog.DebugLog(vgs_UserID, "終了")
        Exit Sub
    End Sub
End Class
