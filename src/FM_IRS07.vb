' Lists the send batches for the current file number (vgs_FileNO) in a grid, shows the account
' details of the entered row, and lets the user release, view or delete one selected batch. Each
' time the form becomes visible, pnss_ReadData queries the send-header table and binds the result
' to the grid. RowEnter then moves the shared recordset to the entered row, stores its send ID in
' vgs_SousinNO and calls pnss_DataSet to fill the labels and show the release or delete button
' according to status. The four toolbar buttons all route through ocsc_ToolButton_Click by index,
' so Load must fill the button array before any click. Release and delete change the database
' inside transactions, then requery the list and hide the action buttons once it is empty.
Option Strict Off
Option Explicit On

Imports FTRLibrary.PCBank.FBWCommon
Imports PCBank.FBWCommon
Imports Microsoft.VisualBasic.Compatibility

Friend Class FM_IRS07
    Inherits PCBank.FBWCommon.BaseForm
#Region "変数定義"
    '--共通変数定義-----------------------------------------------------------------------------
    Const vmC_PGID As String = "FM_IRS07" '画面ID
    '-------------------------------------------------------------------------------------------
    Private vms_MeisaiFLG As Integer '明細画面戻り制御フラグ

    ''' <summary>
    ''' Holds five slots (0 to 4), but Load fills only 0 to 3. The slot index is the same number
    ''' that ocsc_ToolButton_Click dispatches on.
    ''' </summary>
    Private ocsc_ToolButton(4) As Button

    ''' <summary>
    ''' Shared by every routine in the form. pnss_DataSet and pnss_S22_Free read fields at its
    ''' current position, which RowEnter sets. Release and delete call Requery on it afterwards.
    ''' </summary>
    Dim rec_SendData As FTRLibrary.PCBank.FBWCommon.DB.Recordset '送信データ一覧用レコードセット

    ''' <summary>
    ''' One history record is reused for every delete. Its per-row fields are overwritten before
    ''' each write to the history log.
    ''' </summary>
    Dim RirekiInfo As PCBank.FBWCommon.RirekiLog.strRirekiInfo
#End Region
#Region "フォームファンクション"
    '------------------------------------------------------------------
    '機能      :       フォームロード処理
    '備考      :       NONE
    '------------------------------------------------------------------
    Private Sub FM_IRS07_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "開始")

        Dim Dim_AlignmentID As Integer
        Dim vml_I As Integer
        '------------------------------
        ' グリッドのカラムの列揃えを設定
        '------------------------------
        For vml_I = 0 To odbg_SendData.ColumnCount - 1

            Dim_AlignmentID = odbg_SendData.Columns(vml_I).DefaultCellStyle.Alignment

            odbg_SendData.Columns(vml_I).HeaderCell.Style.Alignment = Dim_AlignmentID

        Next vml_I

        ' This index mapping (0 release, 1 detail, 2 delete, 3 close) must match both the Select
        ' Case in ocsc_ToolButton_Click and the visibility changes made in pnss_DataSet and after
        ' requery.
        ocsc_ToolButton(0) = ocsc_ToolButton_0 '解放
        ocsc_ToolButton(1) = ocsc_ToolButton_1 '明細確認
        ocsc_ToolButton(2) = ocsc_ToolButton_2 '削除
        ocsc_ToolButton(3) = ocsc_ToolButton_3 '閉じる

        Call pfss_Centering(Me)

        PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "終了")

    End Sub

    ''' <summary>
    ''' フォームの表示処理
    ''' </summary>
    ''' <param name="sender">フォーム</param>
    ''' <param name="e">イベント</param>
    Private Sub FM_IRS07_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged

        PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "開始")

        '表示状態がTrue以外の場合
        If Me.Visible <> True Then
            ' Hiding the form also raises this event. Returning here means data is read only when
            ' the form becomes visible.
            PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "終了")
            Exit Sub
        End If

        ' Prevents the list from being re-read, which would replace the grid rows and the current
        ' selection.
        If vms_MeisaiFLG = 1 Then       '明細画面からの戻り時
            vms_MeisaiFLG = 0           '＝データ再読込みしない
            PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "終了")
            Exit Sub
        End If

        ' Reading on every show means changes made elsewhere while the form was hidden appear in
        ' the list.
        Call pnss_ReadData() 'データ読込

        PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "終了")

    End Sub

#End Region
#Region "生成トランザクションロジック"
    '------------------------------------------------------------------
    '機能      :       データ読込み処理
    '引数      :       なし
    '戻り値    :       なし
    '機能説明  :       送信データテーブルロード＆データセットオープン
    '備考      :       NONE
    '------------------------------------------------------------------
    Private Sub pnss_ReadData()

        Dim SQLstr As String

        PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "開始")

        SQLstr = "select 送信HEAD_ID, HEAD_ID, ファイル内容, "
        ' In Access SQL, format(date,"m") gives the month without a leading zero, and "@@"
        ' right-aligns it in two characters padded with a space. For example, March 5 becomes " 3/
        ' 5". The same applies to 振込 on the next line.
        SQLstr = SQLstr & "Format(format(作成日,""m""),""@@"") & ""/"" & Format(format(作成日,""d""),""@@"") as 作成, "
        SQLstr = SQLstr & "Format(format(取組日,""m""),""@@"") & ""/"" & Format(format(取組日,""d""),""@@"") as 振込, "
        SQLstr = SQLstr & "仕向銀行コード, 仕向支店コード, 口座番号, CSらくらく科目.内容 AS 科目, 取組日,  "
        SQLstr = SQLstr & "送信件数, 合計金額, 送信状態, CS送信状態.内容 as 状態 "

        ' The INNER JOIN drops any header whose 送信状態 has no CS送信状態 code. The LEFT JOIN keeps
        ' headers with no deposit-type match and leaves 科目 null, which pnss_DataSet turns into an
        ' empty label.
        SQLstr = SQLstr & "from ((総振らくらく送信ヘッダ "
        SQLstr = SQLstr & "INNER JOIN CS送信状態 ON 総振らくらく送信ヘッダ.送信状態 = CS送信状態.コード) "
        SQLstr = SQLstr & "LEFT JOIN CSらくらく科目 ON 総振らくらく送信ヘッダ.預金種目 = CSらくらく科目.コード)"
        ' vgs_FileNO is concatenated without quotes, so it must hold a numeric value.
        SQLstr = SQLstr & "where HEAD_ID = " & vgs_FileNO
        ' Newest 取組日 first. RowEnter sets RecordPostion equal to the grid row index, which assumes
        ' the grid keeps this same order.
        SQLstr = SQLstr & " order by 取組日 desc"

        rec_SendData = vgo_IRDB.Execute(SQLstr)
        odat_SendData.DataSource = rec_SendData.DataSource

        PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "終了")

    End Sub
#End Region
#Region "ボタンイベントプロシージャ"
    ''' <summary>
    ''' Each of the four click handlers only logs and forwards its fixed index to
    ''' ocsc_ToolButton_Click.
    ''' </summary>
    Private Sub ocsc_ToolButton_0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_ToolButton_0.Click

        PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "開始")

        Call ocsc_ToolButton_Click(0)

        PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "終了")

    End Sub
    Private Sub ocsc_ToolButton_1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_ToolButton_1.Click

        PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "開始")

        Call ocsc_ToolButton_Click(1)

        PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "終了")

    End Sub
    Private Sub ocsc_toolButton_2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_ToolButton_2.Click

        PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "開始")

        Call ocsc_ToolButton_Click(2)

        PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "終了")

    End Sub
    Private Sub ocsc_toolButton_3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_ToolButton_3.Click

        PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "開始")

        Call ocsc_ToolButton_Click(3)

        PCBank.FBWCommon.TraceLog.InfoLog(vgs_UserID, "終了")

    End Sub
    Private Sub ocsc_ToolButton_Click(ByRef vms_I As Integer)

        PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "開始")

        ' An index outside 0 to 3 falls through and does nothing.
        Select Case vms_I
            Case 0                      '解放
                Call pnss_S22_Free()

            Case 1                      '明細確認
                Call pnss_S22_Meisai()


            Case 2                      '削除
                Call pnss_S22_Del()

            Case 3                      '閉じる
                ' Dispose follows Close, so this form instance cannot be shown again afterwards.
                Me.Close()
                Me.Dispose()

        End Select

        PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "終了")

    End Sub

    ''' <summary>
    ''' 口座情報オープン処理
    ''' </summary>
    Private Sub pnss_DataSet()

        PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "開始")

        Dim SQLstr As String
        Dim rec As FTRLibrary.PCBank.FBWCommon.DB.Recordset

        SQLstr = "select 仕向支店コード, 仕向支店名カナ, 口座番号, "
        SQLstr = SQLstr & "依頼人名カナ, 依頼人コード, CSらくらく科目.内容 AS 科目 "
        SQLstr = SQLstr & "from 総振らくらく送信ヘッダ "
        SQLstr = SQLstr & "LEFT JOIN CSらくらく科目 ON 総振らくらく送信ヘッダ.預金種目 = CSらくらく科目.コード "
        ' Uses the recordset's current row, which RowEnter has just moved to the entered grid row.
        ' The labels therefore describe that row.
        SQLstr = SQLstr & "where 送信HEAD_ID = " & rec_SendData.Fields("送信HEAD_ID").Value

        rec = vgo_IRDB.Execute(SQLstr)

        olbl_BranchCD.Text = rec.Fields("仕向支店コード").Value
        olbl_BranchName.Text = rec.Fields("仕向支店名カナ").Value
        olbl_Kamoku.Text = IIf(IsDBNull(rec.Fields("科目").Value), "", rec.Fields("科目").Value)
        olbl_KouzaNo.Text = VB6.Format(rec.Fields("口座番号").Value, "")
        ' Name, requester code and 科目 may be DBNull and are shown as empty. The other fields are
        ' assigned as read.
        olbl_IraiName.Text = IIf(IsDBNull(rec.Fields("依頼人名カナ").Value), "", rec.Fields("依頼人名カナ").Value)
        olbl_KaisyaCD.Text = IIf(IsDBNull(rec.Fields("依頼人コード").Value), "", rec.Fields("依頼人コード").Value)
        ' Only the first returned row is read. The recordset is closed at once because nothing
        ' else uses it.
        rec.Close()

        ' Statuses 1 and 2 allow release but not delete, and status 3 allows delete but not
        ' release. Any other value leaves both buttons as the previous row set them.
        Select Case rec_SendData.Fields("送信状態").Value
            Case 1                                                  'データ変換中
                ocsc_ToolButton(2).Visible = False
                ocsc_ToolButton(0).Visible = True
            Case 2                                                  '送信可
                ocsc_ToolButton(2).Visible = False
                ocsc_ToolButton(0).Visible = True
            Case 3                                                  '送信済
                ocsc_ToolButton(2).Visible = True
                ocsc_ToolButton(0).Visible = False
        End Select

        PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "終了")

    End Sub

    ''' <summary>
    ''' 削除処理
    ''' </summary>
    Private Sub pnss_S22_Del()

        PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "開始")

        Dim SQLstr As String
        Dim vms_S As Integer
        Dim vms_Ans As Integer
        Dim vms_Enrty As String, vms_Head As String, vms_Data As String

        '----------------------------------------------------------------
        '履歴ログ用配列クリア
        '----------------------------------------------------------------

        With RirekiInfo
            ' These fields are set before validation. The per-row values are filled inside the
            ' loop below.
            .UseDateTime = Now              '利用日時
            .UserID = vgs_UserID            'ユーザーID
            .ProgramID = vmC_PGID           'プログラムID
            .OperateID = "230"              '操作ID

        End With

        '----------------------------------------------------------------
        ' 選択されていない場合              
        '----------------------------------------------------------------
        If odbg_SendData.SelectedRows.Count = 0 Then
            ' Together with the next check, only exactly one selected row gets past this point. As
            ' a result, the delete loop below runs once.
            Call pfss_ErrMsg(7287)       '対象が選択されていません。

            PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "終了")
            Exit Sub
        End If

        '----------------------------------------------------------------
        ' 複数選択された場合                
        '----------------------------------------------------------------
        If odbg_SendData.SelectedRows.Count > 1 Then
            Call pfss_ErrMsg(7018)       '1件のみ選択して下さい

            PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "終了")
            Exit Sub
        End If

        '----------------------------------------------------------------
        '選択状態にする                    
        '----------------------------------------------------------------
        If odbg_SendData.CurrentRow.Selected = False Then

            '選択行インデックスを逆に格納するためのリストの生成
            Dim ObjIndexList As New List(Of Integer)

            '選択行を逆に格納
            With odbg_SendData.SelectedRows
                For i As Integer = .Count - 1 To 0 Step -1
                    ObjIndexList.Add(.Item(i).Index)
                Next
                odbg_SendData.CurrentCell = .Item(0).Cells(0)
            End With

            '選択行インデックスから通常点滅色を消す
            With ObjIndexList
                For Each Index As Integer In ObjIndexList
                    odbg_SendData.Rows.Item(Index).Selected = True
                Next
            End With
        End If

        '----------------------------------------------------------------
        ' 選択されている場合                  
        ' 一覧画面で表示されている送信データの
        ' 削除確認メッセージを表示する        
        '----------------------------------------------------------------
        Call odbg_SendData.Focus()
        ' Lets the focus and selection changes repaint before the modal confirmation box blocks
        ' the form.
        System.Windows.Forms.Application.DoEvents()

        ' The selected-row count is passed into the message text. Only a Yes answer proceeds to
        ' delete.
        vms_Ans = MessageService.DispMsg(4054, _
                          odbg_SendData.SelectedRows.Count)      '選択されているデータを削除しますか はい(Y)いいえ(N) 

        If vms_Ans = vbYes Then
            '----------------------------------------------------------------
            '「はい」がクリックされた場合       
            '複数件の削除…参照(3)          
            '削除対象の振込日、件数、金額保存  
            '----------------------------------------------------------------
            Try

                For vms_S = 0 To odbg_SendData.SelectedRows.Count - 1
                    ' A transaction is opened per row, so each row commits on its own. A failure
                    ' rolls back only the row being processed.
                    Call vgo_IRDB.BeginTrans()

                    With RirekiInfo
                        .FurikomiDate = CDate(odbg_SendData.SelectedRows(vms_S).Cells("振込日").Value)   '取組日
                        .TotalCount = CInt(odbg_SendData.SelectedRows(vms_S).Cells("送信件数").Value)   '送信件数
                        .TotalValue = CDec(odbg_SendData.SelectedRows(vms_S).Cells("合計金額").Value)   '合計金額
                        ' Joins bank code, branch code, 科目, account number and requester code with
                        ' commas. The requester code comes from the label that pnss_DataSet filled
                        ' for the entered row.
                        .OtherInfo = odbg_SendData.SelectedRows(vms_S).Cells("仕向銀行コード").Value & "," _
                             & odbg_SendData.SelectedRows(vms_S).Cells("仕向支店コード").Value & "," _
                             & odbg_SendData.SelectedRows(vms_S).Cells("科目").Value & "," _
                             & CInt(odbg_SendData.SelectedRows(vms_S).Cells("口座番号").Value).ToString & "," _
                             & olbl_KaisyaCD.Text
                    End With
                    '----------------------------------------------------------------
                    '該当行（送信ヘッダー、計数情報）を
                    'すべて削除する      
                    '----------------------------------------------------------------
                    '送信ヘッダーの削除
                    vgs_SerialNO = CInt(odbg_SendData.SelectedRows(vms_S).Cells("送信HEAD_ID").Value)
                    ' The header and its detail rows are both deleted inside the same transaction.
                    ' Both are keyed by the same 送信HEAD_ID.
                    SQLstr = "delete * from 総振らくらく送信ヘッダ where 送信HEAD_ID = " & CStr(vgs_SerialNO)
                    Call pnss_DBExecIR(SQLstr)
                    '計数情報の削除
                    SQLstr = "delete * from 総振らくらくデータ where 送信HEAD_ID = " & CStr(vgs_SerialNO)
                    Call pnss_DBExecIR(SQLstr)

                    Call vgo_IRDB.CommitTrans()

                    ' Result "0" is logged only after the commit. The Catch block logs "9" before
                    ' rolling back.
                    RirekiInfo.ResultID = "0"
                    Call RirekiLog.pfss_RirekiJoho(RirekiInfo)
                Next

            Catch ex As Exception
                PCBank.FBWCommon.TraceLog.ErrorLog(vgs_UserID, ex)
                ' With no argument, ErrorToString shows the description of the error just caught.
                MsgBox(ErrorToString())

                RirekiInfo.ResultID = "9"
                Call RirekiLog.pfss_RirekiJoho(RirekiInfo)

                Call vgo_IRDB.RollbackTrans()
                PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "終了")
                Exit Sub

            End Try

        End If

        ' This runs even when the user answered No, so the list is refreshed either way.
        rec_SendData.Requery()
        '----事後処理：対象レコードが無くなった場合の制御----------------------------------
        If rec_SendData.RecordCount = 0 Then '一覧が無くなった場合
            ocsc_ToolButton(0).Visible = False              '解放ボタンを未使用にする
            ocsc_ToolButton(1).Visible = False              '明細ボタンを未使用にする
            ocsc_ToolButton(2).Visible = False              '削除ボタンを未使用にする
            ocsc_ToolButton(3).Focus()                      '閉じるボタンにフォーカスを移動
        End If

        PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "終了")

    End Sub

    ''' <summary>
    ''' 明細処理
    ''' </summary>
    Private Sub pnss_S22_Meisai()

        PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "開始")

        '---------------------------------------------------------------- 
        '対象未選択エラー                  
        ' （送信データ一覧が１件もない場合           
        '----------------------------------------------------------------
        If odbg_SendData.SelectedRows.Count = 0 Then
            Call pfss_ErrMsg(7287)           '対象が選択されていません。

            PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "終了")
            Exit Sub
        End If
        '----------------------------------------------------------------
        ' 複数選択された場合                
        '----------------------------------------------------------------
        If odbg_SendData.SelectedRows.Count > 1 Then
            Call pfss_ErrMsg(7018)       '1件のみ選択して下さい

            PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "終了")
            Exit Sub
        End If

        '----------------------------------------------------------------
        '送信支払データ一覧表示              
        '----------------------------------------------------------------
        vms_MeisaiFLG = 1
        FM_IRS08.ShowDialog()
        vms_MeisaiFLG = 0

        PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "終了")

    End Sub
    '----------------------------------------------------------------------
    '機      能  :   解放処理
    '----------------------------------------------------------------------
    Private Sub pnss_S22_Free()

        PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "開始")

        Dim SQLstr As String
        Dim vms_Ans As Integer

        '----------------------------------------------------------------
        ' 選択されていない場合              
        '----------------------------------------------------------------
        If odbg_SendData.SelectedRows.Count = 0 Then
            Call pfss_ErrMsg(7287)       '対象が選択されていません。

            PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "終了")
            Exit Sub
        End If

        '----------------------------------------------------------------
        ' 複数選択された場合                
        '----------------------------------------------------------------
        If odbg_SendData.SelectedRows.Count > 1 Then
            Call pfss_ErrMsg(7018)       '1件のみ選択して下さい

            PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "終了")
            Exit Sub
        End If

        '----------------------------------------------------------------
        '選択状態にする                    
        '----------------------------------------------------------------
        If odbg_SendData.CurrentRow.Selected = False Then

            '選択行インデックスを逆に格納するためのリストの生成
            Dim ObjIndexList As New List(Of Integer)

            '選択行を逆に格納
            With odbg_SendData.SelectedRows
                ' Same reselection as in the delete routine: save indexes, move the current cell,
                ' then reselect the saved rows.
                For i As Integer = .Count - 1 To 0 Step -1
                    ObjIndexList.Add(.Item(i).Index)
                Next
                odbg_SendData.CurrentCell = .Item(0).Cells(0)
            End With

            '選択行インデックスから通常点滅色を消す
            With ObjIndexList
                For Each Index As Integer In ObjIndexList
                    odbg_SendData.Rows.Item(Index).Selected = True
                Next
            End With
        End If

        '----------------------------------------------------------------
        '送信データの状態をチェックし（送信可の場合）       
        '鍵マスターに対して問い合わせを行い利用可能ならば次へ対象外ならＥＸＩＴ
        '----------------------------------------------------------------
        If rec_SendData.Fields("状態").Value = "送信可" Then
            Call pfss_KanriKey_Check()           '鍵マスター問合せ
            ' Release continues only when the key dialog's ButtonResult is 1. Any other result
            ' ends the routine with no change.
            If FMZ_0012.Instance.ButtonResult <> 1 Then
                PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "終了")
                Exit Sub
            End If
        End If

        '----------------------------------------------------------------
        ' 選択されている場合                  
        ' 一覧画面で表示されている送信データの
        ' 解放確認メッセージを表示する        
        '----------------------------------------------------------------
        Call odbg_SendData.Focus()
        System.Windows.Forms.Application.DoEvents()

        vms_Ans = MessageService.DispMsg(4053, odbg_SendData.SelectedRows.Count) '選択されているデータを解放しますか はい(Y)いいえ(N) 

        If vms_Ans = vbYes Then
            Try
                ' Unlike delete, one transaction covers every selected row, so they commit or roll
                ' back together.
                Call vgo_IRDB.BeginTrans()

                Dim DGrow As DataGridViewRow
                For Each DGrow In odbg_SendData.SelectedRows
                    vgs_SerialNO = CInt(DGrow.Cells("送信HEAD_ID").Value)
                    ' Release removes only the header. The data rows are kept but reset to status
                    ' 0 with send ID 0, so they no longer belong to any batch.
                    SQLstr = "delete * from 総振らくらく送信ヘッダ where 送信HEAD_ID = " & vgs_SerialNO
                    Call pnss_DBExecIR(SQLstr)

                    SQLstr = "UPDATE 総振らくらくデータ " & _
                                "SET 送信状態 = 0, 送信HEAD_ID = 0 " & _
                                    "WHERE 送信HEAD_ID = " & vgs_SerialNO
                    Call pnss_DBExecIR(SQLstr)

                Next

                Call vgo_IRDB.CommitTrans()

            Catch e As Exception
                PCBank.FBWCommon.TraceLog.ErrorLog(vgs_UserID, e)
                MsgBox(ErrorToString())
                Call vgo_IRDB.RollbackTrans()
                PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "終了")
                Exit Sub

            End Try
        End If

        rec_SendData.Requery()
        '----事後処理：対象レコードが無くなった場合の制御----------------------------------
        If rec_SendData.RecordCount = 0 Then '一覧が無くなった場合
            ocsc_ToolButton(0).Visible = False              '解放ボタンを未使用にする
            ocsc_ToolButton(1).Visible = False              '明細ボタンを未使用にする
            ocsc_ToolButton(2).Visible = False              '削除ボタンを未使用にする
            ocsc_ToolButton(3).Focus()                      '閉じるボタンにフォーカスを移動
        End If

        PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "終了")

    End Sub

#End Region
#Region "イベントハンドラ"
    ''' <summary>
    ''' A right click selects the row under the pointer, and a left click adds nothing here. Header
    ''' clicks have RowIndex -1 and are ignored.
    ''' </summary>
    Private Sub odbg_SendData_CellMouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles odbg_SendData.CellMouseDown
        PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "開始")

        '--------------------------------------
        '送信データ一覧グリッドでの右ボタンクリックで選択行の変更
        '--------------------------------------
        Select Case e.Button
            Case Windows.Forms.MouseButtons.Left
            Case Windows.Forms.MouseButtons.Right
                If e.RowIndex >= 0 Then
                    odbg_SendData.Rows.Item(e.RowIndex).Selected = True
                End If
        End Select

        PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "終了")
    End Sub

    '------------------------------------------------------------------
    '機能      :       データグリッド選択処理
    '備考      :       データグリッドの選択行を変更した際に発生するイベント
    '------------------------------------------------------------------
    Private Sub odbg_SendData_RowEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles odbg_SendData.RowEnter

        PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "開始")

        ' An empty recordset has no position to move to, so nothing is done.
        If rec_SendData.RecordCount = 0 Then        'レコードがない場合は処理しない
        Else
            odbg_SendData.Rows.Item(e.RowIndex).Selected = True
            ' Keeps the recordset position equal to the grid row index. pnss_DataSet and the
            ' release status check both read from this position.
            rec_SendData.RecordPostion = e.RowIndex
            vgs_SousinNO = CInt(odbg_SendData.Rows(e.RowIndex).Cells("送信HEAD_ID").Value)
            ' Refreshes the account labels and release/delete visibility for every row entered.
            Call pnss_DataSet() '口座情報表示
        End If

        PCBank.FBWCommon.TraceLog.DebugLog(vgs_UserID, "終了")

    End Sub

#End Region
End Class
