' Shows the details of one transfer send header, picked by the ID held in cdz_IRM.vgs_SousinNO,
' and lets the user leave by hiding the form. Each time the form becomes visible, it queries the
' header joined to its deposit-type name, binds the result to the grid, and copies fields into
' labels. Null fields become empty text. Closing only hides the form, so the next Show runs the
' query again with whatever ID is current.
Imports FTRLibrary.PCBank
Imports PCBank.FBWCommon.TraceLog
Imports FTRLibrary.PCBank.FBWCommon
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

Friend Class FM_IRS11
	Inherits PCBank.FBWCommon.BaseForm
	'''=========================================================================
	'''<summary>フォームロード時初期設定処理</summary>
	'''=========================================================================
    Private Sub FM_IRS11_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        InfoLog(cdz_Common.vgs_UserID, "開始")

        ' Centering happens once at load, because later displays reuse the same hidden instance.
        pfss_Centering(Me)

        InfoLog(cdz_Common.vgs_UserID, "終了")

    End Sub
	'''=========================================================================
	'''<summary>画面を閉じる</summary>
	'''=========================================================================
    Private Sub pnss_S41_Return()

        DebugLog(cdz_Common.vgs_UserID, "開始")

        ' Hiding instead of closing keeps the instance for reuse; the hide raises VisibleChanged
        ' with Visible False, which leaves at once without querying.
        Me.Hide()

        DebugLog(cdz_Common.vgs_UserID, "終了")

    End Sub
	'''=========================================================================
	'''<summary>閉じるボタン処理</summary>
	'''=========================================================================
    Private Sub ocsc_ToolButton_0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_ToolButton_0.Click

        InfoLog(cdz_Common.vgs_UserID, "開始")

        Dim Index As Integer = 0

        ' Routes through the shared handler with index 0, which maps to the return action.
        Call ocsc_ToolButton_Click(Index)

        InfoLog(cdz_Common.vgs_UserID, "終了")

    End Sub
	'''=========================================================================
	'''<summary>閉じるボタン処理</summary>
	'''=========================================================================
    Private Sub ocsc_ToolButton_Click(ByRef Index As Integer)

        DebugLog(cdz_Common.vgs_UserID, "開始")

        ' Only index 0 is handled; any other index does nothing between the two log calls.
        Select Case Index

            Case 0
                '戻る
                Call pnss_S41_Return()

        End Select

        DebugLog(cdz_Common.vgs_UserID, "終了")

    End Sub
    '''=========================================================================
    '''<summary>
    ''' ビジブルチェンジ時処理
    '''</summary>
    '''=========================================================================
    Private Sub FM_IRS11_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged

        Call InfoLog(cdz_Common.vgs_UserID, "開始")

        ' Hiding also raises this event, so the query runs only when the form is being shown.
        If Me.Visible = False Then

            Call InfoLog(cdz_Common.vgs_UserID, "終了")
            Exit Sub

        End If

        Dim vll_RecResult As FTRLibrary.PCBank.FBWCommon.DB.Recordset '取得結果用レコードセット

        Dim vls_SQL As String


        vls_SQL = "SELECT 送信HEAD_ID, 仕向銀行コード, 仕向銀行名カナ, 仕向支店コード, 仕向支店名カナ, "
        vls_SQL = vls_SQL & "CSらくらく科目.内容 AS 科目, 口座番号, 依頼人名カナ, 依頼人コード, ファイル内容, "
        ' The database's Format with "@@" pads month and day to two characters from the right with
        ' spaces, so 5 March becomes " 3/ 5".
        vls_SQL = vls_SQL & "Format(Format([取組日],""m""),""@@"") & ""/"" & Format(Format([取組日],""d""),""@@"") AS 振込, "
        vls_SQL = vls_SQL & "送信件数, 合計金額, 作成日 "
        vls_SQL = vls_SQL & "from 総振らくらく送信ヘッダ "
        vls_SQL = vls_SQL & "INNER JOIN CSらくらく科目 ON 総振らくらく送信ヘッダ.預金種目 = CSらくらく科目.コード "
        ' Val turns the stored ID text into a number before it is added to the SQL, so "12abc"
        ' gives 12 and text with no leading digits gives 0.
        vls_SQL = vls_SQL & "where 送信HEAD_ID = " & Val(cdz_IRM.vgs_SousinNO)

        vll_RecResult = cdz_IRM.vgo_IRDB.Execute(vls_SQL)

        ' The grid and the labels below read the same recordset, so they show the same header row.
        odat_Syousai_S41.DataSource = vll_RecResult.DataSource

        With vll_RecResult

            ' "m" and "d" give month and day without leading zeros, so 2 July gives "7" and "2".
            ' This field has no null check, unlike the others.
            Me.olbl_SakuseiM.Text = VB6.Format(.Fields("作成日").Value, "m")
            Me.olbl_SakuseiD.Text = VB6.Format(.Fields("作成日").Value, "d")

            ' Each field below follows the same pattern: a DB null becomes an empty label, so a
            ' value from an earlier display is never left on screen.
            If Not IsDBNull(.Fields("ファイル内容").Value) Then
                Me.olbl_FurikomiNaiyo.Text = .Fields("ファイル内容").Value
            Else
                Me.olbl_FurikomiNaiyo.Text = ""
            End If

            If Not IsDBNull(.Fields("仕向銀行名カナ").Value) Then
                Me.olbl_BankKJ.Text = .Fields("仕向銀行名カナ").Value
            Else
                Me.olbl_BankKJ.Text = ""
            End If

            If Not IsDBNull(.Fields("仕向銀行コード").Value) Then
                Me.olbl_BankCD.Text = .Fields("仕向銀行コード").Value
            Else
                Me.olbl_BankCD.Text = ""
            End If

            If Not IsDBNull(.Fields("科目").Value) Then
                Me.olbl_Kamoku.Text = .Fields("科目").Value
            Else
                Me.olbl_Kamoku.Text = ""
            End If

            If Not IsDBNull(.Fields("仕向支店名カナ").Value) Then
                Me.olbl_BranchKJ.Text = .Fields("仕向支店名カナ").Value
            Else
                Me.olbl_BranchKJ.Text = ""
            End If

            If Not IsDBNull(.Fields("仕向支店コード").Value) Then
                Me.olbl_BranchCD.Text = .Fields("仕向支店コード").Value
            Else
                Me.olbl_BranchCD.Text = ""
            End If

            If Not IsDBNull(.Fields("口座番号").Value) Then
                ' Val drops leading zeros, so account "0012345" shows as 12345.
                Me.olbl_OutKozaNo.Text = Val(.Fields("口座番号").Value)
            Else
                Me.olbl_OutKozaNo.Text = ""
            End If

            If Not IsDBNull(.Fields("依頼人名カナ").Value) Then
                Me.olbl_IraiKJ.Text = .Fields("依頼人名カナ").Value
            Else
                Me.olbl_IraiKJ.Text = ""
            End If

            If Not IsDBNull(.Fields("振込").Value) Then
                Me.olbl_Furikomibi.Text = .Fields("振込").Value
            Else
                Me.olbl_Furikomibi.Text = ""
            End If

            If Not IsDBNull(.Fields("依頼人コード").Value) Then
                Me.olbl_CompanyCD.Text = .Fields("依頼人コード").Value
            Else
                Me.olbl_CompanyCD.Text = ""
            End If

            If Not IsDBNull(.Fields("送信件数").Value) Then
                ' "#,##0" adds thousands separators and keeps at least one digit, so 1234567 shows
                ' as "1,234,567" and 0 shows as "0".
                Me.olbl_SoushinKensu.Text = VB6.Format(.Fields("送信件数").Value, "#,##0")
            Else
                Me.olbl_SoushinKensu.Text = ""
            End If

            If Not IsDBNull(.Fields("合計金額").Value) Then
                Me.olbl_FurikomiGaku.Text = VB6.Format(.Fields("合計金額").Value, "#,##0")
            Else
                Me.olbl_FurikomiGaku.Text = ""
            End If

        End With

        Call InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub
End Class
