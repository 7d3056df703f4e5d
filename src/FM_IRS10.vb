Option Strict Off
Option Explicit On

Imports PCBank.FBWCommon
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

Friend Class FM_IRS10
	Inherits PCBank.FBWCommon.BaseForm

	'出金照合データセット
	Private rec_Syogo As FTRLibrary.PCBank.FBWCommon.DB.Recordset
	
    ''' <summary>
    ''' Each time the form becomes visible, the grid and the header labels are reloaded from the
    ''' database, while hiding the form only logs and returns.
    ''' </summary>
    Private Sub FM_IRS10_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.VisibleChanged
        TraceLog.InfoLog(vgs_UserID, "開始")

        If Me.Visible = False Then
            TraceLog.InfoLog(vgs_UserID, "終了")
            Exit Sub
        End If

        ' データベース検索
        Call GridRequery()
        TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub

Private Sub GridRequery()

    TraceLog.DebugLog(vgs_UserID, "開始")
    Dim strDataGridSql As String

    strDataGridSql = "SELECT ID, HEAD_ID,"
    ' For rows whose シーケンス番号 is 1, 表示用日付 is rebuilt as year, slash, month, slash, day, with month
    ' and day padded by "@@" to two characters, so month 3 becomes " 3"; every other row shows
    ' 表示用日付 as stored.
    strDataGridSql = strDataGridSql & "iif(シーケンス番号=1,format(表示用日付,""yyyy"") & ""/"" & format(format(表示用日付,""m""),""@@"") & ""/"" & format(format(表示用日付,""d""),""@@""),表示用日付) as 表示日付, "
    strDataGridSql = strDataGridSql & "ＰＣ件数, ＰＣ出金金額, "
    strDataGridSql = strDataGridSql & "銀行出金金額, 差額, 送信HEAD_ID, DATA_ID "
    strDataGridSql = strDataGridSql & "FROM 総振出金照合 "
    ' vgs_FileNO is pasted into the SQL text as it is, so it must already hold a value that forms
    ' a valid HEAD_ID comparison.
    strDataGridSql = strDataGridSql & "where HEAD_ID = " & vgs_FileNO
    strDataGridSql = strDataGridSql & " order by 日付, シーケンス番号"
    rec_Syogo = cdz_IRM.vgo_IRDB.Execute(strDataGridSql)
    odat_Syogo.DataSource = rec_Syogo.DataSource

    ' With no matching rows, the labels are blanked and the method stops, leaving rec_Syogo empty,
    ' which RowEnter checks before reading any field.
    If rec_Syogo.RecordCount = 0 Then
        'データがない時
        olbl_BranchCD.Text = "" '仕向支店コード
        olbl_BranchName.Text = "" '仕向支店名
        olbl_Kamoku.Text = "" '科目
        olbl_KouzaNo.Text = "" '口座番号
        olbl_KaisyaCD.Text = "" '依頼人コード
        olbl_Futotugou.Text = "" '不突合金額
        olbl_GinZandaka.Text = "" '銀行残高
        TraceLog.DebugLog(vgs_UserID, "終了")
        Exit Sub
    End If

    strDataGridSql = "select 仕向支店コード, 仕向支店名カナ, 口座番号, 不突合金額, "
    strDataGridSql = strDataGridSql & "依頼人名カナ, 依頼人コード,最新受信日時 "
    strDataGridSql = strDataGridSql & "from 総振らくらくヘッダ "
    ' The first row's HEAD_ID is taken, and it equals vgs_FileNO because of the filter above, so
    ' the header row belongs to the listed 照合 rows.
    strDataGridSql = strDataGridSql & "where HEAD_ID = " & rec_Syogo.Fields("HEAD_ID").Value
    Dim tmpRec As FTRLibrary.PCBank.FBWCommon.DB.Recordset = cdz_IRM.vgo_IRDB.Execute(strDataGridSql)

    '描画処理
    olbl_BranchCD.Text = tmpRec.Fields("仕向支店コード").Value '仕向支店コード
    olbl_BranchName.Text = tmpRec.Fields("仕向支店名カナ").Value '仕向支店名
    olbl_KouzaNo.Text = VB6.Format(tmpRec.Fields("口座番号").Value) '口座番号
    ' IIf evaluates both of its branches; a null 依頼人コード shows as an empty label.
    olbl_KaisyaCD.Text = IIf(IsDBNull(tmpRec.Fields("依頼人コード").Value), "", tmpRec.Fields("依頼人コード").Value) '依頼人コード
    ' The amount gets thousands separators, so 1234567 is shown as "1,234,567".
    olbl_Futotugou.Text = VB6.Format(tmpRec.Fields("不突合金額").Value, "#,##0") '不突合金額
    ' 最新受信日時 is shown as month/day hour:minute, with month, day and hour padded to two characters,
    ' so hour 9 and minute 5 give " 9:05".
    olbl_GinZandaka.Text = VB6.Format(VB6.Format(tmpRec.Fields("最新受信日時").Value, "m"), "@@") & "/" & VB6.Format(VB6.Format(tmpRec.Fields("最新受信日時").Value, "d"), "@@") & " " & VB6.Format(VB6.Format(tmpRec.Fields("最新受信日時").Value, "h"), "@@") & ":" & VB6.Format(tmpRec.Fields("最新受信日時").Value, "nn") '現在
    tmpRec.Close()
    TraceLog.DebugLog(vgs_UserID, "終了")
End Sub
	
	
	
    Private Sub FM_IRS10_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        TraceLog.InfoLog(vgs_UserID, "開始")
        Dim intAlign As Integer
        Dim i As Integer
        '明細一覧の見出しの配置設定
        For i = 0 To Me.odbg_Syogo.ColumnCount - 1
            ' Each header takes its column's cell alignment, so the headings line up with the
            ' values below them.
            intAlign = CType(odbg_Syogo.Columns(i).DefaultCellStyle.Alignment, Integer)
            Me.odbg_Syogo.Columns(i).HeaderCell.Style.Alignment = CType(intAlign, DataGridViewContentAlignment)
        Next
        Call pfss_Centering(Me)


        ' The flag starts False; RowEnter sets it from the entered row, and the close button
        ' clears it again.
        vgs_Tesagyo = False

        TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub

    Private Sub ocsc_ToolButton_0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_ToolButton_0.Click
        TraceLog.InfoLog(vgs_UserID, "開始")
        Dim Index As Integer = 0
        Call ocsc_ToolButton_Click(Index)
        TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub

    Private Sub ocsc_ToolButton_1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_ToolButton_1.Click
        TraceLog.InfoLog(vgs_UserID, "開始")
        Dim Index As Integer = 1
        Call ocsc_ToolButton_Click(Index)
        TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub

    Private Sub ocsc_toolButton_2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_ToolButton_2.Click
        TraceLog.InfoLog(vgs_UserID, "開始")
        Dim Index As Integer = 2
        Call ocsc_ToolButton_Click(Index)
        TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub


    ''' <summary>
    ''' Index is passed ByRef but only read; 0 opens the detail, 1 prints, 2 closes.
    ''' </summary>
    Private Sub ocsc_ToolButton_Click(ByRef Index As Integer)
        TraceLog.DebugLog(vgs_UserID, "開始")

        Select Case Index
            Case 0 '詳細
                Call pnss_S27_Meisai()
            Case 1 '印刷
                Call pnss_S27_Print()
            Case 2 '閉じる
                vgs_Tesagyo = False
                Me.Close()
        End Select

        TraceLog.DebugLog(vgs_UserID, "終了")
    End Sub

    Private Sub pnss_S27_Print()
        TraceLog.DebugLog(vgs_UserID, "開始")
        ' DoEvents lets pending window messages run, such as repainting after the click, before
        ' pfss_IR6_Update receives the form.
        System.Windows.Forms.Application.DoEvents()
        Call pfss_IR6_Update(Me)
        TraceLog.DebugLog(vgs_UserID, "終了")
    End Sub

    '明細一覧の行を選択
    Private Sub odbg_Syogo_CellMouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles odbg_Syogo.CellMouseDown
        TraceLog.DebugLog(vgs_UserID, "開始")
        Select Case e.Button
            Case System.Windows.Forms.MouseButtons.Left

            ' A left click needs no handling here, while a right click selects the row under the
            ' pointer; e.RowIndex is -1 on the header row, which is skipped.
            Case System.Windows.Forms.MouseButtons.Right

                '右クリック時に選択されている行が無ければ、該当行を選択するように変更
                If e.RowIndex >= 0 Then
                    Me.odbg_Syogo.Rows.Item(e.RowIndex).Selected = True
                End If
        End Select
        TraceLog.DebugLog(vgs_UserID, "終了")
    End Sub

    '行へのフォーカス移動
    Private Sub odbg_Syogo_RowEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles odbg_Syogo.RowEnter
        TraceLog.DebugLog(vgs_UserID, "開始")
        ' The guard stops field reads on an empty recordset.
        If rec_Syogo.RecordCount = 0 Then
            TraceLog.DebugLog(vgs_UserID, "終了")
            Exit Sub
        End If
        Me.odbg_Syogo.Rows.Item(e.RowIndex).Selected = True
        ' Moving the recordset to the grid's row index assumes that the grid rows keep the
        ' recordset's order.
        rec_Syogo.RecordPostion = e.RowIndex
        ' A non-null, non-zero DATA_ID sets vgs_SousinNO to DATA_ID with vgs_Tesagyo True;
        ' otherwise 送信HEAD_ID is used, or -1 when it is null, with vgs_Tesagyo False.
        If IsDBNull(rec_Syogo.Fields("DATA_ID").Value) = False AndAlso rec_Syogo.Fields("DATA_ID").Value <> 0 Then
            vgs_SousinNO = IIf(IsDBNull(rec_Syogo.Fields("DATA_ID").Value) = True, -1, rec_Syogo.Fields("DATA_ID").Value)
            vgs_Tesagyo = True
        Else
            vgs_SousinNO = IIf(IsDBNull(rec_Syogo.Fields("送信HEAD_ID").Value) = True, -1, rec_Syogo.Fields("送信HEAD_ID").Value)
            vgs_Tesagyo = False
        End If
        TraceLog.DebugLog(vgs_UserID, "終了")
    End Sub

    Private Sub pnss_S27_Meisai()
        TraceLog.DebugLog(vgs_UserID, "開始")

        'エラーメッセージ№
        Dim ERR_NO As Short

        ' The detail screen needs exactly one selected row: none raises message 7287 and more than
        ' one raises 7018.
        If Me.odbg_Syogo.SelectedRows.Count = 0 Then
            ERR_NO = 7287
            pfss_ErrMsg(ERR_NO)
            TraceLog.DebugLog(vgs_UserID, "終了")
            Exit Sub
        ElseIf Me.odbg_Syogo.SelectedRows.Count > 1 Then  '単数選択処理
            ERR_NO = 7018
            pfss_ErrMsg(ERR_NO)
            TraceLog.DebugLog(vgs_UserID, "終了")
            Exit Sub
        End If

        ' FM_IRS08 is shown modally, so the reload below runs only after it closes and shows
        ' whatever the database holds at that point.
        FM_IRS08.ShowDialog()

        Call GridRequery()
        TraceLog.DebugLog(vgs_UserID, "終了")
    End Sub
End Class
