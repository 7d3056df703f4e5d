' Shared form helpers: Enter-key suppression and select-all for input controls, a confirmation
' dialog, an error dialog, and loaders that fill combo boxes or ByRef outputs from the shared
' connection vgo_DB. Each loader runs one SQL statement, walks the recordset to EOF and closes it.
' On any exception it logs, shows pfss_DispVBErrMsg's dialog and ends the application with End.
' pffs_CreateComQuery differs: it stores a linked query in a given database and reports failure by
' returning False instead of ending.
Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic.Compatibility
Imports PCBank.FBWCommon
Imports PCBank.FBWCommon.Common
Imports PCBank.FBWCommon.Controls
Imports DB = FTRLibrary.PCBank.FBWCommon.DB
Imports PCBank.FBWCommon.Forms
Imports PCBank.FBWCommon.Receipt
Module cdz_Common2
    ''' <summary>
    ''' [KeyPressイベント]Enterキー無効処理
    ''' </summary>
    ''' <param name="vrs_KeyAscii">キーコード</param>
    ''' <remarks>EnterキーとCRキーをブラインドするプロシージャー</remarks>
    Public Sub pfss_EnterKeyCancel(ByRef vrs_KeyAscii As Integer)
        ' Keys.LineFeed (10) and Keys.Return (13) are both treated as Enter. Because the code is
        ' ByRef, setting it to 0 changes the caller's KeyAscii, and every other code passes
        ' through unchanged.
        Select Case vrs_KeyAscii
            Case System.Windows.Forms.Keys.LineFeed, System.Windows.Forms.Keys.Return
                vrs_KeyAscii = 0 'ｷｰとCRキーを無効にする
        End Select
    End Sub

    ''' <summary>
    ''' テキスト内容全選択
    ''' </summary>
    ''' <param name="vro_TextBox"> 対象テキストボックス</param>
    ''' <remarks>
    ''' 対象テキストボックス表示項目の内容を全選択する。
    ''' </remarks>
    Public Sub pfss_TextReverse(ByRef vro_TextBox As ftrTextBox)
        '全選択
        vro_TextBox.SelectionStart = 0
        ' Len returns 0 for empty or Nothing text, so an empty box gets a zero-length selection at
        ' position 0.
        vro_TextBox.SelectionLength = Len(vro_TextBox.Text)
    End Sub

    ''' <summary>
    ''' データ一括更新メッセージ設定
    ''' </summary>
    ''' <param name="vvs_Count">件数</param>
    ''' <returns>ボタン返り値</returns>
    ''' <remarks>呼出元で件数を代入しメッセージ表示を行う</remarks>
    Public Function pffs_DispDelMsg(ByVal vvs_Count As Integer) As Integer
        TraceLog.DebugLog(vgs_UserID, "開始")
        Dim lvs_NonFocus As Integer = vbNo
        ' Message 4054 gets the count as its text argument, so a count of 12 is passed as "12",
        ' and the button DispMsg reports is returned.
        lvs_NonFocus = MessageService.DispMsg(4054, _
                                              CStr(vvs_Count))
        TraceLog.DebugLog(vgs_UserID, "終了")
        Return lvs_NonFocus
    End Function

    ''' <summary>
    ''' エラーメッセージ
    ''' </summary>
    ''' <param name="vvs_ErrNo">エラー番号</param>
    ''' <remarks>
    ''' 各プロシージャーでエラーが発生した場合配布のエラーメソッドでエラー番号を得る<br/>
    ''' 得たコード
    ''' </remarks>
    Public Sub pfss_DispVBErrMsg(ByVal vvs_ErrNo As Integer)
        TraceLog.DebugLog(vgs_UserID, "開始")
        ' The text is the code line, a blank line, a fixed sentence, then ErrorToString's runtime
        ' description in full-width parentheses; for example, 11 shows "コード：11" followed by the
        ' division-by-zero description.
        Dim lvs_ErrMsg As String = "コード：" & vvs_ErrNo & vbCrLf & vbCrLf
        lvs_ErrMsg = lvs_ErrMsg & "予期せぬエラーが発生しました。" & vbCrLf
        lvs_ErrMsg = lvs_ErrMsg & "（" & ErrorToString(vvs_ErrNo) & "）"
        MessageService.DispMsg(lvs_ErrMsg _
                               , 16)
        TraceLog.DebugLog(vgs_UserID, "終了")
    End Sub

    ''' <summary>
    ''' 三井住友銀行センター情報をコンボボックスにセットする
    ''' </summary>
    ''' <param name="vro_ComboBox">対象コンボボックス</param>
    ''' <remarks></remarks>
    Public Sub pfss_SetObvatroCenterList(ByRef vro_ComboBox As ftrComboBox)
        TraceLog.DebugLog(vgs_UserID, "開始")
        Dim lrs_DBR As DB.Recordset = New DB.Recordset
        Dim lvs_SQL As String

        Try
            ' Clearing and resetting the selection first means a reload keeps nothing from a
            ' previous call, and an empty result leaves the box blank.
            vro_ComboBox.Items.Clear()
            vro_ComboBox.SelectedIndex = -1

            ' Only rows flagged '1' are listed, and 表示順 fixes the order the items appear in.
            lvs_SQL = "SELECT 表示名, センター識別 "
            lvs_SQL = lvs_SQL & "FROM CS三井住友センター "
            lvs_SQL = lvs_SQL & "WHERE 表示フラグ = '1' "
            lvs_SQL = lvs_SQL & "ORDER BY 表示順 "
            lrs_DBR = vgo_DB.Execute(lvs_SQL)
            If lrs_DBR.RecordCount = 0 Then
            Else
                Do Until lrs_DBR.EOF
                    ' Each item shows 表示名 and carries センター識別 as its integer item data, the same
                    ' key pfss_GetObvatroCenterInfo takes.
                    vro_ComboBox.Items.Add(New VB6.ListBoxItem(lrs_DBR.Fields("表示名").Value, CType(lrs_DBR.Fields("センター識別").Value, Integer)))
                    lrs_DBR.MoveNext()
                Loop
            End If

            lrs_DBR.Close()
            TraceLog.DebugLog(vgs_UserID, "終了")

        Catch ex As Exception
            TraceLog.ErrorLog(vgs_UserID, ex)
            ' Inside Catch, Err.Number holds the number VB mapped from ex. After the dialog, End
            ' terminates the whole application, so no caller resumes with a partly filled box.
            Call pfss_DispVBErrMsg(Err.Number)
            TraceLog.DebugLog(vgs_UserID, "終了")
            End
        End Try
    End Sub
    ''' <summary>
    ''' Same as pfss_SetObvatroCenterList, but without the display-flag filter, so every centre is
    ''' listed.
    ''' </summary>
    Public Sub pfss_SetObvatroCenterList2(ByRef vro_ComboBox As ftrComboBox)
        TraceLog.DebugLog(vgs_UserID, "開始")
        Dim lrs_DBR As DB.Recordset = New DB.Recordset
        Dim lvs_SQL As String

        Try
            vro_ComboBox.Items.Clear()
            vro_ComboBox.SelectedIndex = -1

            lvs_SQL = "SELECT 表示名, センター識別 "
            lvs_SQL = lvs_SQL & "FROM CS三井住友センター "
            lvs_SQL = lvs_SQL & "ORDER BY 表示順 "
            lrs_DBR = vgo_DB.Execute(lvs_SQL)
            If lrs_DBR.RecordCount = 0 Then
            Else
                Do Until lrs_DBR.EOF
                    vro_ComboBox.Items.Add(New VB6.ListBoxItem(lrs_DBR.Fields("表示名").Value, CType(lrs_DBR.Fields("センター識別").Value, Integer)))
                    lrs_DBR.MoveNext()
                Loop
            End If

            lrs_DBR.Close()
            TraceLog.DebugLog(vgs_UserID, "終了")

        Catch ex As Exception
            TraceLog.ErrorLog(vgs_UserID, ex)
            ' Failure handling matches pfss_SetObvatroCenterList: log, dialog, then End.
            Call pfss_DispVBErrMsg(Err.Number)
            TraceLog.DebugLog(vgs_UserID, "終了")
            End
        End Try
    End Sub

    ''' <summary>
    ''' 三井住友銀行センター情報を取得する
    ''' </summary>
    ''' <param name="vvs_CenterId">取得情報条件：センター識別</param>
    ''' <param name="vrs_CenterCode">取得情報：銀行センター確認コード</param>
    ''' <param name="vrs_TelNo">取得情報：使用電話番号</param>
    ''' <param name="vrs_CenterName">取得情報：相手センター名</param>
    ''' <remarks></remarks>
    Public Sub pfss_GetObvatroCenterInfo(ByVal vvs_CenterId As Integer, _
                                      ByRef vrs_CenterCode As String, _
                                      ByRef vrs_TelNo As String, _
                                      ByRef vrs_CenterName As String)
        TraceLog.DebugLog(vgs_UserID, "開始")
        Dim lrs_DBR As DB.Recordset = New DB.Recordset
        Dim lvs_SQL As String

        Try
            lvs_SQL = "SELECT 銀行センター確認コード, 使用電話番号, 相手センター名 "
            lvs_SQL = lvs_SQL & "FROM 通信情報TBL "
            ' vvs_CenterId is an Integer, so it is concatenated unquoted as a numeric literal.
            lvs_SQL = lvs_SQL & "WHERE センター識別 = " & vvs_CenterId & " "
            lrs_DBR = vgo_DB.Execute(lvs_SQL)
            ' No matching row sets all three outputs to empty strings; otherwise only the first
            ' row is read.
            If lrs_DBR.RecordCount = 0 Then
                vrs_CenterCode = ""
                vrs_TelNo = ""
                vrs_CenterName = ""
            Else
                vrs_CenterCode = lrs_DBR.Fields("銀行センター確認コード").Value
                vrs_TelNo = lrs_DBR.Fields("使用電話番号").Value
                ' Appending "" turns a Null 相手センター名 into an empty string; the other two fields are
                ' assigned without that conversion.
                vrs_CenterName = lrs_DBR.Fields("相手センター名").Value & ""
            End If
            lrs_DBR.Close()
            TraceLog.DebugLog(vgs_UserID, "終了")

        Catch ex As Exception
            TraceLog.ErrorLog(vgs_UserID, ex)
            Call pfss_DispVBErrMsg(Err.Number)
            TraceLog.DebugLog(vgs_UserID, "終了")
            End
        End Try
    End Sub
    ''' <summary>
    ''' 集約関連の当方センター確認情報
    ''' </summary>
    ''' <param name="vro_ComboBox">対象コンボボックス</param>
    ''' <param name="vvs_CenterCode">条件：銀行センター確認コード</param>
    ''' <remarks>集約関連の当方センター確認情報をコンボボックスにセットする
    ''' </remarks>
    Public Sub pfss_SetCompanyCodeList(ByRef vro_ComboBox As ftrComboBox, _
                                     ByVal vvs_CenterCode As String)
        TraceLog.DebugLog(vgs_UserID, "開始")
        Dim lrs_DBR As DB.Recordset = New DB.Recordset
        Dim lvs_SQL As String

        Try
            vro_ComboBox.Items.Clear()

            vro_ComboBox.SelectedIndex = -1

            lvs_SQL = "SELECT 当方センター確認コード"
            lvs_SQL = lvs_SQL & " from 口座名義TBL"
            ' Single quotes are doubled so the code stays one SQL literal, e.g. O'1 becomes
            ' 'O''1'. GROUP BY makes each 当方センター確認コード appear once.
            lvs_SQL = lvs_SQL & " where 銀行センター確認コード = '" & Replace(vvs_CenterCode, "'", "''") & "'"
            lvs_SQL = lvs_SQL & " GROUP BY 当方センター確認コード"
            lrs_DBR = vgo_DB.Execute(lvs_SQL)
            If lrs_DBR.RecordCount = 0 Then
            Else
                Dim lvs_Cnt As Integer = 0
                Do Until lrs_DBR.EOF
                    ' Null or blank codes are skipped and not counted.
                    If Trim$(lrs_DBR.Fields("当方センター確認コード").Value & "") = "" Then
                    Else
                        vro_ComboBox.Items.Add(lrs_DBR.Fields("当方センター確認コード").Value)
                        lvs_Cnt = lvs_Cnt + 1
                    End If
                    lrs_DBR.MoveNext()
                Loop
                ' Exactly one usable code is preselected: rows NULL and A01 give one item at index
                ' 0, while A01 and B02 leave nothing selected.
                If lvs_Cnt = 1 Then
                    vro_ComboBox.SelectedIndex = 0
                Else
                    vro_ComboBox.SelectedIndex = -1
                End If
            End If
            lrs_DBR.Close()
            TraceLog.DebugLog(vgs_UserID, "終了")

        Catch ex As Exception
            TraceLog.ErrorLog(vgs_UserID, ex)
            Call pfss_DispVBErrMsg(Err.Number)
            TraceLog.DebugLog(vgs_UserID, "終了")
            End
        End Try
    End Sub

    ''' <summary>
    ''' 比較データベースクエリー作成関数(金融機関・業種変更情報の作成時使用)
    ''' </summary>
    ''' <param name="str_SrcDB">DB名称</param>
    ''' <param name="vro_DstDB">処理元データベース名</param>
    ''' <param name="vvs_TBLNM">比較条件　テーブル名称</param>
    ''' <returns>True:処理成功　False:処理失敗</returns>
    ''' <remarks></remarks>
    Public Function pffs_CreateComQuery(ByRef str_SrcDB As String, _
                                 ByRef vro_DstDB As DB.Database, _
                                 ByVal vvs_TBLNM As String) As Boolean
        TraceLog.DebugLog(vgs_UserID, "開始")

        Dim lvs_QuerySQL As String 'Queryｽﾄﾘﾝｸﾞ変数宣言
        Dim lro_Query As DB.Command = New DB.Command 'Querydef変数宣言

        Try
            ' Any existing query of this name is dropped, then recreated. An exception from either
            ' step, including the drop, reaches the Catch and returns False.
            vro_DstDB.DropQuerydef(vvs_TBLNM)

            ' The IN clause with a bracketed MS Access connect string makes the query read the
            ' same-named table from the file at str_SrcDB. For example, CS呼称 gives SELECT * FROM
            ' CS呼称 IN ""[MS Access;...;DATABASE= followed by that path].
            lvs_QuerySQL = "SELECT * FROM " & vvs_TBLNM & " IN """"[MS Access;" & "PWD=<DB_PASSWORD>;DATABASE=" & str_SrcDB & "]"

            lro_Query = vro_DstDB.CreateQueryDef(vvs_TBLNM, lvs_QuerySQL)

            pffs_CreateComQuery = True
            TraceLog.DebugLog(vgs_UserID, "終了")
            Exit Function
        Catch ex As Exception
            ' Unlike the loaders, failure here only shows the dialog and returns False, so the
            ' caller keeps running.
            TraceLog.ErrorLog(vgs_UserID, ex)
            pffs_CreateComQuery = False
            '   エラーメッセージ出力
            Call pfss_DispVBErrMsg(Err.Number)
        End Try

        TraceLog.DebugLog(vgs_UserID, "終了")
    End Function
End Module
