' Lists saved send data from two sources in a grid and lets the user start creating output from a
' chosen row or close the form. Each time the form is shown, it empties a work table and refills
' it inside one transaction. The first source is send headers joined to their status text; the
' second is data rows with 訂正方法 = 3, tagged 手作業. It then reads the work table back and binds it to
' the grid. Entering a row copies its HEAD_ID and a manual flag into shared cdz_IRM fields. Load
' must fill the button array before VisibleChanged and the click handlers use it.
Option Strict Off
Option Explicit On

Imports FTRLibrary.PCBank.FBWCommon.DB
Friend Class FM_IRS04
	Inherits PCBank.FBWCommon.BaseForm
	'【処理内容】　外部作成一覧を表示
	'
	'【機能】　一覧から、外部保存データを作成
	'(戻り値)   なし
	'(互換性)   VB6.0
	'(変更履歴)
	'
	'----固定宣言------------------------------------------------


    Private ocsc_ToolButton(2) As System.Windows.Forms.Button
    Private rec_Data As Recordset '外部保存一覧用レコードセット

	'           (e)         :イベントデータを含む構造体
	'戻り値:なし
	'--------------------------------------------------------
    Private Sub FM_IRS04_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        Dim vli_Align As Integer
        Dim vli_I As Integer

        ' Gives each column header the same alignment as that column's cells, so headers line up
        ' with their data.
        For vli_I = 0 To CInt((Me.odbg_Data.ColumnCount - 1))
            vli_Align = CInt(Me.odbg_Data.Columns(vli_I).DefaultCellStyle.Alignment)
            Me.odbg_Data.Columns(vli_I).HeaderCell.Style.Alignment = CType(vli_Align, System.Windows.Forms.DataGridViewContentAlignment)
        Next vli_I

        '各ボタンの表示コントロール
        Me.ocsc_ToolButton(0) = Me.ocsc_ToolButton_0
        ' The array has three slots (upper bound 2), but only slots 0 and 1 are filled here and
        ' used by the handlers below.
        Me.ocsc_ToolButton(1) = Me.ocsc_ToolButton_1

        'フォーム左上座標の設定
        pfss_Centering(Me)
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")

	End Sub


    Private Sub FM_IRS04_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.VisibleChanged
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        Dim vls_SQL As String = ""
        ' Hiding the form also raises VisibleChanged, so the work table is rebuilt only when the
        ' form becomes visible.
        If Me.Visible = False Then
            PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
            Exit Sub
        End If

        '一覧表示のため、程序送信HEAD, 総振EBデータから作成し賞劣る外部データを抽出
        '一覧表示用ワークの削除
        Dim vls_SakuZyo As String = "DELETE * " & _
                                  "FROM Ｗ外部保存一覧"

        '程序送信HEADから
        Dim vls_TeiIns As String = "INSERT INTO Ｗ外部保存一覧(HEAD_ID,ファイル内容,作成日,送信状態,取組日,送信件数,合計金額) " & _
                "SELECT 送信HEAD_ID, ファイル内容, 作成日, CS送信状態.内容, 取組日, 送信件数, 合計金額  " & _
                "FROM 総振らくらく送信ヘッダ INNER JOIN CS送信状態 ON 総振らくらく送信ヘッダ.送信状態 = CS送信状態.コード"
        '総振EBデータから
        '総振EBデータのレコードは１つしかないので、送信件数は「１」固定、金額はレコードの作成、未定なので総振PAデータより
        Dim vls_Inster As String = "INSERT INTO Ｗ外部保存一覧(HEAD_ID,作成日,送信状態,取組日,送信件数,合計金額) " & _
                                    "select DATA_ID, 明細作成日, """ & "手作業" & """, 振込日, 1, 振込金額 from 総振らくらくデータ where 訂正方法 = 3"

        'トランザクション開始
        cdz_IRM.vgo_IRDB.BeginTrans()
        '過去のデータ削除
        cdz_IRM.vgo_IRDB.ExecuteNonQuery(vls_SakuZyo, True)
        '新規データ挿入
        cdz_IRM.vgo_IRDB.ExecuteNonQuery(vls_TeiIns, True)
        ' These rows get the literal status 手作業 and a fixed count of 1, with 振込金額 as the total.
        ' RowEnter tests the status column against this same literal.
        cdz_IRM.vgo_IRDB.ExecuteNonQuery(vls_Inster, True)
        'コミット
        cdz_IRM.vgo_IRDB.CommitTrans()


        '取得したデータをグリッドに表示
        '外部データが存在する程序送信HEAD,総振EBをグリッドに表示
        vls_SQL = "select HEAD_ID, ファイル内容, 送信状態, 送信件数, 合計金額, "
        ' In the Access date format, "m" and "d" give the month and day without a leading zero.
        ' "@@" then pads each to two characters with a leading space, so 5 March shows as " 3/ 5".
        vls_SQL = vls_SQL & "Format(format(作成日,""m""),""@@"") & ""/"" & Format(format(作成日,""d""),""@@"") as 作成, "
        vls_SQL = vls_SQL & "Format(format(取組日,""m""),""@@"") & ""/"" & Format(format(取組日,""d""),""@@"") as 振込 "
        vls_SQL = vls_SQL & "FROM Ｗ外部保存一覧 "

        '総振EBデータは、外部保存をするとことで「作って保存」を選ぶので
        '０件ということはなさそう

        '各データの書き込み
        rec_Data = cdz_IRM.vgo_IRDB.Execute(vls_SQL)
        'データソースに反映
        odat_Data.DataSource = rec_Data.DataSource

        'データの存在しない場合
        If rec_Data.RecordCount = 0 Then
            ' With an empty list, only the close button is left usable and it takes the focus.
            ocsc_ToolButton(0).Visible = False
            ocsc_ToolButton(1).Focus()
        Else
            ocsc_ToolButton(0).Visible = True
        End If
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    Private Sub ocsc_ToolButton_0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_ToolButton_0.Click
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        Dim valInt As Integer = 0
        ' Passes a local variable because the shared handler takes its index ByRef.
        Call ocsc_ToolButton_Click(valInt)
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    Private Sub ocsc_ToolButton_1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_ToolButton_1.Click
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")
        Dim valInt As Integer = 1
        Call ocsc_ToolButton_Click(valInt)
        PCBank.FBWCommon.TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    Private Sub ocsc_ToolButton_Click(ByRef vms_I As Integer)
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
        ' A new fm_irs15 instance is created on every call. Only case 0 uses it, calling its start
        ' method on that fresh instance.
        Dim fm_SakuSei As New fm_irs15
        '各コントロールに対する処理
        Select Case vms_I
            Case 0
                '外部データ作成に推移する本来は
                fm_SakuSei.fm_IRS15_Start()

            Case 1
                ' The form is closed and then disposed, so this instance cannot be shown again.
                Me.Close()
                Me.Dispose()

            Case Else

        End Select
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Sub


    Private Sub odbg_Data_CellMouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles odbg_Data.CellMouseDown
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
        Select Case e.Button
            Case MouseButtons.Left
                '抑止（何もしない)
            Case MouseButtons.Right
                'ヘッダでないなら
                If e.RowIndex >= 0 Then
                    ' A right click on a data row selects it. Header clicks arrive with RowIndex
                    ' -1 and are skipped.
                    odbg_Data.Rows(e.RowIndex).Selected = True
                End If
        End Select
        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    Private Sub odbg_Data_RowEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles odbg_Data.RowEnter

        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
        'レコードが無いなら
        If rec_Data.RecordCount = 0 Then
            PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Exit Sub
        End If

        odbg_Data.Rows(e.RowIndex).Selected = True '選択行を反転

        ' Keeps the recordset position in step with the grid row.
        rec_Data.RecordPostion = e.RowIndex
        '送信HEADを持っておく
        cdz_IRM.vgs_SousinNO = CInt(odbg_Data.Rows(e.RowIndex).Cells("HEAD_ID").Value)

        '手作業なら手作業フラグをtrueに
        If odbg_Data.Rows(e.RowIndex).Cells("送信状態").Value = "手作業" Then
            cdz_IRM.vgs_Tesagyo = True
        Else
            cdz_IRM.vgs_Tesagyo = False
        End If

        PCBank.FBWCommon.TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Sub

End Class
