' Shows per-company transfer details in a grid and builds a fixed-width receive-acceptance report
' record from the shared current-record data and summed approval totals. Entering a grid row
' repositions vmo_Meisai and fills the date labels, and a cell change fills the company and
' account labels. pnfs_SetHokoku3 reads cdz_GRM.vgu_GouIch and olbl_KaisyaCd.Text, gets approved
' and unapproved counts and amounts from pnss_SumSyonin3, pads every field, and hands the record
' to cdz_GRM.pffs_CngAnsyo. The navigation buttons call pnss_End3 before hiding this form and
' showing another.
Option Strict Off
Option Explicit On

Imports PCBank.FBWCommon.DB
Imports PCBank.FBWCommon

Imports PCBank.FBWCommon.LibIRK

Imports FTRLibrary.PCBank.FBWCommon.DB
Imports Microsoft.VisualBasic.Compatibility

Partial Friend Class FM_IRM10
    Inherits Global.PCBank.FBWCommon.BaseForm

#Region "Windows フォーム デザイナで生成されたコード "

#End Region

    'DB

    '---------------------------------------------------------------------
    '機能      : 表示するボタンイベント処理
    '           : 非振込依頼分受信可否設定
    '
    '返り値    : なし
    '
    '機能説明  : 
    '
    '備考      : 
    '---------------------------------------------------------------------
    Public Function pnfs_SetHokoku3() As Boolean
        'ログ
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        ' vvu_Hokoku is filled field by field below, and each text field is forced to an exact
        ' byte width before the record is written.
        Dim vvu_Hokoku As cdz_GRM.HOKOKU_HOST   '受信可/否報告
        Dim vvs_SosinBi As String       'データ伝送日
        Dim vvs_FuriBi As String        '振込指定日
        Dim vvu_SumSyonin As cdz_GRM.SUM_SYONIN    '承認未承認件数
        Dim vvi_KenSu As Integer
        Dim vvl_Kin As Decimal

        'ローカル変数の初期化
        With cdz_GRM.vgu_GouIch
            ' Each date string is the year, "年", then the stored month-day text. The same strings
            ' are the query keys and are reformatted to yyyymmdd further down, so they must parse
            ' as dates.
            vvs_FuriBi = .FuriSiteiNen & "年" & .FuriSiteiBi
            vvs_SosinBi = .SosinNen & "年" & .SosinBi
        End With

        'KEY情報設定
        vvu_SumSyonin.ItakuCd = olbl_KaisyaCd.Text
        ' pnss_SumSyonin3 filters on these keys only when the calling form is FM_IRM09.
        vvu_SumSyonin.FuriSiteiBi = vvs_FuriBi
        vvu_SumSyonin.SosinBi = vvs_SosinBi

        '承認未承認件数を取得（表示するボタンが押されたので再表示）
        pnss_SumSyonin3(vvu_SumSyonin)

        ' The total count and amount are approved plus unapproved. For example, 3 approved and 2
        ' unapproved give a count of 5.
        With cdz_GRM.vgu_GouIch
            '件数
            vvi_KenSu = vvu_SumSyonin.SumiKen + vvu_SumSyonin.MisumiKen
            '金額
            vvl_Kin = vvu_SumSyonin.SumiKin + vvu_SumSyonin.MisumiKin
        End With

        'KEY部
        vvu_Hokoku.DataKu = "1"
        ' These key constants are written into the record unchanged.
        vvu_Hokoku.SoDataSyu = "21"
        vvu_Hokoku.CodeKu = "0"
        ' Appending spaces and taking the left bytes pads short values and cuts long ones to the
        ' byte width. A code "12345" becomes "12345" plus five spaces for 10 bytes, and
        ' double-byte characters count as two bytes.
        vvu_Hokoku.ItakuCode = AnsiUtils.AnsiLeftB(olbl_KaisyaCd.Text & Space(10), 10)
        ' VB6.Format parses the "年"-joined string as a date and emits eight digits.
        vvu_Hokoku.FuriSiteiBi = VB6.Format(vvs_FuriBi, "yyyymmdd")
        vvu_Hokoku.DataTenBi = VB6.Format(vvs_SosinBi, "yyyymmdd")

        'メンバー設定
        vvu_Hokoku.IraiMei = AnsiUtils.AnsiLeftB(cdz_GRM.vgu_GouIch.Irainin & Space(40), 40)
        vvu_Hokoku.GinkoCode = AnsiUtils.AnsiLeftB(cdz_GRM.vgu_GouIch.KouGinCd & Space(4), 4)
        vvu_Hokoku.GinkoName = AnsiUtils.AnsiLeftB(cdz_GRM.vgu_GouIch.KouGin & Space(15), 15)
        vvu_Hokoku.SitenCode = AnsiUtils.AnsiLeftB(cdz_GRM.vgu_GouIch.SitenCd & Space(4), 4)
        vvu_Hokoku.SitenName = AnsiUtils.AnsiLeftB(cdz_GRM.vgu_GouIch.Siten & Space(15), 15)
        vvu_Hokoku.YokinSyu = AnsiUtils.AnsiLeftB(cdz_GRM.vgu_GouIch.Yokin & Space(1), 1)
        vvu_Hokoku.KozaNo = AnsiUtils.AnsiLeftB(cdz_GRM.vgu_GouIch.KozaNo & Space(8), 8)
        ' Prefixing zeros and keeping the rightmost bytes right-aligns the number. A count of 42
        ' becomes "0000042", and a value longer than seven digits loses its leading digits.
        vvu_Hokoku.GoukeiKen = AnsiUtils.AnsiRightB(New String("0"c, 7) & vvi_KenSu, 7)
        vvu_Hokoku.GoukeiKin = AnsiUtils.AnsiRightB(New String("0"c, 15) & vvl_Kin, 15)
        ' The approved (Sumi) totals go into the Sude fields and the unapproved (Misumi) totals
        ' into the Tuika fields.
        vvu_Hokoku.SudeGoukeiKen = AnsiUtils.AnsiRightB(New String("0"c, 7) & vvu_SumSyonin.SumiKen, 7)
        vvu_Hokoku.SudeGoukeiKin = AnsiUtils.AnsiRightB(New String("0"c, 15) & vvu_SumSyonin.SumiKin, 15)
        vvu_Hokoku.TuikaGoukeiKen = AnsiUtils.AnsiRightB(New String("0"c, 7) & vvu_SumSyonin.MisumiKen, 7)
        vvu_Hokoku.TuikaGoukeiKin = AnsiUtils.AnsiRightB(New String("0"c, 15) & vvu_SumSyonin.MisumiKin, 15)
        ' The remaining fields are blank-filled to their fixed widths so the record length stays
        ' constant.
        vvu_Hokoku.HokokuJo = Space(1)
        vvu_Hokoku.OldAnsyu = Space(6)
        vvu_Hokoku.NewAnsyo = Space(6)
        vvu_Hokoku.Dumy = Space(4)

        ' The result is whatever pffs_CngAnsyo returns for this record and the path built from
        ' vgs_Path and "FSEND".
        pnfs_SetHokoku3 = cdz_GRM.pffs_CngAnsyo(vvu_Hokoku, cdz_Common.vgs_Path & "FSEND")
        'ログ
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Function

    '---------------------------------------------------------------------
    '機能      : 承認未承認件数を取得
    '
    '返り値    : なし
    '
    '機能説明  : 
    '
    '備考      : 
    '---------------------------------------------------------------------
    Private Sub pnss_SumSyonin3(ByRef vvu_SumSyonin As cdz_GRM.SUM_SYONIN)
        'ログ
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        '変数の初期化
        vvu_SumSyonin.SumiKen = 0
        ' Zeroing first means a status with no rows in the table reports 0 instead of keeping the
        ' caller's earlier values.
        vvu_SumSyonin.SumiKin = 0
        vvu_SumSyonin.MisumiKen = 0
        vvu_SumSyonin.MisumiKin = 0

        Dim vvd_Record As Global.FTRLibrary.PCBank.FBWCommon.DB.Recordset
        Dim vvs_SQL As String

        'SELECT文の作成
        If (cdz_GRM.vgu_GouMei.CallForm = "FM_IRM09") Then
            ' When called from FM_IRM09, the sums are limited to one company code and both dates.
            ' Single quotes in the code are doubled, and the dates go through DateValue into
            ' #mm/dd/yyyy# literals, which raises an error if a string is not a date.
            vvs_SQL = "SELECT DISTINCTROW "
            vvs_SQL = vvs_SQL & "合計報告TBL.報告状況, "
            vvs_SQL = vvs_SQL & "Sum(合計報告TBL.合計報告件数) AS 合計報告件数の合計, "
            vvs_SQL = vvs_SQL & "Sum(合計報告TBL.合計報告金額) AS 合計報告金額の合計 "
            vvs_SQL = vvs_SQL & "FROM 合計報告TBL "
            vvs_SQL = vvs_SQL & "WHERE (((合計報告TBL.委託者コード)='" & Replace(vvu_SumSyonin.ItakuCd, "'", "''") & "') AND "
            vvs_SQL = vvs_SQL & "((合計報告TBL.データ日付)=#" & VB6.Format(DateValue(vvu_SumSyonin.FuriSiteiBi), "mm/dd/yyyy") & "#) AND "
            vvs_SQL = vvs_SQL & "((合計報告TBL.データ伝送日)=#" & VB6.Format(DateValue(vvu_SumSyonin.SosinBi), "mm/dd/yyyy") & "#)) "
            vvs_SQL = vvs_SQL & "GROUP BY 合計報告TBL.報告状況 "
            vvs_SQL = vvs_SQL & "ORDER BY 合計報告TBL.報告状況;"

            vvd_Record = cdz_Common.vgo_DB.Execute(vvs_SQL)
        Else
            ' From any other caller, the whole table is summed per status with no filter.
            vvs_SQL = "SELECT DISTINCTROW "
            vvs_SQL = vvs_SQL & "合計報告TBL.報告状況, "
            vvs_SQL = vvs_SQL & "Sum(合計報告TBL.合計報告件数) AS 合計報告件数の合計, "
            vvs_SQL = vvs_SQL & "Sum(合計報告TBL.合計報告金額) AS 合計報告金額の合計 "
            vvs_SQL = vvs_SQL & "FROM 合計報告TBL "
            vvs_SQL = vvs_SQL & "GROUP BY 合計報告TBL.報告状況 "
            vvs_SQL = vvs_SQL & "ORDER BY 合計報告TBL.報告状況;"

            vvd_Record = cdz_Common.vgo_DB.Execute(vvs_SQL)
        End If

        '該当レコードまでループ
        With vvd_Record
            ' GROUP BY gives one row per 報告状況. Status 0 fills the unapproved totals, status 1
            ' fills the approved totals, and any other status is ignored.
            Do While .EOF = False
                Select Case .Fields("報告状況").Value
                    Case 0
                        vvu_SumSyonin.MisumiKen = .Fields("合計報告件数の合計").Value
                        vvu_SumSyonin.MisumiKin = .Fields("合計報告金額の合計").Value
                    Case 1
                        vvu_SumSyonin.SumiKen = .Fields("合計報告件数の合計").Value
                        vvu_SumSyonin.SumiKin = .Fields("合計報告金額の合計").Value
                    Case Else
                        'ありえない
                End Select
                .MoveNext()
            Loop
            ' The recordset is closed once every group has been read.
            .Close()
        End With

        vvd_Record = Nothing

        'ログ
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    ''' <summary>
    ''' Copies the current row's cells into the labels and writes an empty string for DBNull. It
    ''' returns at once when no row is current, such as while the grid is empty.
    ''' </summary>
    Private Sub odbg_Meisai_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles odbg_Meisai.CurrentCellChanged
        'ログ
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        If odbg_Meisai.CurrentRow Is Nothing Then
            Exit Sub
        End If

        '会社コード
        If Not IsDBNull(odbg_Meisai.CurrentRow.Cells("会社コード").Value) Then
            ' This label later serves as the company key in pnfs_SetHokoku3.
            olbl_KaisyaCd.Text = odbg_Meisai.CurrentRow.Cells("会社コード").Value
        Else
            olbl_KaisyaCd.Text = ""
        End If
        '依頼人名
        If Not IsDBNull(odbg_Meisai.CurrentRow.Cells("振込依頼人名").Value) Then
            olbl_IraiNin.Text = odbg_Meisai.CurrentRow.Cells("振込依頼人名").Value
        Else
            olbl_IraiNin.Text = ""
        End If
        '銀行名称
        If Not IsDBNull(odbg_Meisai.CurrentRow.Cells("銀行名").Value) Then
            olbl_KouGin.Text = odbg_Meisai.CurrentRow.Cells("銀行名").Value
        Else
            olbl_KouGin.Text = ""
        End If
        '支店名称
        If Not IsDBNull(odbg_Meisai.CurrentRow.Cells("支店名").Value) Then
            olbl_Siten.Text = odbg_Meisai.CurrentRow.Cells("支店名").Value
        Else
            olbl_Siten.Text = ""
        End If
        '口座番号
        If Not IsDBNull(odbg_Meisai.CurrentRow.Cells("口座番号2").Value) Then
            olbl_KozaNo.Text = odbg_Meisai.CurrentRow.Cells("口座番号2").Value
        Else
            olbl_KozaNo.Text = ""
        End If
        '預金種目
        If Not IsDBNull(odbg_Meisai.CurrentRow.Cells("預金種目").Value) Then
            olbl_Yokin.Text = odbg_Meisai.CurrentRow.Cells("預金種目").Value
        Else
            olbl_Yokin.Text = ""
        End If

        'ログ
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")

    End Sub

    ''' <summary>
    ''' Moves vmo_Meisai to the same index as the grid row so its Fields read that record, which
    ''' relies on the grid rows being in recordset order. Format "m" and "d" give the month and day
    ''' without leading zeros.
    ''' </summary>
    Private Sub odbg_Meisai_RowEnter(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles odbg_Meisai.RowEnter
        'ログ
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        '行選択
        odbg_Meisai.Rows(e.RowIndex).Selected = True
        '現在位置へ設定
        vmo_Meisai.RecordPostion = e.RowIndex

        '送信月
        olbl_SosinTuki.Text = VB6.Format(vmo_Meisai.Fields("送信年").Value & "年" & vmo_Meisai.Fields("送信日").Value, "m")
        '送信日
        olbl_SosinBi.Text = VB6.Format(vmo_Meisai.Fields("送信年").Value & "年" & vmo_Meisai.Fields("送信日").Value, "d")
        '振込指定月
        olbl_FuriTuki.Text = VB6.Format(vmo_Meisai.Fields("振込指定年").Value & "年" & vmo_Meisai.Fields("振込指定日").Value, "m")
        '振込指定日
        olbl_FuriBi.Text = VB6.Format(vmo_Meisai.Fields("振込指定年").Value & "年" & vmo_Meisai.Fields("振込指定日").Value, "d")

        'ログ
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    ''' <summary>
    ''' Passes index 0 by reference to the shared handler.
    ''' </summary>
    Private Sub ossc_ToIchiran_0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ossc_ToIchiran_0.Click
        'ログ
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        Dim Index As Integer = 0
        ossc_ToIchiran_Click(Index)

        'ログ
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub
    ''' <summary>
    ''' pnss_End3 runs before this form is hidden, and then the FM_IRM09 default instance is shown.
    ''' </summary>
    Private Sub ossc_ToIchiran_Click(ByRef Index As Integer)
        'ログ
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        'ランダムサンプリングの終了
        pnss_End3()

        '一覧へ
        Me.Hide()
        My.Forms.FM_IRM09.Show()

        'ログ
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Sub
    Private Sub ossc_ToSyokai_0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ossc_ToSyokai_0.Click
        'ログ
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        Dim Index As Integer = 0
        ossc_ToSyokai_Click(Index)

        'ログ
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub
    ''' <summary>
    ''' Follows the same order as the list button, but opens FM_IRM08.
    ''' </summary>
    Private Sub ossc_ToSyokai_Click(ByRef Index As Integer)
        'ログ
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        'ランダムサンプリングの終了
        pnss_End3()

        '照会へ
        Me.Hide()
        My.Forms.FM_IRM08.Show()

        'ログ
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    ''' <summary>
    ''' Selecting all of the text on entry lets typing replace the whole value.
    ''' </summary>
    Private Sub otxt_Syonin_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles otxt_Syonin.Enter
        'ログ
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        otxt_Syonin.SelectionStart = 0
        otxt_Syonin.SelectionLength = Len(otxt_Syonin.Text)

        'ログ
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

    ''' <summary>
    ''' Selects all of the text on entry, the same as the approval box.
    ''' </summary>
    Private Sub otxt_Tusin_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles otxt_Tusin.Enter
        'ログ
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "開始")

        otxt_Tusin.SelectionStart = 0
        otxt_Tusin.SelectionLength = Len(otxt_Tusin.Text)

        'ログ
        TraceLog.InfoLog(cdz_Common.vgs_UserID, "終了")
    End Sub

End Class
