' Shows the detail rows of one transfer data set in a read-only grid. Each time the form becomes
' visible it builds a query, runs it into rec_Meisai and binds the grid to the result; an empty
' result shows message 6051 and closes the form. Load copies each column's alignment to its header
' and centres the form. The close button goes through the index-based handler. RowEnter keeps the
' recordset position on the row the user enters.
Imports PCBank.FBWCommon
Imports FTRLibrary.PCBank.FBWCommon.DB

Partial Friend Class FM_IRS08
    Inherits BaseForm

    ''' <summary>
    ''' Assigned only in VisibleChanged and read by RowEnter to track the current row.
    ''' </summary>
    Private rec_Meisai As Recordset
    Private Sub FM_IRS08_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        '表示されてないときはしない

        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        ' VisibleChanged also fires when the form is hidden, so the query runs only on show.
        If Me.Visible = False Then
            TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
            Exit Sub
        End If

        Dim str_Sql As String     'SQL文格納用
        str_Sql = "select 受取人名カナ, 振込金額, Format(受取人番号１,'0') AS 受取人番号１, 受取人番号２, "
        str_Sql &= "被仕向銀行コード, 被仕向銀行名カナ, 被仕向支店コード, 被仕向支店名カナ, "
        str_Sql &= "Format(口座番号,'0') AS 口座番号, CSらくらく科目（振込先）.内容 AS 科目 "
        str_Sql &= "from 総振らくらくデータ "
        ' A left join keeps rows whose 預金種目 has no matching code, leaving 科目 null.
        str_Sql &= "left JOIN CSらくらく科目（振込先） ON 総振らくらくデータ.預金種目 = CSらくらく科目（振込先）.コード "
        ' vgs_Tesagyo selects whether vgs_SousinNO is matched against DATA_ID or 送信HEAD_ID;
        ' HEAD_ID is matched against vgs_FileNO in both cases.
        If cdz_IRM.vgs_Tesagyo Then
            str_Sql &= "where DATA_ID = " & cdz_IRM.vgs_SousinNO
        Else
            str_Sql &= "where 送信HEAD_ID = " & cdz_IRM.vgs_SousinNO
        End If
        str_Sql &= " AND HEAD_ID = " & cdz_IRM.vgs_FileNO

        rec_Meisai = cdz_IRM.vgo_IRDB.Execute(str_Sql)

        'Bind の内容を更新する
        Me.odat_Meisai_M23.DataSource = rec_Meisai.DataSource

        'データ無し
        If rec_Meisai.RecordCount = 0 Then
            'エラーメッセージの表示
            MessageService.DispMsg(6051, "")
            ' The grid is already bound at this point, but with no rows the form closes straight
            ' away.
            Me.Close()
        End If
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    Private Sub FM_IRS08_Load(ByVal eventSender As Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        Dim dgvc As DataGridView = odbg_Meisai_M23
        ' DataGridViewのスタイルを適用する列数分のカウンタをセットする
        Dim int_CurrentColumn As Integer = 0
        Dim int_Style As Integer
        ' DataGridViewの指定した列の全てのセルのスタイルを適用する
        While int_CurrentColumn < dgvc.ColumnCount
            ' The header takes the same alignment as the cells so titles line up with their data.
            int_Style = CInt(dgvc.Columns(int_CurrentColumn).DefaultCellStyle.Alignment)
            dgvc.Columns.Item(int_CurrentColumn).HeaderCell.Style.Alignment = int_Style
            int_CurrentColumn = int_CurrentColumn + 1
        End While

        '画面中央配置
        Call pfss_Centering(Me)
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")

    End Sub

    Private Sub ocsc_ToolButton_0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_ToolButton_0.Click
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        ' Index 0 selects the close branch of the shared handler.
        Dim index As Integer = 0
        ocsc_ToolButton_Click(index)
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")

    End Sub

    '* 機能      : クリックイベント
    '* 返り値    : なし
    '* 機能説明  : ToolButton クリックイベント処理
    '* 備考      :****************************************************************************************
    Private Sub ocsc_ToolButton_Click(ByRef vms_I As Integer)
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
        Select Case vms_I
            Case 0 '閉じる
                Me.Close()
                Dispose()
        End Select
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")


    End Sub
    Private Sub odbg_Meisai_M23_RowEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles odbg_Meisai_M23.RowEnter

        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        'データ無し
        If rec_Meisai.RecordCount = 0 Then
            ' With no rows there is no record position to move.
            Exit Sub
        End If

        With odbg_Meisai_M23
            .Rows(e.RowIndex).Selected = True
        End With

        ' The grid is bound to this recordset's data source, so the grid row index is also the
        ' record index.
        rec_Meisai.RecordPostion = e.RowIndex

        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")

    End Sub


End Class
