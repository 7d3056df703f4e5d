' Holds the shared record layouts, table, query and form names, and helper routines for a total
' report (合計報告) flow. A fixed-width 200-byte host record is cut into a HOKOKU_HOST by
' pffs_SyokaiToken. pffs_CngAnsyo writes that structure back to a file, and pffs_SyoninInsert
' stores it in a caller's recordset inside a transaction on cdz_Common.vgo_DB. pfss_grm_Update
' totals and prints the Ｗ合計報告表示TBL work table, and the pffs_Delete* functions remove files under
' cdz_Common.vgs_Path. State is shared through module-level publics such as vgs_GoukeiKin and
' vgs_GoukeiKuchi, and every query goes through the one connection cdz_Common.vgo_DB.
Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic.Compatibility
Imports FTRLibrary.PCBank.FBWCommon.DB
Imports PCBank.FBWCommon
Module cdz_GRM
	
	''' <summary>
	''' Every member is a String, so any numeric or date meaning has to be applied by the code that
	''' reads it.
	''' </summary>
	Public Structure TUSIN_HOST
		Dim TusinType As String
		Dim AiteKakuCode As String
		Dim TohoKakuCode As String
		Dim TusinDateTime As String
		Dim TusinAnsyo As String
		Dim AppID As String
		Dim Mode As String
		Dim TusinKakucho As String
		Dim FileSeigyoName As String
		Dim SosinAnsyo As String
		Dim RecordLen As String
		Dim HojoInf As String
		Dim FileSeigyoKaku As String
		Dim SojusinFile As String
		Dim TelephoneNO As String
		Dim ModemType As String
		Dim PortNo As String
		Dim CompUm As String
		Dim Dumy As String
	End Structure
	
	''' <summary>
	''' Counts are Integer and amounts are Decimal, which keeps money sums exact instead of floating
	''' point.
	''' </summary>
	Public Structure SUM_SYONIN
		Dim ItakuCd As String
		Dim FuriSiteiBi As String
		Dim SosinBi As String
		Dim SumiKen As Integer
		Dim SumiKin As Decimal
		Dim MisumiKen As Integer
		Dim MisumiKin As Decimal
	End Structure
	
	''' <summary>
	''' Type of vgu_GouIch and vgu_GouMei. Yokin is the only numeric member; totals such as GouKosu
	''' and GouKingaku are kept as strings.
	''' </summary>
	Public Structure GOUKEIHOUKOKU
		Dim Irainin As String
		Dim KaisyaCd As String
		Dim KouGin As String
		Dim Siten As String
		Dim KouGinCd As String
		Dim SitenCd As String
		Dim Yokin As Integer
		Dim KozaNo As String
		Dim FuriSiteiBi As String
		Dim SosinBi As String
		Dim FuriSiteiNen As String
		Dim SosinNen As String
		Dim GouKosu As String
		Dim GouKingaku As String
		Dim CallForm As String
		Dim QueryName As String
		Dim No As String
		Dim IsSyoninZumi As String
	End Structure
	
	''' <summary>
	''' Each member holds one byte slice of a 200-byte host record. pffs_SyokaiToken sets the
	''' widths: 1+2+1+10+8+8+40+4+15+4+15+1+8+7+15+7+15+7+15+1+6+6+4 = 200. pffs_CngAnsyo joins the
	''' members in this same order, so a record that is parsed and then written back keeps its
	''' layout.
	''' </summary>
	Public Structure HOKOKU_HOST
		Dim DataKu As String
		Dim SoDataSyu As String
		Dim CodeKu As String
		Dim ItakuCode As String
		Dim FuriSiteiBi As String
		Dim DataTenBi As String
		Dim IraiMei As String
		Dim GinkoCode As String
		Dim GinkoName As String
		Dim SitenCode As String
		Dim SitenName As String
		Dim YokinSyu As String
		Dim KozaNo As String
		Dim GoukeiKen As String
		Dim GoukeiKin As String
		Dim SudeGoukeiKen As String
		Dim SudeGoukeiKin As String
		Dim TuikaGoukeiKen As String
		Dim TuikaGoukeiKin As String
		Dim HokokuJo As String
		Dim OldAnsyu As String
		Dim NewAnsyo As String
		Dim Dumy As String
	End Structure
	
	'----標準テーブル名定数宣言----
	'2006/07/12 一覧出力も中間TBL使用 START
    Public Const cgs_TMPTABLE As String = "Ｗ合計報告表示TBL"
	'2006/07/12 一覧出力も中間TBL使用 END
	
	'----システムファイル----
	Public Const cgs_TUSIN As String = "通信情報TBL" 'システムテーブル
	
	'----共通マスタ----
	Public Const cgs_GINKO_TBL As String = "銀行TBL"
	Public Const cgs_SITEN_TBL As String = "支店TBL"
	
	'----補助マスタ----
	Public Const cgs_CS_YOKIN As String = "CS預金種目" 'コード顧客化対応 05/11/28 追加
	
	'----標準フォーム名定数宣言----
	Public Const cgs_FM_IRM08 As String = "FM_IRM08"
	Public Const cgs_FM_IRM09 As String = "FM_IRM09"
	Public Const cgs_FM_IRM10 As String = "FM_IRM10"
	Public Const cgs_FM_IRM11 As String = "FM_IRM11"
    Public Const cgs_FM_IRM12 As String = "FM_IRM12"
	
	'----標準クエリー名定数宣言----
	'(1)一覧集計情報取得用クエリー
	Public Const cgs_qSYUKEI As String = "Q_GKM2_S一覧集計"
	Public Const cgs_qSYUKEI_FURI As String = "Q_GKM2_S一覧集計振込"
	Public Const cgs_qSYUKEI_SOSIN As String = "Q_GKM2_S一覧集計送信"
	'(2)一覧報告データ用クエリー
	Public Const cgs_qSUMI As String = "Q_GKM2_S一覧報告"
	Public Const cgs_qSUMI_FURI As String = "Q_GKM2_S一覧報告振込"
	Public Const cgs_qSUMI_SOSIN As String = "Q_GKM2_S一覧報告送信"
	
	'(3)合計報告情報取得用クエリー
    Public Const cgs_qGOUKEI_GKM0 As String = "Q_GKM0_S合計報告"
	Public Const cgs_qKAISYA_GKM1 As String = "Q_GKM1_S会社コード"
	Public Const cgs_qSYUKEI_GKM1 As String = "Q_GKM3_S明細集計1"
	Public Const cgs_qSYUKEI_GKM2 As String = "Q_GKM3_S明細集計2"
	Public Const cgs_qHOKOKU_GKM1 As String = "Q_GKM3_S報告集計1"
	Public Const cgs_qHOKOKU_GKM2 As String = "Q_GKM3_S報告集計2"
	
	'(4)一括更新用クエリー
	Public Const cgs_qICHIRAN_UP As String = "Q_GKM2_U一覧更新"
	Public Const cgs_qMEISAI_UP As String = "Q_GKM3_U明細更新"
	Public Const cgs_qMEISAI_UP2 As String = "Q_GKM3_U明細更新2"
	
	'----通信ファイル名定数宣言---------------------------------------------------
	Public Const cgs_SYOKAI_FNM As String = "FRECEIVE"
	''' <summary>
	''' Used as a bare file name under cdz_Common.vgs_Path by pffs_DeleteAnsyuFile and
	''' pffs_DeleteIraiFile.
	''' </summary>
	Public Const cgs_SYONIN_FNM As String = "FSEND"
	
	'----FB対応の追加変数。
	Private Const testflg As Boolean = False
	
	'----バッチ用変数宣言----
	Public PassCmdFlg As Boolean
	Public vgs_FuriSyu As String
	
	'----(1)一覧集計情報取得用クエリー作成変数
	'UPGRADE_NOTE: オブジェクト vgu_GouIch をクリーンアップすると、 vgu_GouIch は既定値で初期化されます。 詳細については、'ms-help://MS.VSCC.v20/dv_commoner/local/redirect.htm?keyword="6E35BFF6-CD74-4B09-9689-3E1A43DF8969"' をクリックしてください。
	Public vgu_GouIch As GOUKEIHOUKOKU '合計報告構造体
	
	'UPGRADE_NOTE: オブジェクト vgu_GouMei をクリーンアップすると、 vgu_GouMei は既定値で初期化されます。 詳細については、'ms-help://MS.VSCC.v20/dv_commoner/local/redirect.htm?keyword="6E35BFF6-CD74-4B09-9689-3E1A43DF8969"' をクリックしてください。
	Public vgu_GouMei As GOUKEIHOUKOKU '合計報告構造体
	
	'----(2)一括更新用クエリー作成変数
	'UPGRADE_NOTE: オブジェクト vgu_Host をクリーンアップすると、 vgu_Host は既定値で初期化されます。 詳細については、'ms-help://MS.VSCC.v20/dv_commoner/local/redirect.htm?keyword="6E35BFF6-CD74-4B09-9689-3E1A43DF8969"' をクリックしてください。
	Public vgu_Host As HOKOKU_HOST 'ホストデータ
	
	'----通信用
	'UPGRADE_NOTE: オブジェクト vgu_Tusin をクリーンアップすると、 vgu_Tusin は既定値で初期化されます。 詳細については、'ms-help://MS.VSCC.v20/dv_commoner/local/redirect.htm?keyword="6E35BFF6-CD74-4B09-9689-3E1A43DF8969"' をクリックしてください。
	Public vgu_Tusin As FileSend.Send_Global 'ファイル転送ダイヤルアップ
	Public vgo_Tusin As Recordset ''通信用レコードセット
    ''' <summary>
    ''' pfss_grm_Update fills vgs_GoukeiKin and vgs_GoukeiKuchi with the formatted totals just
    ''' before printing. They keep their last values between calls and are not reset when the work
    ''' table is empty.
    ''' </summary>
    Public vgs_GoukeiKin As String
    Public vgs_GoukeiKuchi As String

    ''' <summary>
    ''' Prints the contents of ＷAlso合計報告表示TBL. One query sums 振込金額 and 振込口数, and a second reads
    ''' every row ordered by 番号. If either recordset has no records, it closes both and returns
    ''' without printing. Otherwise it formats the two sums into the module's total strings, then
    ''' prints with the form disabled and the wait cursor shown.
    ''' </summary>
    Public Sub pfss_grm_Update(ByRef Wk_Form As System.Windows.Forms.Form)

        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        Dim vtblWork As Recordset
        Dim w_record As Recordset
        Dim vvs_SQL1 As String
        Dim kingaku As Decimal
        Dim kuchi As Integer
        Dim IsEnabled As Boolean

        ' The form's enabled state is captured before error trapping starts, so both the normal
        ' path and the error label restore it to its earlier value rather than forcing it on.
        IsEnabled = Wk_Form.Enabled
        ' Any runtime error from here on jumps to the label below. That label closes whatever
        ' recordsets were opened and restores the form.
        On Error GoTo pfs_grm_Update_Err

        vvs_SQL1 = " SELECT DISTINCTROW "
        vvs_SQL1 = vvs_SQL1 & " sum(振込金額) as 振込金額合計,"
        vvs_SQL1 = vvs_SQL1 & " sum(振込口数) as 振込件数合計"
        vvs_SQL1 = vvs_SQL1 & " FROM Ｗ合計報告表示TBL"
        w_record = cdz_Common.vgo_DB.Execute(vvs_SQL1)

        vvs_SQL1 = " SELECT DISTINCTROW * "
        vvs_SQL1 = vvs_SQL1 & " FROM Ｗ合計報告表示TBL"
        vvs_SQL1 = vvs_SQL1 & " order by 番号"
        vtblWork = cdz_Common.vgo_DB.Execute(vvs_SQL1)

        ' Both counts are checked before any field is read, so an empty work table ends here
        ' without touching the sum columns.
        If w_record.RecordCount = 0 Then
            w_record.Close()
            vtblWork.Close()
            TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Exit Sub
        End If

        If vtblWork.RecordCount = 0 Then
            w_record.Close()
            vtblWork.Close()
            TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Exit Sub
        End If

        ' These reads run only after both recordsets were shown to have rows.
        kingaku = w_record.Fields("振込金額合計").Value
        kuchi = w_record.Fields("振込件数合計").Value

        ' The formatted totals are stored in module-level strings, not passed to the report call,
        ' so they must be set before pfss_PrintReport runs.
        vgs_GoukeiKin = cdz_AcRp.pfss_Set_金額編集2(kingaku, 21, 0)
        vgs_GoukeiKuchi = cdz_AcRp.pfss_Set_件数編集2(kuchi, 11, 0)

        ' The form stays disabled with the wait cursor showing for the whole print call.
        Wk_Form.Enabled = False
        Wk_Form.Cursor = System.Windows.Forms.Cursors.WaitCursor

        Dim ICAR11 As New AR_IR008
        cdz_AcRp.pfss_PrintReport(ICAR11, vtblWork, "21", 0)
        w_record.Close()
        w_record = Nothing
        vtblWork.Close()
        vtblWork = Nothing

        Wk_Form.Enabled = IsEnabled
        Wk_Form.Cursor = System.Windows.Forms.Cursors.Default

        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")

        Exit Sub
pfs_grm_Update_Err:
        TraceLog.ErrorLog(cdz_Common.vgs_UserID, Err.Description)
        ' An error can come before a recordset is assigned or after it has been set to Nothing, so
        ' each Close is guarded by a Nothing check.
        If Not w_record Is Nothing Then w_record.Close()
        If Not vtblWork Is Nothing Then vtblWork.Close()

        Wk_Form.Enabled = IsEnabled
        Wk_Form.Cursor = System.Windows.Forms.Cursors.Default

        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")

    End Sub

	'------------------------------------------------------------------------------
	' 機能：
	' 返り値:
	' 機能説明:送信日の取得
	' 管理番号:
	' 備考:
	' 履歴:
	'------------------------------------------------------------------------------
    Function pffs_GetSosinBi() As String

        ' Builds a month/day string from the send month and day boxes on FM_IRM08. The parts are
        ' joined with "/", so "3" and "15" give "3/15". If either box is empty, it returns "".
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        Dim vvs_SosinBi As String
        Dim wk_Form1 As FM_IRM08

        ' Works on the default FM_IRM08 instance. Clearing wk_Form1 afterwards only drops this
        ' local reference.
        wk_Form1 = FM_IRM08
        If wk_Form1.otxt_SosinTuki.Text = "" Or wk_Form1.otxt_SosinBi.Text = "" Then
            vvs_SosinBi = ""
        Else
            vvs_SosinBi = wk_Form1.otxt_SosinTuki.Text & "/" & wk_Form1.otxt_SosinBi.Text
        End If
        wk_Form1 = Nothing

        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
        pffs_GetSosinBi = vvs_SosinBi

    End Function

    '------------------------------------------------------------------------------
    ' 機能：
    ' 返り値:
    ' 機能説明:依頼日の取得
    ' 管理番号:
    ' 備考:
    ' 履歴:
    '------------------------------------------------------------------------------
    Function pffs_GetFuriSiteiBi() As String

        ' Same as pffs_GetSosinBi but for the 指定 month and day boxes. It returns "" unless both
        ' are filled.
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        Dim vvs_SiteiBi As String
        Dim wk_Form1 As FM_IRM08

        wk_Form1 = FM_IRM08
        If wk_Form1.otxt_SiteiTuki.Text = "" Or wk_Form1.otxt_SiteiBi.Text = "" Then
            vvs_SiteiBi = ""
        Else
            vvs_SiteiBi = wk_Form1.otxt_SiteiTuki.Text & "/" & wk_Form1.otxt_SiteiBi.Text
        End If
        wk_Form1 = Nothing
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
        pffs_GetFuriSiteiBi = vvs_SiteiBi

    End Function

    '------------------------------------------------------------------------------
    ' 機能：
    ' 返り値:
    ' 機能説明:
    ' 管理番号:
    ' 備考:
    ' 履歴:
    '------------------------------------------------------------------------------
    Function pffs_GetHenkan(ByRef vvs_DateStr As String) As String
        ' Formats the input with VB6.Format as mm/dd/yyyy and wraps the result in # signs, which
        ' is the date-literal form used in Jet/Access SQL text. Month comes before day whatever
        ' the input order was.
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
        Dim vvs_Date As String

        vvs_Date = "#" & VB6.Format(vvs_DateStr, "mm/dd/yyyy") & "#"
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
        pffs_GetHenkan = vvs_Date
    End Function

    '2016/03/18 CHG START 20160406修正
    '------------------------------------------------------------------------------
    ' 機能：
    ' 返り値:
    ' 機能説明:預金内容の取得
    ' 管理番号:
    ' 備考:
    ' 履歴:
    '------------------------------------------------------------------------------
    Function pffs_GetYokinNaiyo(ByRef vvs_Code As Integer) As String

        ' Looks up the 内容 text for a deposit-type code in the CS預金種目 source. It returns the
        ' trimmed text of the first matching row, or "" when no row has that コード.
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        Dim vvs_Naiyo As String
        Dim wk_record As Recordset

        ' Passes only the source name to Execute, as pffs_SyoninInsert does with a WHERE clause
        ' appended.
        wk_record = cdz_Common.vgo_DB.Execute(cgs_CS_YOKIN)

        ' Searches forward from the current row with no rows skipped. EOF after the search means
        ' no row matched.
        wk_record.Find("コード = " & vvs_Code, 0, FTRLibrary.mdlEnum.SearchDirectionEnum.adSearchForward)
        If Not wk_record.EOF Then
            vvs_Naiyo = Trim(wk_record.Fields("内容").Value)
        Else
            vvs_Naiyo = ""
        End If
        wk_record.Close()

        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
        pffs_GetYokinNaiyo = vvs_Naiyo

    End Function
    '2016/03/18 CHG END 20160406修正

    '2016/03/18 CHG START 20160406修正
    '------------------------------------------------------------------------------
    ' 機能：
    ' 返り値:
    ' 機能説明:
    ' 管理番号:
    ' 備考:
    ' 履歴:
    '------------------------------------------------------------------------------
    Function pffs_GetYokinCode(ByRef vvs_Naiyo As String) As Integer
        ' Reverse of pffs_GetYokinNaiyo: finds the first row whose 内容 equals the given text and
        ' returns its コード. It returns 0 when nothing matches, so a stored code of 0 cannot be told
        ' apart from a miss.
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        Dim vvs_YokinCode As Integer
        Dim wk_record As Recordset, wk_rec As Recordset

        wk_record = cdz_Common.vgo_DB.Execute(cgs_CS_YOKIN)

        With wk_record
            ' The text is placed inside single quotes in the search criterion, so a value that
            ' contains a quote changes the criterion.
            .Find("内容 = '" & vvs_Naiyo & "'", 0, FTRLibrary.mdlEnum.SearchDirectionEnum.adSearchForward)
            If Not .EOF Then
                ' The trimmed field value is converted implicitly to Integer, which Option Strict
                ' Off allows. A non-numeric コード would raise an error here.
                vvs_YokinCode = Trim(.Fields("コード").Value)
            Else
                vvs_YokinCode = 0
            End If
            .Close()
        End With

        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
        pffs_GetYokinCode = vvs_YokinCode

    End Function
    '2016/03/18 CHG END 20160406修正

    '------------------------------------------------------------------------------
    ' 機能：
    ' 返り値:
    ' 機能説明:
    ' 管理番号:
    ' 備考:
    ' 履歴:
    '------------------------------------------------------------------------------
    Function pffs_CngAnsyo(ByRef vvu_Hokoku As HOKOKU_HOST, ByRef vvs_Fnm As String) As Boolean

        ' Joins the HOKOKU_HOST members into one record, cuts it to the fixed width and writes it
        ' as the only line of file vvs_Fnm. It returns True on success. On any exception it logs
        ' the error and returns False, and the file may be left partly written.
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        Dim vvi_Filenum As Integer
        Dim vvs_Rec As String

        Try
            ' FreeFile gives an unused file number, so this does not clash with other files open
            ' through the legacy file API.
            vvi_Filenum = FreeFile()

            ' The concatenation order must match the offsets in pffs_SyokaiToken. If the order or
            ' a member's length changes, every later field shifts within the 200-byte record.
            vvs_Rec = vvu_Hokoku.DataKu & vvu_Hokoku.SoDataSyu & vvu_Hokoku.CodeKu & vvu_Hokoku.ItakuCode & vvu_Hokoku.FuriSiteiBi & vvu_Hokoku.DataTenBi
            vvs_Rec = vvs_Rec & vvu_Hokoku.IraiMei & vvu_Hokoku.GinkoCode & vvu_Hokoku.GinkoName & vvu_Hokoku.SitenCode & vvu_Hokoku.SitenName
            vvs_Rec = vvs_Rec & vvu_Hokoku.YokinSyu & vvu_Hokoku.KozaNo & vvu_Hokoku.GoukeiKen & vvu_Hokoku.GoukeiKin & vvu_Hokoku.SudeGoukeiKen
            vvs_Rec = vvs_Rec & vvu_Hokoku.SudeGoukeiKin & vvu_Hokoku.TuikaGoukeiKen & vvu_Hokoku.TuikaGoukeiKin & vvu_Hokoku.HokokuJo
            vvs_Rec = vvs_Rec & vvu_Hokoku.OldAnsyu & vvu_Hokoku.NewAnsyo & vvu_Hokoku.Dumy
            ' The record is cut to 200 bytes and CRLF is added. Print adds no line end of its
            ' own, so this CRLF is the only record terminator.
            vvs_Rec = AnsiUtils.AnsiLeftB(vvs_Rec, cgs_FILE_200) & vbCrLf
            ' Output mode creates the file or truncates an existing one, so each call replaces the
            ' earlier contents rather than appending.
            FileOpen(vvi_Filenum, vvs_Fnm, OpenMode.Output, OpenAccess.Write, OpenShare.Default, cgs_FILE_200CRLF)
            Print(vvi_Filenum, vvs_Rec)
            FileClose(vvi_Filenum)

            pffs_CngAnsyo = True
            TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
        Catch ex As Exception
            TraceLog.ErrorLog(cdz_Common.vgs_UserID, ex)
            pffs_CngAnsyo = False
            TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
        End Try
    End Function
    '------------------------------------------------------------------------------
    ' 機能：電文初期化処理
    ' 返り値:
    ' 機能説明:
    ' 管理番号:
    ' 備考:
    ' 履歴:
    '------------------------------------------------------------------------------
    Function pffs_SyokaiToken(ByRef vvs_rec As String, ByRef vvu_Hokoku As HOKOKU_HOST) As Boolean
        ' Cuts a host record into HOKOKU_HOST by fixed byte positions, starting at 1. For example,
        ' ItakuCode takes bytes 5–14 and IraiMei takes bytes 31–70. It always returns True. A
        ' short record simply leaves the later fields short or empty, with no error.
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        ' Because the cuts are byte-based, a double-byte character counts as two bytes toward each
        ' field width.
        vvu_Hokoku.DataKu = AnsiUtils.AnsiLeftB(vvs_rec, 1)
        vvu_Hokoku.SoDataSyu = AnsiUtils.AnsiMidB(vvs_rec, 2, 2)
        vvu_Hokoku.CodeKu = AnsiUtils.AnsiMidB(vvs_rec, 4, 1)
        vvu_Hokoku.ItakuCode = AnsiUtils.AnsiMidB(vvs_rec, 5, 10)
        vvu_Hokoku.FuriSiteiBi = AnsiUtils.AnsiMidB(vvs_rec, 15, 8)
        vvu_Hokoku.DataTenBi = AnsiUtils.AnsiMidB(vvs_rec, 23, 8)
        vvu_Hokoku.IraiMei = AnsiUtils.AnsiMidB(vvs_rec, 31, 40)
        vvu_Hokoku.GinkoCode = AnsiUtils.AnsiMidB(vvs_rec, 71, 4)
        vvu_Hokoku.GinkoName = AnsiUtils.AnsiMidB(vvs_rec, 75, 15)
        vvu_Hokoku.SitenCode = AnsiUtils.AnsiMidB(vvs_rec, 90, 4)
        vvu_Hokoku.SitenName = AnsiUtils.AnsiMidB(vvs_rec, 94, 15)
        vvu_Hokoku.YokinSyu = AnsiUtils.AnsiMidB(vvs_rec, 109, 1)
        vvu_Hokoku.KozaNo = AnsiUtils.AnsiMidB(vvs_rec, 110, 8)
        vvu_Hokoku.GoukeiKen = AnsiUtils.AnsiMidB(vvs_rec, 118, 7)
        vvu_Hokoku.GoukeiKin = AnsiUtils.AnsiMidB(vvs_rec, 125, 15)
        vvu_Hokoku.SudeGoukeiKen = AnsiUtils.AnsiMidB(vvs_rec, 140, 7)
        vvu_Hokoku.SudeGoukeiKin = AnsiUtils.AnsiMidB(vvs_rec, 147, 15)
        vvu_Hokoku.TuikaGoukeiKen = AnsiUtils.AnsiMidB(vvs_rec, 162, 7)
        vvu_Hokoku.TuikaGoukeiKin = AnsiUtils.AnsiMidB(vvs_rec, 169, 15)
        vvu_Hokoku.HokokuJo = AnsiUtils.AnsiMidB(vvs_rec, 184, 1)
        vvu_Hokoku.OldAnsyu = AnsiUtils.AnsiMidB(vvs_rec, 185, 6)
        vvu_Hokoku.NewAnsyo = AnsiUtils.AnsiMidB(vvs_rec, 191, 6)
        ' The last field ends at byte 197+4−1 = 200, the full record width that pffs_CngAnsyo
        ' writes.
        vvu_Hokoku.Dumy = AnsiUtils.AnsiMidB(vvs_rec, 197, 4)

        pffs_SyokaiToken = True
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")

    End Function
    '------------------------------------------------------------------------------
    ' 機能：すべてのデータを消去する
    ' 返り値:
    ' 機能説明:
    ' 管理番号:
    ' 備考:
    ' 履歴:
    '------------------------------------------------------------------------------
    Function pffs_SyoninAllDelete(ByRef vvs_Syonin As Recordset) As Boolean

        ' Deletes every row of the given recordset, one at a time, and returns True. There is no
        ' error handling, so a failed Delete raises to the caller.
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
        With vvs_Syonin
            Do While .RecordCount > 0
                .Delete()
                ' After Delete, the current position is the removed row, so the loop moves back to
                ' the first remaining row. The guard avoids a move on an empty set.
                If .RecordCount > 0 Then .MoveFirst()
            Loop
        End With
        pffs_SyoninAllDelete = True
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")

    End Function

    '------------------------------------------------------------------------------
    ' 機能：レコード書き込み
    ' 返り値:
    ' 機能説明:
    ' 管理番号:
    ' 備考:
    ' 履歴:
    '------------------------------------------------------------------------------
    Function pffs_SyoninInsert(ByRef vvs_Syonin As Recordset, ByRef vvu_Hokoku As HOKOKU_HOST, ByRef vvs_KaisyaCd As String, ByRef RirekiInfo As RirekiLog.strRirekiInfo) As Boolean

        ' Adds one row to vvs_Syonin from a parsed HOKOKU_HOST inside a transaction on
        ' cdz_Common.vgo_DB. It also fills the caller's RirekiInfo from the stored values. It
        ' returns True after commit. On any exception it rolls back and returns False, but
        ' RirekiInfo may already hold values changed before the failure.
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        Dim vvs_FuriSiteiBi As String
        Dim vvs_SosinBi As String
        Dim wkSql As String
        Dim rs As Recordset
        Dim wkStr As String
        '■ＦＢ変更 2006/3/17

        vvs_FuriSiteiBi = AnsiUtils.AnsiLeftB(vvu_Hokoku.FuriSiteiBi, 4) & "/" & AnsiUtils.AnsiMidB(vvu_Hokoku.FuriSiteiBi, 5, 2) & "/" & AnsiUtils.AnsiMidB(vvu_Hokoku.FuriSiteiBi, 7, 2)
        vvs_SosinBi = AnsiUtils.AnsiLeftB(vvu_Hokoku.DataTenBi, 4) & "/" & AnsiUtils.AnsiMidB(vvu_Hokoku.DataTenBi, 5, 2) & "/" & AnsiUtils.AnsiMidB(vvu_Hokoku.DataTenBi, 7, 2)

        Try
            ' The transaction starts before AddNew. If a conversion fails anywhere up to Update,
            ' nothing is committed.
            cdz_Common.vgo_DB.BeginTrans()
            With vvs_Syonin
                .AddNew(False)

                .Fields("データ区分").Value = Trim(vvu_Hokoku.DataKu)
                ' Val reads leading digits and gives 0 for blank text, so a field of "0000012"
                ' stores 12 and an all-space field stores 0.
                .Fields("通信データ種別").Value = CInt(Val(vvu_Hokoku.SoDataSyu))
                .Fields("コード区分").Value = CInt(Val(vvu_Hokoku.CodeKu))
                .Fields("委託者コード").Value = Trim(vvu_Hokoku.ItakuCode)
                ' DateValue raises an error for blank or impossible dates. That error lands in the
                ' Catch block, which rolls back.
                .Fields("データ日付").Value = DateValue(vvs_FuriSiteiBi)
                .Fields("データ伝送日").Value = DateValue(vvs_SosinBi)
                .Fields("依頼人名").Value = Trim(vvu_Hokoku.IraiMei)
                .Fields("仕向銀行コード").Value = Trim(vvu_Hokoku.GinkoCode)
                .Fields("仕向銀行名").Value = Trim(vvu_Hokoku.GinkoName)
                .Fields("仕向支店コード").Value = Trim(vvu_Hokoku.SitenCode)
                .Fields("仕向支店名").Value = Trim(vvu_Hokoku.SitenName)
                .Fields("預金種目").Value = CInt(Val(vvu_Hokoku.YokinSyu))
                .Fields("口座番号").Value = Trim(vvu_Hokoku.KozaNo)

                .Fields("合計報告件数").Value = CInt(Val(vvu_Hokoku.GoukeiKen))
                .Fields("合計報告金額").Value = CDec(Val(vvu_Hokoku.GoukeiKin))
                .Fields("既報告件数").Value = CInt(Val(vvu_Hokoku.SudeGoukeiKen))
                .Fields("既報告金額").Value = CDec(Val(vvu_Hokoku.SudeGoukeiKin))
                .Fields("追加報告件数").Value = CInt(Val(vvu_Hokoku.TuikaGoukeiKen))
                .Fields("追加報告金額").Value = CDec(Val(vvu_Hokoku.TuikaGoukeiKin))
                .Fields("報告状況").Value = CInt(Val(vvu_Hokoku.HokokuJo))

                ' The code used for the lookup is the one just stored in 預金種目. If no CS預金種目 row
                ' matches, an empty string goes into the history text.
                wkSql = "CS預金種目 WHERE コード = " & .Fields("預金種目").Value
                rs = cdz_Common.vgo_DB.Execute(wkSql)
                If rs.EOF Then
                    wkStr = ""
                Else
                    rs.MoveFirst()
                    wkStr = rs.Fields("内容").Value
                End If
                rs.Close()

                ' RirekiInfo is filled from the converted field values, not from the raw strings,
                ' so it matches what is written to the row.
                RirekiInfo.FurikomiDate = CDate(.Fields("データ日付").Value)
                RirekiInfo.TotalCount = CInt(.Fields("合計報告件数").Value)
                RirekiInfo.TotalValue = CDec(.Fields("合計報告金額").Value)
                ' Bank code, branch code, deposit-type text and account number are put in front of
                ' the earlier OtherInfo. Calling this again with the same RirekiInfo keeps adding
                ' to the same text.
                RirekiInfo.OtherInfo = .Fields("仕向銀行コード").Value & "," & .Fields("仕向支店コード").Value & "," & wkStr & "," & .Fields("口座番号").Value & "," & RirekiInfo.OtherInfo


                ' Update writes the new row before the commit. An error here still reaches the
                ' rollback in the Catch block.
                .Update()
            End With
            cdz_Common.vgo_DB.CommitTrans()
            pffs_SyoninInsert = True
            TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
        Catch ex As Exception
            TraceLog.ErrorLog(cdz_Common.vgs_UserID, ex)
            cdz_Common.vgo_DB.RollbackTrans()
            pffs_SyoninInsert = False
            TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
        End Try

    End Function
    '--------------------------------------------------------------------
    ' 機能：受信ファイル削除
    ' 返り値:boolean
    ' 機能説明:
    ' 管理番号:
    ' 備考:
    ' 履歴: 1998/07/15
    '--------------------------------------------------------------------
    Function pffs_DeleteTusinFile() As Boolean
        ' Deletes the file F060 in cdz_Common.vgs_Path. It returns False on any exception, such as
        ' a missing file, and unlike the other delete helpers it writes no error log.
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")

        Try
            Kill(cdz_Common.vgs_Path & "F060")
            pffs_DeleteTusinFile = True
            TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
        Catch ex As Exception
            pffs_DeleteTusinFile = False
            TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
        End Try
    End Function
    '------------------------------------------------------------------------------
    ' 機能：認証ファイル削除
    ' 返り値:
    ' 機能説明:
    ' 管理番号:
    ' 備考:
    ' 履歴:
    '------------------------------------------------------------------------------
    Function pffs_DeleteAnsyuFile() As Boolean

        ' Deletes the cgs_SYONIN_FNM file in cdz_Common.vgs_Path. It returns False and logs the
        ' exception if Kill fails, including when the file does not exist.
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
        Try
            Kill(cdz_Common.vgs_Path & cgs_SYONIN_FNM)
            pffs_DeleteAnsyuFile = True
            TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
        Catch ex As Exception
            TraceLog.ErrorLog(cdz_Common.vgs_UserID, ex)
            pffs_DeleteAnsyuFile = False
            TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
        End Try

    End Function
    '------------------------------------------------------------------------------
    ' 機能：依頼ファイル削除
    ' 返り値:
    ' 機能説明:
    ' 管理番号:
    ' 備考:
    ' 履歴:
    '------------------------------------------------------------------------------
    Function pffs_DeleteIraiFile() As Boolean

        ' Deletes the same vgs_Path & cgs_SYONIN_FNM path as pffs_DeleteAnsyuFile, with the same
        ' result and logging. Calling both in turn makes the second call fail once the file is
        ' gone.
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
        Try
            Kill(cdz_Common.vgs_Path & cgs_SYONIN_FNM)
            pffs_DeleteIraiFile = True
            TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
        Catch ex As Exception
            TraceLog.ErrorLog(cdz_Common.vgs_UserID, ex)
            pffs_DeleteIraiFile = False
            TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
        End Try

    End Function
    '------------------------------------------------------------------------------
    ' 機能：ステータスファイル削除
    ' 返り値:
    ' 機能説明:
    ' 管理番号:
    ' 備考:
    ' 履歴:
    '------------------------------------------------------------------------------
    Function pffs_DeleteStatusFile() As Boolean

        ' Deletes bsc.sts in cdz_Common.vgs_Path. It returns False and logs the error when Kill
        ' fails.
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
        Try
            Kill(cdz_Common.vgs_Path & "bsc.sts")
            pffs_DeleteStatusFile = True
            TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
        Catch ex As Exception
            TraceLog.ErrorLog(cdz_Common.vgs_UserID, ex)
            pffs_DeleteStatusFile = False
            TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
        End Try

    End Function
    '--------------------------------------------------------------------
    ' 機能：戻りコードに対するチェック処理
    ' 返り値:boolean
    ' 機能説明:戻りコードのチェック(true:成功 false:失敗)
    ' 管理番号:
    ' 備考:
    ' 履歴: 1998/07/06
    '--------------------------------------------------------------------
    Function pffs_TusinRetCdChk(ByRef vvs_RetCode As Integer) As Boolean

        ' Only a return code of 0 gives True. Both 1 and -1 give False, and any other value
        ' matches no case and returns the Boolean default, False.
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
        Select Case vvs_RetCode
            Case 0
                pffs_TusinRetCdChk = True
            Case 1
                pffs_TusinRetCdChk = False
            Case -1
                'UPGRADE_WARNING: オブジェクト pffs_TusinRetCdChk の既定のプロパティを解決できませんでした。 詳細については、'ms-help://MS.VSCC.v20/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"' をクリックしてください。
                pffs_TusinRetCdChk = False
                'UPGRADE_WARNING: オブジェクト pffs_TusinRetCdChk の既定のプロパティを解決できませんでした。 詳細については、'ms-help://MS.VSCC.v20/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"' をクリックしてください。
                pffs_TusinRetCdChk = False
        End Select
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")

    End Function
    '------------------------------------------------------------------------------
    ' 機能：全角コードチェック
    ' 返り値:
    ' 機能説明:
    ' 管理番号:
    ' 備考:
    ' 履歴:
    '------------------------------------------------------------------------------
    Function pffs_CheckZenkakuGou(ByRef vrs_CheckOBJ As String) As Integer

        ' Returns 0 for empty input and for text that JString1.IsZenkaku does not flag. When
        ' IsZenkaku reports True, it returns 1 and shows message 7077 through
        ' cdz_Common.pfss_ErrMsg, so callers get the message and the flag together.
        TraceLog.DebugLog(cdz_Common.vgs_UserID, "開始")
        If vrs_CheckOBJ = "" Then
            pffs_CheckZenkakuGou = 0

            TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Exit Function
        End If

        'UPGRADE_WARNING: オブジェクト JString1.IsZenkaku() の既定のプロパティを解決できませんでした。 詳細については、'ms-help://MS.VSCC.v20/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"' をクリックしてください。
        If JString1.IsZenkaku(vrs_CheckOBJ) Then
            pffs_CheckZenkakuGou = 1
            cdz_Common.pfss_ErrMsg(7077)

            TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Exit Function
        Else
            pffs_CheckZenkakuGou = 0

            TraceLog.DebugLog(cdz_Common.vgs_UserID, "終了")
            Exit Function
        End If

    End Function

End Module
