' Fills FM_IRM03's account fields from the account lookup dialog, and backs a deleted entry out of
' the balance and withdrawal reconciliation tables. pnss_ReturnKoza reads the shared FMZ_0003
' instance after that dialog closes, copies its account record into the form and sets
' cdz_IRM.vgs_UpdateFLG. pnfs_TesagyoDel first corrects the date's type-2 balance row, then the
' withdrawal row for rec_Meisai's current DATA_ID. When either row is emptied, it clears out that
' date. Each in-place update runs in its own vgo_IRDB transaction, which rolls back and rethrows
' on error.
Imports FTRLibrary.PCBank.FBWCommon.DB.ADODB
Imports FTRLibrary.PCBank.FBWCommon
Imports FTRLibrary.PCBank.FBWCommon.DB
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

Partial Friend Class FM_IRM03
    Inherits PCBank.FBWCommon.BaseForm

#Region "部品変数"
    '   ツールボックス-ボタン
#End Region

#Region "自動生成する内容"
    Private Sub pnss_ReturnKoza()
        '   機能     : 口座取得の結果を自動で入力する
        '   返り値   : なし
        'DEBUGLOG START
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
        'DEBUGLOG END

        If PCBank.FBWCommon.FMZ_0003.Instance.ButtonResult = 1 Then
            ' Runs only when the dialog reports ButtonResult 1; any other result leaves the fields
            ' untouched and returns focus to the lookup button.
            With PCBank.FBWCommon.FMZ_0003.Instance.KouzaTbl
                otxt_BankKN.Text = .BankNameKana
                otxt_BankCD.Text = .BankCode
                otxt_BranchKN.Text = .SitenNameKana
                otxt_BranchCD.Text = .SitenCode
                ' Code 1 maps to index 0 and code 2 to index 1. Any other code maps to index 3, so
                ' index 2 is never chosen here.
                Select Case .KamokuCode
                    Case 1 '普通
                        ocbo_Kamoku.SelectedIndex = 0
                    Case 2 '当座
                        ocbo_Kamoku.SelectedIndex = 1
                    Case Else '貯蓄
                        ocbo_Kamoku.SelectedIndex = 3
                End Select
                ' Mid$ takes seven characters from position 4, dropping the first three; for
                ' example "0001234567" becomes "1234567".
                otxt_InKozaNo.Text = VB6.Format(Mid$(.KouzaNo, 4, 7))
                ' Cuts the kana name to the box's MaxLength; with MaxLength 30, a 35-character
                ' name keeps its first 30 characters.
                If .KouzaNameKana.Length > otxt_UketoriKN.MaxLength Then
                    otxt_UketoriKN.Text = .KouzaNameKana.Substring(0, otxt_UketoriKN.MaxLength)
                Else
                    otxt_UketoriKN.Text = .KouzaNameKana
                End If
            End With

            ' The change flag is raised only when a lookup result was accepted.
            cdz_IRM.vgs_UpdateFLG = 1
            Call ocsc_ToolButton(0).Focus()
        Else
            Call ocmd_Koza.Focus()
        End If
        'DEBUGLOG START
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
        'DEBUGLOG END
    End Sub
#End Region

#Region "自動生成以外の内容"
    Private Function pnfs_TesagyoDel(ByVal vms_HDNumber As Integer, ByVal vms_Hiduke As Date, ByVal vms_Furikomi As Decimal) As Object
        'DEBUGLOG START
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
        'DEBUGLOG END

        Dim ws_SQL As String
        Dim rs_Recordset As FTRLibrary.PCBank.FBWCommon.DB.Recordset
        Dim rs_ZandakaRecordSet As FTRLibrary.PCBank.FBWCommon.DB.Recordset
        Dim ws_DateMin As Date
        Dim rs_Date As FTRLibrary.PCBank.FBWCommon.DB.Recordset

        ' Ascending order makes the first row the earliest later date for this HEAD_ID; it is
        ' later used as the new date for the type-0 row.
        ws_SQL = "select 日付 from 総振残高照合 where HEAD_ID = " & CStr(vms_HDNumber)
        ws_SQL = ws_SQL & " and 日付 > #" & VB6.Format(vms_Hiduke, "yyyy/mm/dd") & "# order by 日付"
        rs_Recordset = vgo_IRDB.Execute(ws_SQL)

        If rs_Recordset.RecordCount Then
            ws_DateMin = rs_Recordset.Fields("日付").Value
        Else
            ' With no later row, the day after vms_Hiduke is used instead.
            ws_DateMin = DateAdd(DateInterval.Day, 1, vms_Hiduke)
        End If
        rs_Recordset.Close()

        '総振残高照合レコードの訂正(件数）
        ws_SQL = "select * from 総振残高照合 where HEAD_ID = " & CStr(vms_HDNumber)
        ' Only the type-2 balance row for the exact date is corrected here.
        ws_SQL = ws_SQL & " and 日付 = #" & VB6.Format(vms_Hiduke, "yyyy/mm/dd") & "# AND 金額種類コード = " & 2
        rs_Recordset = vgo_IRDB.Execute(ws_SQL)

        If rs_Recordset.RecordCount = 0 Then
            ' With no row to correct, a reversing row is written: the amount negated and a count
            ' of -1.
            Call cdz_IRM.pffs_ZandakaWRT(vms_HDNumber, vms_Hiduke, vms_Furikomi * -1, -1)
        Else
            '○総振残高照合訂正(金額）
            Try
                vgo_IRDB.BeginTrans()
                ' Count drops by one and the balance gets the amount back; count 3 and balance
                ' -5000 with an amount of 2000 become 2 and -3000.
                rs_Recordset.Fields("PC件数").Value = rs_Recordset.Fields("PC件数").Value - 1
                rs_Recordset.Fields("PC残高").Value = rs_Recordset.Fields("PC残高").Value + vms_Furikomi
                rs_Recordset.Update()
                vgo_IRDB.CommitTrans()
            Catch ex As Exception
                PCBank.FBWCommon.TraceLog.ErrorLog(cdz_Common.vgs_UserID, ex)

                vgo_IRDB.RollbackTrans()
                ' Rethrowing stops the method, so neither the direct-change call nor the
                ' withdrawal correction runs after a failed update.
                Throw ex
            End Try

            '前提：削除項目を選択してくる
            Call cdz_IRM.pffs_TyokuzenCHG(vms_Furikomi, True, vms_Hiduke, vms_HDNumber)

            ' Tests the just-updated values of the still-open type-2 row. Cleanup happens only
            ' when its count and balance are zero and it has no bank balance.
            If rs_Recordset.Fields("PC件数").Value <= 0 And _
                rs_Recordset.Fields("PC残高").Value = 0 And _
                (IsDBNull(rs_Recordset.Fields("銀行残高").Value) OrElse rs_Recordset.Fields("銀行残高").Value = 0) Then
                'もし残高件数 PC件数, PC残高が 0 ,銀行残高=0 or Null のとき
                'AND 銀行残高無しなら
                ws_SQL = "select * from 総振残高照合 where HEAD_ID = " & CStr(vms_HDNumber)
                ws_SQL = ws_SQL & " and 日付 = #" & VB6.Format(vms_Hiduke, "yyyy/mm/dd") & "# AND 金額種類コード = 1"
                rs_ZandakaRecordSet = vgo_IRDB.Execute(ws_SQL)

                ' The date is cleared only if the type-1 row is also absent or empty.
                If rs_ZandakaRecordSet.RecordCount = 0 OrElse _
                    (rs_ZandakaRecordSet.Fields("PC件数").Value = 0 And _
                    rs_ZandakaRecordSet.Fields("PC残高").Value = 0 And _
                    (IsDBNull(rs_ZandakaRecordSet.Fields("銀行残高").Value) OrElse rs_ZandakaRecordSet.Fields("銀行残高").Value = 0)) Then
                    '件数残高共に金額種類0のみにあるとき

                    ws_SQL = "select * from 総振残高照合 where HEAD_ID = " & CStr(vms_HDNumber)
                    ws_SQL = ws_SQL & " and 日付 = #" & VB6.Format(vms_Hiduke, "yyyy/mm/dd") & "# AND 金額種類コード = 0"
                    rs_Date = vgo_IRDB.Execute(ws_SQL)

                    If rs_Date.RecordCount Then
                        '日付の更新
                        Try
                            vgo_IRDB.BeginTrans()
                            ' Moving the type-0 row to ws_DateMin takes it off this date, so the
                            ' delete below does not remove it.
                            rs_Date.Fields("日付").Value = ws_DateMin
                            rs_Date.Update()
                            vgo_IRDB.CommitTrans()
                        Catch ex As Exception
                            PCBank.FBWCommon.TraceLog.ErrorLog(cdz_Common.vgs_UserID, ex)

                            vgo_IRDB.RollbackTrans()
                            Throw ex
                        End Try
                    End If
                    rs_Date.Close()

                    '総振残高照合レコードの削除
                    ws_SQL = "delete * from 総振残高照合 where HEAD_ID = " & CStr(vms_HDNumber)
                    ws_SQL = ws_SQL & " and 日付 = #" & VB6.Format(vms_Hiduke, "yyyy/mm/dd") & "#"
                    ' Removes every remaining balance row for this HEAD_ID and date.
                    Call cdz_IRM.pnss_DBExecIR(ws_SQL)
                End If

                rs_ZandakaRecordSet.Close()
            End If

        End If
        rs_Recordset.Close()

        '---総振出金照合レコードの訂正(件数）
        ws_SQL = "select * from 総振出金照合 where DATA_ID = " & rec_Meisai.Fields("DATA_ID").Value
        rs_Recordset = vgo_IRDB.Execute(ws_SQL)

        If rs_Recordset.RecordCount = 0 Then
            ' With no row, a reversing withdrawal row is saved, again with the amount negated and
            ' a count of -1.
            Call cdz_IRM.pfss_SyukkinSave(vms_HDNumber, vms_Hiduke, vms_Furikomi * -1, True, -1, CType(rec_Meisai.Fields("DATA_ID").Value, Integer), 0)
        Else
            '○総振出金照合訂正(金額）
            Try
                vgo_IRDB.BeginTrans()
                rs_Recordset.Fields("PC件数").Value = rs_Recordset.Fields("PC件数").Value - 1
                ' Here the amount is subtracted, whereas the balance row above adds it.
                rs_Recordset.Fields("PC出金金額").Value = rs_Recordset.Fields("PC出金金額").Value - vms_Furikomi
                rs_Recordset.Update()
                vgo_IRDB.CommitTrans()
            Catch ex As Exception
                PCBank.FBWCommon.TraceLog.ErrorLog(cdz_Common.vgs_UserID, ex)

                vgo_IRDB.RollbackTrans()
                Throw ex
            End Try

            ' A row with zero count and amount and no bank withdrawal is deleted outright.
            If rs_Recordset.Fields("PC件数").Value = 0 And _
                rs_Recordset.Fields("PC出金金額").Value = 0 And _
                (IsDBNull(rs_Recordset.Fields("銀行出金金額").Value) OrElse rs_Recordset.Fields("銀行出金金額").Value = 0) Then
                '件数 金額共に0のAND 銀行出金金額が0 or Null のとき

                'レコード削除
                rs_Recordset.Delete()

                ws_SQL = "select * from 総振出金照合 where 日付 = #" & VB6.Format(vms_Hiduke, "yyyy/mm/dd") & "# and HEAD_ID = " & CStr(vms_HDNumber)
                rs_ZandakaRecordSet = vgo_IRDB.Execute(ws_SQL)

                ' When the query returns fewer than two rows for this date and HEAD_ID, all
                ' withdrawal rows for that date are deleted.
                If rs_ZandakaRecordSet.RecordCount < 2 Then
                    '総振出金照合レコードの削除
                    ws_SQL = "delete * from 総振出金照合 where 日付 = #" & VB6.Format(vms_Hiduke, "yyyy/mm/dd") & "# and HEAD_ID = " & CStr(vms_HDNumber)
                    Call cdz_IRM.pnss_DBExecIR(ws_SQL)
                End If
                rs_ZandakaRecordSet.Close()
            End If
        End If

        rs_Recordset.Close()

        'DEBUGLOG START
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
        'DEBUGLOG END

    End Function
#End Region

End Class
