' Imports a fixed-width received file into the database. The F1 button checks the chosen centers
' and password, sends the request through pffs_FileSend, clears the 今回受信有無 flag on every header
' row, and then pnss_FileToDB reads the file one record at a time. A header record finds or
' creates a header row and returns its HEAD_ID. A kind-21 detail inserts a detail row, any other
' kind-2 record only moves balances, and a trailer rolls the counts into the header. The fields
' vgs_NewFlg, vgs_KamokuFlg and vgs_DataCNT carry state from a header through its details to its
' trailer, so records must come in header, details, trailer order.
Imports System.Runtime.InteropServices
Imports PCBank.FTR.LibC
Imports PCBank.FBWCommon
Imports PCBank.FBWCommon.TraceLog
Imports PCBank.FBWCommon.Tool
Imports PCBank.FBWCommon.MessageService
Imports PCBank.FBWCommon.RirekiLog
Imports PCBank.FBWCommon.AnsiUtils
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

Partial Friend Class FM_IRS02
    Inherits PCBank.FBWCommon.BaseForm


    '振込らくらくファイル構造体の設定

    'ヘッダーレコード
    Private Structure FRECEIVEHD

        ''' <summary>
        ''' The widths add up to 201 characters: 1+2+1+10+40+4+4+15+3+15+1+7+97 = 200 of data, then
        ''' one 改行コード. pnss_TransHD reads the fields in this order with the same lengths, so a width
        ''' changed here must also change there.
        ''' </summary>
        <VBFixedString(1), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=1)> Public データ区分() As Char      '1...データ区分
        <VBFixedString(2), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=2)> Public 種別コード() As Char      '2...種別コード
        <VBFixedString(1), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=1)> Public コード区分() As Char      '1...コード区分
        <VBFixedString(10), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=10)> Public 依頼人コード() As Char      '10...依頼人コード
        <VBFixedString(40), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=40)> Public 依頼人名() As Char      '40...依頼人名
        <VBFixedString(4), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=4)> Public 取組日() As Char        '4...取組日
        <VBFixedString(4), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=4)> Public 仕向銀行コード() As Char      '4...仕向銀行コード
        <VBFixedString(15), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=15)> Public 仕向銀行名() As Char      '15...仕向銀行名
        <VBFixedString(3), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=3)> Public 仕向支店コード() As Char      '3...仕向支店コード
        <VBFixedString(15), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=15)> Public 仕向支店名() As Char      '15...仕向支店名
        <VBFixedString(1), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=1)> Public 預金種目() As Char      '1...預金種目
        <VBFixedString(7), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=7)> Public 口座番号() As Char      '7...口座番号
        <VBFixedString(97), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=97)> Public ダミー() As Char        '97...ダミー
        <VBFixedString(1), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=1)> Public 改行コード() As Char                '1 ... 改行コード
    End Structure
    ''' <summary>
    ''' Holds only the most recent header read. pnss_TransHD overwrites it for every header record,
    ''' builds its lookup key from it and sets vgs_KamokuFlg from its 預金種目.
    ''' </summary>
    Private vmu_FRECEIVEHD As FRECEIVEHD
    '照会結果レコード
    Private Structure FRECEIVEDT1

        ''' <summary>
        ''' The widths add up to 200 data characters,
        ''' 1+1+10+8+4+15+3+15+4+1+7+30+10+1+10+10+1+1+2+1+14+1+50, then one 改行コード. pnss_TransDT1
        ''' reads them in exactly this order.
        ''' </summary>
        <VBFixedString(1), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=1)> Public データ区分() As Char          '1...データ区分
        <VBFixedString(1), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=1)> Public レコード区分() As Char        '1...レコード区分
        <VBFixedString(10), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=10)> Public 当初会社コード() As Char       '10...当初会社コード
        ''' <summary>
        ''' pnss_TransDT1 cuts these eight characters 4/2/2 as year, month and day and passes them
        ''' to CDate. Text that is not a date raises an error that ends the whole import in
        ''' pnss_FileToDB's handler.
        ''' </summary>
        <VBFixedString(8), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=8)> Public 入金日() As Char      '8...入金日
        <VBFixedString(4), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=4)> Public 被仕向銀行コード() As Char     '4...被仕向銀行コード
        <VBFixedString(15), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=15)> Public 被仕向銀行名() As Char        '15...被仕向銀行名
        <VBFixedString(3), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=3)> Public 被仕向支店コード() As Char       '3...被仕向支店コード
        <VBFixedString(15), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=15)> Public 被仕向支店名() As Char      '15...被仕向支店名
        ''' <summary>
        ''' Holds month and day only, as mmdd. pnss_TransDT1 works out the year by comparing it with
        ''' today's month and day.
        ''' </summary>
        <VBFixedString(4), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=4)> Public 当初振込日() As Char        '4...当初振込日
        <VBFixedString(1), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=1)> Public 預金種目() As Char      '1...預金種目
        <VBFixedString(7), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=7)> Public 口座番号() As Char      '7...口座番号
        <VBFixedString(30), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=30)> Public 受取人名() As Char       '30...受取人名
        ''' <summary>
        ''' Read with Val, so leading zeros drop: "0000050000" becomes 50000, the amount used for
        ''' both the detail row and the balance routines.
        ''' </summary>
        <VBFixedString(10), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=10)> Public 振込金額() As Char      '10...振込金額
        <VBFixedString(1), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=1)> Public 新規コード() As Char      '1...新規コード
        <VBFixedString(10), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=10)> Public 顧客コード1() As Char        '10...顧客コード１
        <VBFixedString(10), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=10)> Public 顧客コード2() As Char        '10...顧客コード２
        <VBFixedString(1), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=1)> Public 振込指定区分() As Char       '1...振込指定区分
        <VBFixedString(1), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=1)> Public 取消コード() As Char     '1...取消コード
        <VBFixedString(2), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=2)> Public 振込不能事由コード() As Char       '2...振込不能事由コード
        <VBFixedString(1), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=1)> Public 貸越区分() As Char     '1...貸越区分
        ''' <summary>
        ''' Unsigned digits. The sign comes from 貸越区分: "1" keeps the value positive and anything
        ''' else negates it.
        ''' </summary>
        <VBFixedString(14), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=14)> Public 残高() As Char       '14...残高
        ''' <summary>
        ''' "0" sends the record through the full detail insert. Any other value only adjusts
        ''' balances, and only when the header's 預金種目 is "9".
        ''' </summary>
        <VBFixedString(1), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=1)> Public 入金区分() As Char      '1...入金区分
        <VBFixedString(50), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=50)> Public ダミー() As Char        '50...ダミー
        <VBFixedString(1), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=1)> Public 改行コード() As Char                '1 ... 改行コード
    End Structure
    ''' <summary>
    ''' Overwritten by every kind-21 record, so it holds just the current detail while pnss_TransDT1
    ''' runs.
    ''' </summary>
    Private vmu_FRECEIVEDT1 As FRECEIVEDT1

    ''' <summary>
    ''' Second detail layout. It is used for any record that starts with "2" and whose next
    ''' character is not "1". The widths 1+1+8+12+1+14+1+111+1+50 also come to 200 data characters
    ''' before 改行コード.
    ''' </summary>
    Private Structure FRECEIVEDT2

        <VBFixedString(1), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=1)> Public データ区分() As Char          '1...データ区分
        <VBFixedString(1), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=1)> Public レコード区分() As Char        '1...レコード区分
        <VBFixedString(8), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=8)> Public 出金日() As Char      '8...出金日
        <VBFixedString(12), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=12)> Public 出金金額() As Char     '12...出金金額
        <VBFixedString(1), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=1)> Public 貸越区分() As Char     '1...貸越区分
        <VBFixedString(14), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=14)> Public 残高() As Char       '14...残高
        <VBFixedString(1), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=1)> Public 取消区分() As Char     '1...取消区分
        <VBFixedString(111), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=111)> Public ダミー() As Char       '111...ダミー
        <VBFixedString(1), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=1)> Public 出金区分() As Char     '1...出金区分
        <VBFixedString(50), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=50)> Public ダミー2() As Char       '50...ダミー2
        <VBFixedString(1), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=1)> Public 改行コード() As Char                '1 ... 改行コード
    End Structure
    ''' <summary>
    ''' Holds only the current kind-2 record that is not kind 21. It is filled and used inside
    ''' pnss_TransDT2.
    ''' </summary>
    Private vmu_FRECEIVEDT2 As FRECEIVEDT2
    '集計レコード
    Private Structure FRECEIVETR

        ''' <summary>
        ''' Trailer layout. The widths 1+6+12+6+12+6+12+1+14+7+123 come to 200 data characters
        ''' before 改行コード, matching the other record types.
        ''' </summary>
        <VBFixedString(1), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=1)> Public データ区分() As Char          '1...データ区分
        <VBFixedString(6), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=6)> Public 合計件数() As Char     '6...合計件数
        <VBFixedString(12), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=12)> Public 振込金額() As Char       '12...振込金額
        <VBFixedString(6), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=6)> Public 取消合計件数() As Char       '6...取消合計件数
        <VBFixedString(12), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=12)> Public 取消振込金額() As Char     '12...取消振込金額
        <VBFixedString(6), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=6)> Public 出金合計件数() As Char       '6...出金合計件数
        <VBFixedString(12), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=12)> Public 出金振込金額() As Char     '12...出金振込金額
        <VBFixedString(1), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=1)> Public 貸越区分() As Char     '1...貸越区分
        ''' <summary>
        ''' pnss_TransTR writes this value with Val to the latest kind-3 balance row. The trailer's
        ''' own 貸越区分 is not applied to it.
        ''' </summary>
        <VBFixedString(14), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=14)> Public 残高() As Char       '14...残高
        <VBFixedString(7), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=7)> Public データレコード件数() As Char        '7...データレコード件数
        <VBFixedString(123), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=123)> Public ダミー() As Char      '123...ダミー
        <VBFixedString(1), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=1)> Public 改行コード() As Char                '1 ... 改行コード
    End Structure
    ''' <summary>
    ''' Overwritten by each trailer record. Of its fields, pnss_TransTR uses only 残高.
    ''' </summary>
    Private vmu_FRECEIVETR As FRECEIVETR

    ''' <summary>
    ''' pnss_GetKigyouCode sets this to how many non-blank codes it added to ocbo_TouCenter, and to
    ''' 0 when the query returns nothing.
    ''' </summary>
    Private vgs_ToKen As Integer
    ''' <summary>
    ''' True when pnss_TransHD inserted the current header row. pnss_TransTR then sets the count
    ''' columns outright instead of adding to the stored values.
    ''' </summary>
    Private vgs_NewFlg As Boolean
    ''' <summary>
    ''' True while the current header's 預金種目 is "9". Every call into the pffs_ZandakaSave routines
    ''' and pfss_SyukkinSave in this form is gated on it.
    ''' </summary>
    Private vgs_KamokuFlg As Boolean
    ''' <summary>
    ''' Cleared at the start of pnss_FileToDB and set by any header whose 預金種目 is "9". Nothing in
    ''' the file loop clears it, so one such header is enough for pfss_ZandakaKeisan and
    ''' pfss_SyukkinSUM to run once after the file is read.
    ''' </summary>
    Private vgs_BetudanFlg As Boolean
    ''' <summary>
    ''' Counts kind-21 details with 入金区分 "0" since the last trailer. pnss_TransTR adds it into the
    ''' header counts and then resets it to 0 for the next block.
    ''' </summary>
    Private vgs_DataCNT As Integer

    ''' <summary>
    ''' Shared history record. pnss_Syokai fills in user, program, operation and time; pnss_TransHD
    ''' fills OtherInfo and pnss_TransTR fills TotalCount. It is then written by pnss_FileToDB, or
    ''' by pnss_Syokai with ResultID "9".
    ''' </summary>
    Private RirekiInfo As strRirekiInfo

    ''' <summary>
    ''' An upper bound of 2 gives three slots. The Load handler fills only slots 0 and 1.
    ''' </summary>
    Private ocsc_ToolButton(2) As Button

    ''' <summary>
    ''' Puts the designer buttons into the array, centers the form and fills ocbo_Center through
    ''' pfss_SetObvatroCenterList. Selecting an entry in that list is what fills the labels and the
    ''' 当方 list.
    ''' </summary>
    Private Sub FM_IRS02_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        TraceLog.InfoLog(vgs_UserID, "開始")

        ocsc_ToolButton(0) = ocsc_ToolButton_0
        ocsc_ToolButton(1) = ocsc_ToolButton_1


        pfss_Centering(Me)

        Dim lvs_Index As Object = 0

        '銀行情報取得SQL発行
        pfss_SetObvatroCenterList(ocbo_Center)

        TraceLog.InfoLog(vgs_UserID, "終了")

    End Sub


    ''' <summary>
    ''' Fills ocbo_TouCenter with the distinct 当方センター確認コード values paired in 口座名義TBL with the bank
    ''' center code now shown in olbl_GinCenter. Rows come from vgo_DB.
    ''' </summary>
    Private Sub pnss_GetKigyouCode()
        TraceLog.DebugLog(vgs_UserID, "開始")

        Dim lvs_SQL As String
        lvs_SQL = " select  DISTINCTROW 当方センター確認コード"
        lvs_SQL = lvs_SQL & " from 口座名義TBL"
        ' Single quotes in the label text are doubled so the value stays one SQL literal: a label
        ' A'B becomes 'A''B'.
        lvs_SQL = lvs_SQL & " where 銀行センター確認コード = '" & Replace(olbl_GinCenter.Text, "'", "''") & "'"
        lvs_SQL = lvs_SQL & " GROUP BY 銀行センター確認コード, 当方センター確認コード"

        Dim lvo_Rs As FTRLibrary.PCBank.FBWCommon.DB.Recordset
        lvo_Rs = vgo_DB.Execute(lvs_SQL)

        ' Reset before the list is rebuilt. An empty result leaves both the count at 0 and the
        ' list empty.
        vgs_ToKen = 0

        ocbo_TouCenter.Items.Clear()
        If lvo_Rs.EOF Then
            vgs_ToKen = 0
        Else
            Do Until lvo_Rs.EOF
                ' Appending "" turns a DBNull value into an empty string so Trim can work on it.
                ' Null or blank codes are neither added nor counted.
                If Trim(lvo_Rs.Fields("当方センター確認コード").Value & "") <> "" Then
                    ocbo_TouCenter.Items.Add(lvo_Rs.Fields("当方センター確認コード").Value)
                    vgs_ToKen = vgs_ToKen + 1
                End If
                lvo_Rs.MoveNext()
            Loop
        End If

        lvo_Rs.Close()

        TraceLog.DebugLog(vgs_UserID, "終了")
    End Sub


    ''' <summary>
    ''' The selected item's ItemData is the key for pfss_GetObvatroCenterInfo. Its results fill the
    ''' labels, and the bank center code then rebuilds the 当方センター list.
    ''' </summary>
    Private Sub ocbo_Center_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocbo_Center.SelectedIndexChanged

        TraceLog.InfoLog(vgs_UserID, "開始")

        Dim lvs_CenterCode As String
        Dim lvs_Call As String
        Dim lvs_CenterName As String


        'コンボボックスが未選択の場合処理を抜ける
        If ocbo_Center.SelectedIndex = -1 Then
            ' This branch also runs when pnss_Syokai sets SelectedIndex to -1 after a successful
            ' import. That clears the three labels without touching the 当方 list.
            olbl_GinCenter.Text = ""
            olbl_Call.Text = ""
            olbl_CenterName.Text = ""
            TraceLog.InfoLog(vgs_UserID, "終了")
            Exit Sub
        End If

        Call pfss_GetObvatroCenterInfo(VB6.GetItemData(ocbo_Center, ocbo_Center.SelectedIndex), lvs_CenterCode, lvs_Call, lvs_CenterName)

        ' The labels show whatever the call left in the three locals. pfss_SetCompanyCodeList
        ' reads olbl_GinCenter afterwards, so the labels must be set before that call.
        olbl_GinCenter.Text = lvs_CenterCode
        olbl_Call.Text = lvs_Call
        olbl_CenterName.Text = lvs_CenterName

        '当方センターコンボボックス設定
        Call pfss_SetCompanyCodeList(ocbo_TouCenter, olbl_GinCenter.Text)

        TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub

    ''' <summary>
    ''' Runs the stored query Q_IKM5_S通信情報取得 and shows its center name, bank center code and phone
    ''' number, or blanks all three when no row comes back. The first list entry maps to parameter
    ''' 1; any other index, including -1, maps to parameter 2.
    ''' </summary>
    Private Sub pnss_GetBKakuninCode()
        TraceLog.DebugLog(vgs_UserID, "開始")

        Dim lvs_SQL As Object
        Dim lvo_IrRs As Object

        Dim ivi_InputKbn As Integer

        '相手センターが選択されていた場合
        If ocbo_Center.SelectedIndex = 0 Then
            ivi_InputKbn = 1
        Else
            ivi_InputKbn = 2
        End If

        'Migration_ViewDefの対象コマンドがrdoQueryDefのとき、
        '変数の宣言方法を「Dim 変数名 As QueryDef」とするように報告がありました。
        lvs_SQL = vgo_DB.ViewsCommand("Q_IKM5_S通信情報取得")
        ' The objects are late-bound, so ! is a by-name lookup: it sets the query's PARAM1 before
        ' Execute.
        lvs_SQL!PARAM1 = ivi_InputKbn
        lvo_IrRs = lvs_SQL.Execute()

        ' Only the first returned row is used. Further rows are ignored before both objects are
        ' closed.
        If lvo_IrRs.EOF = False Then
            olbl_CenterName.Text = lvo_IrRs!相手センター名
            olbl_GinCenter.Text = lvo_IrRs!銀行センター確認コード
            olbl_Call.Text = lvo_IrRs!使用電話番号
        Else
            olbl_CenterName.Text = ""
            olbl_GinCenter.Text = ""
            olbl_Call.Text = ""
        End If


        lvo_IrRs.Close()
        lvs_SQL.Close()

        TraceLog.DebugLog(vgs_UserID, "終了")
    End Sub

    Private Sub ocbo_TouCenter_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocbo_TouCenter.SelectedIndexChanged
        TraceLog.InfoLog(vgs_UserID, "開始")

        ' Each new 当方 selection replaces the password box with what pffs_GetAnsyo returns for that
        ' code, so anything typed before the change is discarded.
        otxt_TsuushinPass.Text = pffs_GetAnsyo(Me.ocbo_TouCenter.Text)

        TraceLog.InfoLog(vgs_UserID, "終了")

    End Sub

    ''' <summary>
    ''' Both buttons and the whole form stay disabled while the send and import run, so a second
    ''' click cannot start another run. Everything is enabled again once ocsc_ToolButton_Click
    ''' returns.
    ''' </summary>
    Private Sub ocsc_ToolButton_0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_ToolButton_0.Click
        TraceLog.InfoLog(vgs_UserID, "開始")

        ocsc_ToolButton_0.Enabled = False
        ocsc_ToolButton_1.Enabled = False
        Me.Enabled = False

        Call ocsc_ToolButton_Click(0)

        ocsc_ToolButton_0.Enabled = True
        ocsc_ToolButton_1.Enabled = True
        Me.Enabled = True

        TraceLog.InfoLog(vgs_UserID, "終了")

    End Sub
    Private Sub ocsc_ToolButton_1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ocsc_ToolButton_1.Click
        TraceLog.InfoLog(vgs_UserID, "開始")

        ' Closing needs no guard against reentry, because the form is closed and disposed inside
        ' the call.
        Call ocsc_ToolButton_Click(1)

        TraceLog.InfoLog(vgs_UserID, "終了")
    End Sub

    ''' <summary>
    ''' Index 0 runs the send and import and shows message 6036 only when pnss_preSyokai returns
    ''' True. Index 1 closes and disposes the form. Any other index does nothing.
    ''' </summary>
    Private Sub ocsc_ToolButton_Click(ByRef Index As Integer)

        TraceLog.DebugLog(vgs_UserID, "開始")

        Select Case Index
            Case 0 : 'F1
                '通信開始
                If pnss_preSyokai() Then
                    DispMsg(6036, "")
                End If

            Case 1 : 'F2
                '画面終了
                Me.Close()
                Me.Dispose()

        End Select

        TraceLog.DebugLog(vgs_UserID, "終了")


    End Sub


    Private Function pnss_preSyokai() As Boolean

        TraceLog.DebugLog(vgs_UserID, "開始")

        ' Adds only trace entries around pnss_Syokai and passes its result through unchanged.
        pnss_preSyokai = pnss_Syokai

        TraceLog.DebugLog(vgs_UserID, "終了")

    End Function

    ''' <summary>
    ''' Returns True only when every check passes, the send returns 0 and pnss_FileToDB succeeds.
    ''' Order: check the center, the 当方 code and the password, then fill lvo_Send with the fixed
    ''' service values, both passwords taken from the same box. Then send, clear the reception
    ''' flags, import, and on success reset the inputs. Each early exit returns False and moves
    ''' focus to the input or button the user must act on.
    ''' </summary>
    Private Function pnss_Syokai() As Boolean

        TraceLog.DebugLog(vgs_UserID, "開始")

        Dim lvo_Send As Send_Global
        Dim lvi_SendResult As Integer

        ' Starts as False so every Exit Function below returns failure without needing its own
        ' assignment.
        pnss_Syokai = False

        'センターコードコンボボックスが未選択の場合
        If ocbo_Center.SelectedIndex = -1 Then
            ' No center chosen: pfss_ErrMsg shows message 7249 and focus moves to the center list.
            ' Nothing is sent.
            Call pfss_ErrMsg(7249)
            ocbo_Center.Select()

            TraceLog.DebugLog(vgs_UserID, "終了")

            Exit Function

        End If

        'コードコンボボックスが未選択の場合
        If ocbo_TouCenter.SelectedIndex = -1 Then
            ' A center without a 当方 code is rejected the same way with message 7129.
            Call pfss_ErrMsg(7129)
            ocbo_TouCenter.Select()

            TraceLog.DebugLog(vgs_UserID, "終了")

            Exit Function
        End If

        '通信パスのチェック
        If pffs_CheackTusin(otxt_TsuushinPass.Text, True) = False Then
            ' pffs_CheackTusin decides whether the password is acceptable. On False, focus returns
            ' to the box and nothing is sent.
            otxt_TsuushinPass.Select()

            TraceLog.DebugLog(vgs_UserID, "終了")

            Exit Function
        End If

        'サービス番号の設定
        lvo_Send.ServiceNum = 217

        'センターコード１の設定
        lvo_Send.CenterCode1 = olbl_GinCenter.Text

        'センターコード２の設定
        lvo_Send.CenterCode2 = Me.ocbo_TouCenter.Text

        'パスワード１の設定
        lvo_Send.PassWord1 = otxt_TsuushinPass.Text

        'パスワード２の設定
        lvo_Send.PassWord2 = otxt_TsuushinPass.Text

        'サイクルコードの設定
        lvo_Send.CycleCode = "01"

        'データ送信区分の設定
        lvo_Send.SendProc = 1

        '委託者コード
        lvo_Send.ItakuCode = ""


        ''' 履歴情報 設定 ''''''''''''''''
        With RirekiInfo
            ' Only identity and time are set here. ResultID, counts and OtherInfo are filled in
            ' later by the import routines or by the failure paths below.
            .UseDateTime = Now
            .UserID = vgs_UserID
            .ProgramID = "FM_IRS02"
            .OperateID = "110"
        End With

        '処理後フォーカスが帰ってくる為、再設定
        lvi_SendResult = pffs_FileSend(Me, lvo_Send)
        ' pffs_FileSend takes focus away while it runs, so the form is activated again before any
        ' message box or focus change below. Next, pnss_ZyusinCLS clears 今回受信有無 on every header
        ' before import. Afterwards only headers that got a kind-21 deposit detail in this run
        ' carry 1. That also happens when vgs_RK_Nothing is True, even if the send failed.
        Me.Activate()

        '照会（非ゼロ送信分を）終了した場合
        If lvi_SendResult = 0 Or vgs_RK_Nothing Then
            '処置が成功した場合受信テーブルをキャンセル
            Call pnss_ZyusinCLS()
        End If

        '送信失敗時
        If lvi_SendResult <> 0 Then
            ' A result of 1 ends without a history entry. Any other nonzero result writes the
            ' history with ResultID "9" before returning.
            If lvi_SendResult <> 1 Then

                '履歴情報 設定
                RirekiInfo.ResultID = "9"
                Call pfss_RirekiJoho(RirekiInfo)


            End If

            ' F1 is enabled and focused so the user can retry. The click handler enables it again
            ' after this function returns.
            ocsc_ToolButton_0.Enabled = True
            ocsc_ToolButton_0.Select()
            ocsc_ToolButton_0.Focus()

            TraceLog.DebugLog(vgs_UserID, "終了")

            Exit Function

        End If

        '照会した結果ファイルをＤＢに登録します
        If pnss_FileToDB() = False Then
            '履歴情報 設定
            RirekiInfo.ResultID = "9"
            ' pnss_FileToDB has already shown its own message and set the RirekiInfo counts, so
            ' only ResultID "9" is added before writing. The selections and password stay on
            ' screen.
            Call pfss_RirekiJoho(RirekiInfo)

            TraceLog.DebugLog(vgs_UserID, "終了")

            Exit Function

        End If

        ' Setting the index to -1 also fires ocbo_Center_SelectedIndexChanged, whose -1 branch
        ' blanks the labels. The 当方 list keeps its selection.
        ocbo_Center.SelectedIndex = -1
        olbl_CenterName.Text = ""
        olbl_Call.Text = ""
        olbl_GinCenter.Text = ""
        otxt_TsuushinPass.Text = ""
        pnss_Syokai = True

        TraceLog.DebugLog(vgs_UserID, "終了")

    End Function


    '送信チェック処理
    Private Function pnss_FileToDB() As Boolean

        ' Reads the FRECEIVE file under vgs_Path and picks a handler from each record's first one
        ' or two characters. It returns True only when no kind-21 detail was rejected. A thrown
        ' error from any called routine, such as a bad date or a database failure, lands in
        ' PCBERR_BOTT, which shows a message, closes the file and returns False. At the end the
        ' history is written as success, or as a separate 取込不能 entry.
        TraceLog.DebugLog(vgs_UserID, "開始")

        Dim lvi_RetHDNum As Integer
        Dim vli_FileNo As Integer
        ' Declared as Byte, so the peeked text is converted to a number: "2" becomes 2 and "21"
        ' becomes 21. The Select Case then compares these numbers against the string cases. A
        ' non-digit character raises a conversion error that goes to the handler.
        Dim lvs_RecKbn As Byte   'データレコードの基本（ヘッダー,明細１,２・・・,集計など）
        Dim lvs_kbetu As Byte    '識別表示（総合,給与,賞与）

        ' 取込情報
        Dim lvi_AllCount As Integer = 0       ' 照会件数
        ' Counts rejected kind-21 details across the whole file. It decides the return value and
        ' the 取込不能 history.
        Dim lvi_ErrCount As Integer = 0       ' エラー件数
        ' Counts rejected kind-21 details since the last trailer. pnss_TransTR adds it to the
        ' header's 識別表示, and it is reset after each trailer.
        Dim lvi_ErrRecCount_Kobetsu As Integer = 0       ' エラー件数

        ' The unstructured handler also catches exceptions rethrown from the Try blocks in
        ' pnss_TransHD, pnss_TransDT1, pnss_TransTR and the balance routines.
        On Error GoTo PCBERR_BOTT

        'データ件数クリア
        vgs_DataCNT = 0

        '別段預金更新フラグクリア
        vgs_BetudanFlg = False


        ' FreeFile gives an unused file number, so this form's file does not clash with any other
        ' handle open in the process.
        vli_FileNo = FreeFile()

        ' Opened for sequential input, with cgs_FILE_200 as the record-length argument.
        FileOpen(vli_FileNo, vgs_Path & "FRECEIVE", OpenMode.Input, , , cgs_FILE_200)

        Do Until EOF(vli_FileNo)

            '１レコードの基本，識別表示を取得する
            lvs_RecKbn = InputString(vli_FileNo, 1)
            ' Peek then rewind: reading one character moves the position forward by one, and the
            ' Seek moves it back. For example, reading at 203 leaves the position at 204, and the
            ' Seek returns it to 203, so each record reader starts at column 1 of its record.
            Seek(vli_FileNo, Seek(vli_FileNo) - 1)

            Select Case lvs_RecKbn
                Case "1"
                    'ヘッダーレコードの場合
                    lvi_RetHDNum = pnss_TransHD(vli_FileNo)
                    ' Counts header records only. A value above 1 makes the history show the
                    ' number of headers in place of one header's details.
                    lvi_AllCount += 1

                Case "2"

                    ' For a "2" record the first two characters are peeked, for example "21", and
                    ' both are rewound, so the reader again starts at column 1.
                    lvs_kbetu = InputString(vli_FileNo, 2)
                    Seek(vli_FileNo, Seek(vli_FileNo) - 2)

                    Select Case lvs_kbetu

                        Case "21"
                            'データレコード１の場合
                            If pnss_TransDT1(vli_FileNo, lvi_RetHDNum) <> 0 Then
                                lvi_ErrCount += 1
                                lvi_ErrRecCount_Kobetsu += 1
                            End If

                        ' Any kind-2 record whose second character is not "1" goes to
                        ' pnss_TransDT2, which never inserts a detail row.
                        Case Else
                            'データレコード２の場合（エラーの時だけ登録）
                            Call pnss_TransDT2(vli_FileNo, lvi_RetHDNum)
                    End Select
                Case "8"
                    'トレーラーレコードの場合
                    Call pnss_TransTR(vli_FileNo, lvi_RetHDNum, lvi_ErrRecCount_Kobetsu)
                    lvi_ErrRecCount_Kobetsu = 0

                ' A "9" record ends reading even if data follows it. Without one, reading stops at
                ' end of file.
                Case "9"
                    'エンドレコードの場合
                    Exit Do

            End Select

        Loop

        ' The file is closed before any history write or message box, so it is not held open while
        ' a dialog waits for the user.
        FileClose(vli_FileNo)

        '' エラー無し 
        If lvi_ErrCount = 0 Then
            ' With a single header, OtherInfo keeps what pnss_TransHD set (center, 預金種目 text,
            ' account). With more, it becomes the header count, such as "3件照会" for three headers,
            ' and the totals written by the trailer are zeroed.
            If lvi_AllCount > 1 Then
                ' 件数 1 より多い場合
                With RirekiInfo
                    .FurikomiDate = System.DateTime.MinValue
                    .TotalCount = 0
                    .TotalValue = 0
                    .OtherInfo = lvi_AllCount & "件照会"
                End With
            End If

            'データ作成完了
            RirekiInfo.UseDateTime = Now
            ' Success is recorded with ResultID "0" and a fresh timestamp.
            RirekiInfo.ResultID = "0"
            Call pfss_RirekiJoho(RirekiInfo)
        Else

            ' 履歴情報 取込不能情報セット
            Dim iRKB As strRirekiInfo
            With iRKB
                .UserID = RirekiInfo.UserID
                .ProgramID = RirekiInfo.ProgramID
                .OperateID = RirekiInfo.OperateID
                .ResultID = "9"
                .FurikomiDate = System.DateTime.MinValue
                .TotalCount = 0
                .TotalValue = 0
                .UseDateTime = Now
                .OtherInfo = String.Format("取込不能情報4　不能明細数 {0},{1}", lvi_ErrCount, Trim(ocbo_TouCenter.Text))
            End With
            Call pfss_RirekiJoho(iRKB)


            '件数情報 設定 
            If lvi_AllCount > 1 Then
                ' 件数 1 より多い場合
                RirekiInfo.FurikomiDate = System.DateTime.MinValue
                RirekiInfo.OtherInfo = lvi_AllCount & "件照会"
            End If
            ' RirekiInfo is only prepared here and not written. pnss_Syokai writes it with
            ' ResultID "9" after receiving False.
            RirekiInfo.TotalCount = 0
            RirekiInfo.TotalValue = 0

            RirekiInfo.UseDateTime = Now

            ' Tells the user to look at the 取込不能 history, which pnss_TransDT1 and the entry above
            ' have already written.
            MsgBox("ｴﾗｰｺｰﾄﾞ：2254" & vbCrLf & _
             "データの一部に不足情報があり" & vbCrLf & _
             "取り込みが出来ませんでした。" & vbCrLf & _
             "取込不能明細については" & vbCrLf & _
             "操作履歴（取込不能履歴）をご確認ください。", MsgBoxStyle.Exclamation Or MsgBoxStyle.MsgBoxSetForeground, "エラー")

        End If

        ' Runs even when some details were rejected, but never on the error-handler path, because
        ' that path returns before reaching here.
        If vgs_BetudanFlg = True Then
            Call pfss_ZandakaKeisan()
            Call pfss_SyukkinSUM()
        End If

        ' True only when the whole file produced no rejected kind-21 detail.
        pnss_FileToDB = IIf(lvi_ErrCount = 0, True, False)
        TraceLog.DebugLog(vgs_UserID, "終了")

        Exit Function

' Reached from any runtime error in the loop or in a called routine. History is not written here;
' pnss_Syokai records ResultID "9" when it sees False.
PCBERR_BOTT:
        TraceLog.ErrorLog(vgs_UserID, Err.Description)
        MsgBox("ｴﾗｰｺｰﾄﾞ：2026" & vbCrLf & _
               "データ正常受信後、データベース更新にて" & vbCrLf & _
               "エラーが発生しました。" & vbCrLf & _
               "ＥＢサービスセンター（TEL 0120-000-000）に" & vbCrLf & _
               "ご照会ください。", MsgBoxStyle.Exclamation Or MsgBoxStyle.MsgBoxSetForeground, "エラー")

        ' Closes the file number so a later attempt can open FRECEIVE again.
        FileClose(vli_FileNo)        '再度ファイルを開かないようにバグ対応

        pnss_FileToDB = False

        TraceLog.DebugLog(vgs_UserID, "終了")


    End Function
    ''' <summary>
    ''' Reads one header record and finds the header row matching the chosen 当方 code, bank, branch,
    ''' 預金種目 and account, creating it with zero counters when none matches. It returns that row's
    ''' HEAD_ID, which pnss_FileToDB passes to every following record until the next header. It also
    ''' sets vgs_NewFlg and vgs_KamokuFlg, may set vgs_BetudanFlg, and puts the header's summary
    ''' into RirekiInfo.OtherInfo.
    ''' </summary>
    Private Function pnss_TransHD(ByRef vas_FileNo As Integer) As Integer

        TraceLog.DebugLog(vgs_UserID, "開始")

        Dim lvi_ID As Integer

        'レコードの取得
        With vmu_FRECEIVEHD
            ' Reads in structure order: 200 data characters, then 改行コード twice.
            .データ区分 = InputString(vas_FileNo, 1)
            .種別コード = InputString(vas_FileNo, 2)
            .コード区分 = InputString(vas_FileNo, 1)
            .依頼人コード = InputString(vas_FileNo, 10)
            .依頼人名 = InputString(vas_FileNo, 40)
            .取組日 = InputString(vas_FileNo, 4)
            .仕向銀行コード = InputString(vas_FileNo, 4)
            .仕向銀行名 = InputString(vas_FileNo, 15)
            .仕向支店コード = InputString(vas_FileNo, 3)
            .仕向支店名 = InputString(vas_FileNo, 15)
            .預金種目 = InputString(vas_FileNo, 1)
            .口座番号 = InputString(vas_FileNo, 7)
            .ダミー = InputString(vas_FileNo, 97)
            .改行コード = InputString(vas_FileNo, 1)
            ' The second read takes the second line-end character and overwrites the first. Each
            ' record therefore takes 202 characters, and the next record starts at position 203.
            .改行コード = InputString(vas_FileNo, 1)
        End With
        Dim lvs_sqlstr As String
        ' The match key is the trimmed combo text plus the header's bank code, branch code,
        ' numeric 預金種目 and 口座番号.
        lvs_sqlstr = "select * from 総振らくらくヘッダ "
        lvs_sqlstr = lvs_sqlstr & "where 当方センター確認コード = '" & Replace(Trim(ocbo_TouCenter.Text), "'", "''")
        lvs_sqlstr = lvs_sqlstr & "' and 仕向銀行コード = '" & Replace(Trim(New String(vmu_FRECEIVEHD.仕向銀行コード)), "'", "''")
        lvs_sqlstr = lvs_sqlstr & "' and 仕向支店コード = '" & Replace(Trim(New String(vmu_FRECEIVEHD.仕向支店コード)), "'", "''")
        ' 預金種目 goes through Val, so "9" matches the number 9 and a blank field matches 0.
        lvs_sqlstr = lvs_sqlstr & "' and 預金種目 = " & Val(New String(vmu_FRECEIVEHD.預金種目))
        lvs_sqlstr = lvs_sqlstr & " and 口座番号 = '" & Replace(New String(vmu_FRECEIVEHD.口座番号), "'", "''") & "'"

        Dim lvo_IrRs As FTRLibrary.PCBank.FBWCommon.DB.Recordset
        ' The recordset is opened before BeginTrans. The AddNew or edit below happens inside the
        ' transaction.
        lvo_IrRs = vgo_IRDB.Execute(lvs_sqlstr)

        Try
            vgo_IRDB.BeginTrans()


            ' No match means a new header. vgs_NewFlg tells pnss_TransTR to write the counts
            ' outright for this block.
            If lvo_IrRs.RecordCount = 0 Then
                vgs_NewFlg = True
                lvo_IrRs.AddNew(True)

                lvo_IrRs.Fields("作成日").Value = Now

                lvo_IrRs.Fields("当方センター確認コード").Value = Trim(ocbo_TouCenter.Text)

                ' Blank text fields are stored as a single space, not an empty string.
                lvo_IrRs.Fields("仕向銀行コード").Value = IIf(Trim(New String(vmu_FRECEIVEHD.仕向銀行コード)) = "", " ", Trim(New String(vmu_FRECEIVEHD.仕向銀行コード)))
                lvo_IrRs.Fields("仕向銀行名カナ").Value = IIf(Trim(New String(vmu_FRECEIVEHD.仕向銀行名)) = "", " ", Trim(New String(vmu_FRECEIVEHD.仕向銀行名)))
                lvo_IrRs.Fields("仕向支店コード").Value = IIf(Trim(New String(vmu_FRECEIVEHD.仕向支店コード)) = "", " ", Trim(New String(vmu_FRECEIVEHD.仕向支店コード)))
                lvo_IrRs.Fields("仕向支店名カナ").Value = IIf(Trim(New String(vmu_FRECEIVEHD.仕向支店名)) = "", " ", Trim(New String(vmu_FRECEIVEHD.仕向支店名)))
                lvo_IrRs.Fields("預金種目").Value = Val(New String(vmu_FRECEIVEHD.預金種目))
                lvo_IrRs.Fields("口座番号").Value = IIf(Trim(New String(vmu_FRECEIVEHD.口座番号)) = "", " ", Trim(New String(vmu_FRECEIVEHD.口座番号)))

                ' The new row starts with every counter at 0. pnss_TransTR later sets 合計件数, 保留件数
                ' and 識別表示 from the block's counts.
                lvo_IrRs.Fields("今回受信有無").Value = 0
                lvo_IrRs.Fields("再振込件数").Value = 0
                lvo_IrRs.Fields("組戻し件数").Value = 0
                lvo_IrRs.Fields("手作業件数").Value = 0
                lvo_IrRs.Fields("保留件数").Value = 0
                lvo_IrRs.Fields("合計件数").Value = 0
                lvo_IrRs.Fields("識別表示").Value = 0
                lvo_IrRs.Fields("依頼人明細識別").Value = 0
                lvo_IrRs.Fields("ソート順Ｄ").Value = 0
                lvo_IrRs.Fields("不突合有無").Value = 0
                lvo_IrRs.Fields("不突合金額").Value = 0


            Else
                vgs_NewFlg = False
                ' An existing header's ID is taken here. For a new row it is known only after
                ' Update.
                lvi_ID = CInt(lvo_IrRs.Fields("HEAD_ID").Value)

            End If
            ' The bank center code is refreshed on both new and existing rows, so it always
            ' reflects the current center choice.
            lvo_IrRs.Fields("銀行センター確認コード").Value = Trim(olbl_GinCenter.Text)

            '預金科目
            Dim lvs_KamokuSQL As String
            ' The row's numeric 預金種目 is looked up in CS預金種目 through vgo_DB, not vgo_IRDB. No match
            ' leaves the text empty.
            lvs_KamokuSQL = "CS預金種目 WHERE コード = " & lvo_IrRs.Fields("預金種目").Value
            Dim lvo_KamokuRs As FTRLibrary.PCBank.FBWCommon.DB.Recordset
            lvo_KamokuRs = vgo_DB.Execute(lvs_KamokuSQL)
            Dim lvs_Kamoku As String
            If lvo_KamokuRs.EOF Then
                lvs_Kamoku = ""
            Else
                lvo_KamokuRs.MoveFirst()
                lvs_Kamoku = lvo_KamokuRs.Fields("内容").Value
            End If
            lvo_KamokuRs.Close()

            '' トレイスログ
            RirekiInfo.OtherInfo = lvo_IrRs.Fields("当方センター確認コード").Value & "," & lvs_Kamoku & "," & Val(lvo_IrRs.Fields("口座番号").Value)
            ' Before this write, OtherInfo was set to code, 預金種目 text and account as a number:
            ' 口座番号 "0012345" becomes "…,…,12345".
            lvo_IrRs.Update()

            If vgs_NewFlg Then
                ' NewNo is read only after Update has saved the row. Reading it earlier would not
                ' give the new row's ID.
                lvi_ID = lvo_IrRs.NewNo
            End If

            vgo_IRDB.CommitTrans()
        Catch oExcept As Exception
            '処理失敗時
            TraceLog.ErrorLog(vgs_UserID, oExcept)
            ' The exception is rethrown after rollback and reaches pnss_FileToDB's handler, which
            ' stops the import.
            vgo_IRDB.RollbackTrans()
            Throw oExcept
        End Try

        lvo_IrRs.Close()

        ' Only the character "9" turns on balance tracking for this header's block. vgs_BetudanFlg
        ' is only ever set here; it is cleared at the start of pnss_FileToDB.
        If New String(vmu_FRECEIVEHD.預金種目) <> "9" Then
            vgs_KamokuFlg = False
        Else
            vgs_KamokuFlg = True
            vgs_BetudanFlg = True
        End If

        ' lvi_ID stays 0 only if neither branch gave it a value.
        pnss_TransHD = lvi_ID
        TraceLog.DebugLog(vgs_UserID, "終了")
    End Function
    ''' <summary>
    ''' Reads one kind-21 record for header vms_HDNumber. When 入金区分 is "0", it marks the header as
    ''' received, inserts a detail row and, for headers with 預金種目 "9", updates balances. Other
    ''' values only update balances. Returns 1 when 当初振込日 gives no valid date, after writing three
    ''' 取込不能 history entries and inserting nothing. Returns 0 otherwise.
    ''' </summary>
    Private Function pnss_TransDT1(ByRef vms_FileNo As Integer, ByRef vms_HDNumber As Integer) As Integer

        Dim lvd_Hizuke As Date
        Dim lvd_Sagaku As Decimal
        Dim lvd_Zandaka As Decimal
        Dim lvo_kamokuRs As FTRLibrary.PCBank.FBWCommon.DB.Recordset
        Dim lvo_jyutensyoRs As FTRLibrary.PCBank.FBWCommon.DB.Recordset
        Dim lvs_kamoku As String = ""
        Dim lvs_errkbn As String = ""
        Dim iRKB As strRirekiInfo

        ' 0 is the default. It is changed only on the invalid-date path.
        pnss_TransDT1 = 0

        With vmu_FRECEIVEDT1
            .データ区分 = InputString(vms_FileNo, 1)
            .レコード区分 = InputString(vms_FileNo, 1)
            .当初会社コード = InputString(vms_FileNo, 10)
            .入金日 = InputString(vms_FileNo, 8)
            .被仕向銀行コード = InputString(vms_FileNo, 4)
            .被仕向銀行名 = InputString(vms_FileNo, 15)
            .被仕向支店コード = InputString(vms_FileNo, 3)
            .被仕向支店名 = InputString(vms_FileNo, 15)
            .当初振込日 = InputString(vms_FileNo, 4)
            .預金種目 = InputString(vms_FileNo, 1)
            .口座番号 = InputString(vms_FileNo, 7)
            .受取人名 = InputString(vms_FileNo, 30)
            .振込金額 = InputString(vms_FileNo, 10)
            .新規コード = InputString(vms_FileNo, 1)
            .顧客コード1 = InputString(vms_FileNo, 10)
            .顧客コード2 = InputString(vms_FileNo, 10)
            .振込指定区分 = InputString(vms_FileNo, 1)
            .取消コード = InputString(vms_FileNo, 1)
            .振込不能事由コード = InputString(vms_FileNo, 2)
            .貸越区分 = InputString(vms_FileNo, 1)
            .残高 = InputString(vms_FileNo, 14)
            .入金区分 = InputString(vms_FileNo, 1)
            .ダミー = InputString(vms_FileNo, 50)
            .改行コード = InputString(vms_FileNo, 1)
            .改行コード = InputString(vms_FileNo, 1)

            ' An 入金日 that CDate rejects throws here, before any database work, and ends the whole
            ' import.
            lvd_Hizuke = CDate(Mid(New String(vmu_FRECEIVEDT1.入金日), 1, 4) & "/" & Mid(New String(vmu_FRECEIVEDT1.入金日), 5, 2) & "/" & Mid(New String(vmu_FRECEIVEDT1.入金日), 7, 2))

            '貸越区分
            If .貸越区分 = "1" Then
                ' With 貸越区分 "1", 残高 "00000000012345" stays 12345. With "0" it becomes -12345. This
                ' signed value is what the balance routines store as the kind-3 銀行残高.
                lvd_Zandaka = Val(.残高)
            Else
                lvd_Zandaka = Val(.残高) * -1
            End If

            '振込金額
            lvd_Sagaku = Val(vmu_FRECEIVEDT1.振込金額)


            ' Only "0" records are counted in vgs_DataCNT and inserted. Any other value returns 0
            ' straight away, after adjusting balances when the header's 預金種目 is "9".
            If .入金区分 = "0" Then

                vgs_DataCNT = vgs_DataCNT + 1
            Else
                If vgs_KamokuFlg = True Then
                    ' For these non-inserted records, 取消コード "0" adds the amount to the bank side
                    ' of kind 1 through pffs_ZandakaSave2. Any other code subtracts it from kind 2
                    ' through pffs_ZandakaSave4 and records a withdrawal with False.
                    If New String(vmu_FRECEIVEDT1.取消コード) = "0" Then
                        Call pffs_ZandakaSave2(vms_HDNumber, lvd_Hizuke, lvd_Zandaka, lvd_Sagaku)
                    Else
                        Call pffs_ZandakaSave4(vms_HDNumber, lvd_Hizuke, lvd_Zandaka, lvd_Sagaku)
                        Call pfss_SyukkinSave(vms_HDNumber, lvd_Hizuke, lvd_Sagaku, False, 1, -1, -1)
                    End If
                End If
                Exit Function
            End If
        End With

        Dim lvo_IrRs As FTRLibrary.PCBank.FBWCommon.DB.Recordset
        Dim lvs_Save As String



        ' The header is marked as received in its own transaction, committed before the detail
        ' insert. The mark stays even if this detail is rejected below.
        Try
            vgo_IRDB.BeginTrans()
            '***********************************************
            lvo_IrRs = vgo_IRDB.Execute("select HEAD_ID,今回受信有無,最新受信日時 from 総振らくらくヘッダ where HEAD_ID = " & vms_HDNumber)
            lvo_IrRs.Fields("今回受信有無").Value = 1
            lvo_IrRs.Fields("最新受信日時").Value = Now
            lvo_IrRs.Update()
            lvo_IrRs.Close()
            vgo_IRDB.CommitTrans()

        Catch oExcept As Exception
            '処理失敗時
            TraceLog.ErrorLog(vgs_UserID, oExcept)
            vgo_IRDB.RollbackTrans()
            Throw oExcept
        End Try

        Try
            vgo_IRDB.BeginTrans()

            '***********************************************
            lvs_Save = ""
            ' 33 columns, matched by position to the 33 values appended below. Adding or removing
            ' one on either side shifts every later value.
            lvs_Save = lvs_Save & "INSERT INTO 総振らくらくデータ ("
            lvs_Save = lvs_Save & " HEAD_ID "
            lvs_Save = lvs_Save & ",取消区分 "
            lvs_Save = lvs_Save & ",振込不能事由 "
            lvs_Save = lvs_Save & ",訂正方法 "
            lvs_Save = lvs_Save & ",訂正方法表示文言 "
            lvs_Save = lvs_Save & ",当初会社コード "
            lvs_Save = lvs_Save & ",当初振込日 "
            lvs_Save = lvs_Save & ",当初受取人名カナ "
            lvs_Save = lvs_Save & ",入金日 "
            lvs_Save = lvs_Save & ",当初被仕向銀行コード "
            lvs_Save = lvs_Save & ",当初被仕向銀行名カナ "
            lvs_Save = lvs_Save & ",当初被仕向支店コード "
            lvs_Save = lvs_Save & ",当初被仕向支店名カナ "
            lvs_Save = lvs_Save & ",当初預金種目 "
            lvs_Save = lvs_Save & ",当初口座番号 "
            lvs_Save = lvs_Save & ",被仕向銀行コード "
            lvs_Save = lvs_Save & ",被仕向銀行名カナ "
            lvs_Save = lvs_Save & ",被仕向支店コード "
            lvs_Save = lvs_Save & ",被仕向支店名カナ "
            lvs_Save = lvs_Save & ",預金種目 "
            lvs_Save = lvs_Save & ",口座番号 "
            lvs_Save = lvs_Save & ",受取人名カナ "
            lvs_Save = lvs_Save & ",受取人名ソートカナ "
            lvs_Save = lvs_Save & ",振込金額 "
            lvs_Save = lvs_Save & ",新規コード "
            lvs_Save = lvs_Save & ",受取人番号１ "
            lvs_Save = lvs_Save & ",受取人番号２ "
            lvs_Save = lvs_Save & ",振込指定区分 "
            lvs_Save = lvs_Save & ",識別コード "
            lvs_Save = lvs_Save & ",明細作成日 "
            lvs_Save = lvs_Save & ",受信日時 "
            lvs_Save = lvs_Save & ",送信HEAD_ID "
            lvs_Save = lvs_Save & ",送信状態 ) "
            lvs_Save = lvs_Save & "VALUES ("
            lvs_Save = lvs_Save & SqlRC0((vms_HDNumber))
            ' String values are wrapped in doubled double quotes, giving "…" literals in the SQL.
            ' 取消コード and 振込不能事由コード pass through Val first, so "05" is stored as 5.
            lvs_Save = lvs_Save & ",""" & SqlRC0(Val(New String(vmu_FRECEIVEDT1.取消コード))) & """"
            lvs_Save = lvs_Save & ",""" & SqlRC0(Val(New String(vmu_FRECEIVEDT1.振込不能事由コード))) & """"
            ' 訂正方法 is always 4. The display text is "保留" only when 取消コード is "0" and empty
            ' otherwise.
            lvs_Save = lvs_Save & ",4"
            lvs_Save = lvs_Save & ",""" & IIf(New String(vmu_FRECEIVEDT1.取消コード) = "0", "保留", "") & """"
            lvs_Save = lvs_Save & ",""" & IIf(SqlRC0(Trim(New String(vmu_FRECEIVEDT1.当初会社コード))) = "", " ", SqlRC0(Trim(New String(vmu_FRECEIVEDT1.当初会社コード)))) & """"

            '当初振込日
            '―――――――――――――――――――――――――――――――――――――――――――――――――――――――――――――――――――――
            Dim lvm_Nen As Integer
            ' The year is inferred: a month later than today's, or the same month with a later
            ' day, means last year; otherwise this year. On month 3 day 5, 1120 gives last year,
            ' 0310 gives last year, and 0215 and 0305 give this year.
            If Val(AnsiMidB(New String(vmu_FRECEIVEDT1.当初振込日), 1, 2)) > Val(VB6.Format(Today, "m")) Then
                lvm_Nen = VB6.Format(Today, "yyyy") - 1
            ElseIf Val(AnsiMidB(New String(vmu_FRECEIVEDT1.当初振込日), 1, 2)) = Val(VB6.Format(Today, "m")) Then
                If Val(AnsiMidB(New String(vmu_FRECEIVEDT1.当初振込日), 3, 2)) > Val(VB6.Format(Today, "d")) Then
                    lvm_Nen = VB6.Format(Today, "yyyy") - 1
                Else
                    lvm_Nen = VB6.Format(Today, "yyyy")
                End If
            ElseIf Val(AnsiMidB(New String(vmu_FRECEIVEDT1.当初振込日), 1, 2)) < Val(VB6.Format(Today, "m")) Then
                lvm_Nen = VB6.Format(Today, "yyyy")
            End If

            ' Month and day are used as the file gives them, so 1120 becomes #<year>/11/20#.
            lvs_Save = lvs_Save & ",#" & lvm_Nen & "/" & AnsiMidB(New String(vmu_FRECEIVEDT1.当初振込日), 1, 2) & "/" & AnsiMidB(New String(vmu_FRECEIVEDT1.当初振込日), 3, 2) & "#"
            '―――――――――――――――――――――――――――――――――――――――――――――――――――――――――――――――――――――

            lvs_Save = lvs_Save & ",""" & IIf(SqlRC0(Trim(New String(vmu_FRECEIVEDT1.受取人名))) = "", " ", SqlRC0(Trim(New String(vmu_FRECEIVEDT1.受取人名)))) & """"
            lvs_Save = lvs_Save & ",#" & VB6.Format(lvd_Hizuke, "yyyy/mm/dd") & "#"

            ' The file's bank, branch, 預金種目 and account go into both the 当初 columns and the
            ' current columns. The two sets start out equal for each new detail.
            lvs_Save = lvs_Save & ",""" & IIf(SqlRC0(Trim(New String(vmu_FRECEIVEDT1.被仕向銀行コード))) = "", " ", SqlRC0(Trim(New String(vmu_FRECEIVEDT1.被仕向銀行コード)))) & """"
            lvs_Save = lvs_Save & ",""" & IIf(SqlRC0(Trim(New String(vmu_FRECEIVEDT1.被仕向銀行名))) = "", " ", SqlRC0(Trim(New String(vmu_FRECEIVEDT1.被仕向銀行名)))) & """"
            lvs_Save = lvs_Save & ",""" & IIf(SqlRC0(Trim(New String(vmu_FRECEIVEDT1.被仕向支店コード))) = "", " ", SqlRC0(Trim(New String(vmu_FRECEIVEDT1.被仕向支店コード)))) & """"
            lvs_Save = lvs_Save & ",""" & IIf(SqlRC0(Trim(New String(vmu_FRECEIVEDT1.被仕向支店名))) = "", " ", SqlRC0(Trim(New String(vmu_FRECEIVEDT1.被仕向支店名)))) & """"
            lvs_Save = lvs_Save & ",""" & SqlRC0(Val(New String(vmu_FRECEIVEDT1.預金種目))) & """"
            lvs_Save = lvs_Save & ",""" & IIf(SqlRC0(Trim(New String(vmu_FRECEIVEDT1.口座番号))) = "", " ", SqlRC0(Trim(New String(vmu_FRECEIVEDT1.口座番号)))) & """"
            lvs_Save = lvs_Save & ",""" & IIf(SqlRC0(Trim(New String(vmu_FRECEIVEDT1.被仕向銀行コード))) = "", " ", SqlRC0(Trim(New String(vmu_FRECEIVEDT1.被仕向銀行コード)))) & """"
            lvs_Save = lvs_Save & ",""" & IIf(SqlRC0(Trim(New String(vmu_FRECEIVEDT1.被仕向銀行名))) = "", " ", SqlRC0(Trim(New String(vmu_FRECEIVEDT1.被仕向銀行名)))) & """"
            lvs_Save = lvs_Save & ",""" & IIf(SqlRC0(Trim(New String(vmu_FRECEIVEDT1.被仕向支店コード))) = "", " ", SqlRC0(Trim(New String(vmu_FRECEIVEDT1.被仕向支店コード)))) & """"
            lvs_Save = lvs_Save & ",""" & IIf(SqlRC0(Trim(New String(vmu_FRECEIVEDT1.被仕向支店名))) = "", " ", SqlRC0(Trim(New String(vmu_FRECEIVEDT1.被仕向支店名)))) & """"
            lvs_Save = lvs_Save & ",""" & SqlRC0(Val(New String(vmu_FRECEIVEDT1.預金種目))) & """"
            lvs_Save = lvs_Save & ",""" & IIf(SqlRC0(Trim(New String(vmu_FRECEIVEDT1.口座番号))) = "", " ", SqlRC0(Trim(New String(vmu_FRECEIVEDT1.口座番号)))) & """"
            lvs_Save = lvs_Save & ",""" & IIf(SqlRC0(Trim(New String(vmu_FRECEIVEDT1.受取人名))) = "", " ", SqlRC0(Trim(New String(vmu_FRECEIVEDT1.受取人名)))) & """"
            ' The sort column takes pffs_MakeSortKey of the name. When that key is blank, it falls
            ' back to the name itself, or to a single space when the name is blank.
            If Trim(pffs_MakeSortKey(vmu_FRECEIVEDT1.受取人名)) = "" Then
                lvs_Save = lvs_Save & ",""" & IIf(SqlRC0(Trim(New String(vmu_FRECEIVEDT1.受取人名))) = "", " ", SqlRC0(Trim(New String(vmu_FRECEIVEDT1.受取人名)))) & """"
            Else
                lvs_Save = lvs_Save & ",""" & pffs_MakeSortKey(IIf(SqlRC0(Trim(New String(vmu_FRECEIVEDT1.受取人名))) = "", " ", SqlRC0(Trim(New String(vmu_FRECEIVEDT1.受取人名))))) & """"
            End If


            ' The amount goes in unquoted as a number. The next column, 新規コード, is always 0
            ' whatever the file says.
            lvs_Save = lvs_Save & "," & lvd_Sagaku
            lvs_Save = lvs_Save & "," & 0
            lvs_Save = lvs_Save & ",""" & IIf(SqlRC0(Trim(New String(vmu_FRECEIVEDT1.顧客コード1))) = "", " ", SqlRC0(Trim(New String(vmu_FRECEIVEDT1.顧客コード1)))) & """"
            lvs_Save = lvs_Save & ",""" & IIf(SqlRC0(Trim(New String(vmu_FRECEIVEDT1.顧客コード2))) = "", " ", SqlRC0(Trim(New String(vmu_FRECEIVEDT1.顧客コード2)))) & """"
            ' 振込指定区分 is always 7 and 識別コード is a single space; neither comes from the file.
            lvs_Save = lvs_Save & ",7"
            lvs_Save = lvs_Save & "," & """" & " " & """"

            ' 明細作成日 and 受信日時 both get the current time, and 送信HEAD_ID and 送信状態 start at 0.
            lvs_Save = lvs_Save & ",#" & VB6.Format(Now, "yyyy/mm/dd hh:MM:ss") & "#"
            lvs_Save = lvs_Save & ",#" & VB6.Format(Now, "yyyy/mm/dd hh:MM:ss") & "#"
            lvs_Save = lvs_Save & ",0"
            lvs_Save = lvs_Save & ",0 )"

            lvs_Save = SqlRC1(lvs_Save)
            '当初振込日
            Dim lvi_date As String

            ' The inferred date is checked only here, after the SQL is built. An impossible day
            ' such as 0230 fails TryParse, the open transaction is rolled back, and three history
            ' entries are written. Returning 1 makes pnss_FileToDB count the reject. Nothing is
            ' inserted and no balance routine runs.
            lvi_date = lvm_Nen & "/" & AnsiMidB(New String(vmu_FRECEIVEDT1.当初振込日), 1, 2) & "/" & AnsiMidB(New String(vmu_FRECEIVEDT1.当初振込日), 3, 2)
            If Not Date.TryParse(lvi_date, Nothing) Then
                vgo_IRDB.RollbackTrans()
                'トレイスログ
                iRKB.UserID = RirekiInfo.UserID
                iRKB.ProgramID = RirekiInfo.ProgramID
                iRKB.OperateID = RirekiInfo.OperateID
                iRKB.ResultID = "9"
                iRKB.FurikomiDate = System.DateTime.MinValue
                iRKB.TotalCount = 0
                iRKB.TotalValue = 0

                ' Descriptions for the history come from CSらくらく科目（振込先）. A failed lookup is only
                ' logged and leaves the text empty, and with several rows the last one wins.
                lvs_Save = " select DISTINCTROW 内容 from CSらくらく科目（振込先） "
                lvs_Save = lvs_Save & " where コード = " & Val(New String(vmu_FRECEIVEDT1.預金種目)) & ""
                Try
                    lvo_kamokuRs = vgo_IRDB.Execute(lvs_Save)
                    Do Until lvo_kamokuRs.EOF
                        lvs_kamoku = Trim(lvo_kamokuRs.Fields("内容").Value & "")
                        lvo_kamokuRs.MoveNext()

                    Loop


                    lvo_kamokuRs.Close()
                Catch oExcept As Exception
                    TraceLog.ErrorLog(vgs_UserID, oExcept)

                End Try

                iRKB.UseDateTime = Now
                ' Entry 1 names the receiving account: bank and branch codes, 預金種目 text and 口座番号,
                ' as raw file text.
                iRKB.OtherInfo = String.Format("取込不能情報1　被仕向口座情報({0},{1},{2},{3})", New String(vmu_FRECEIVEDT1.被仕向銀行コード), New String(vmu_FRECEIVEDT1.被仕向支店コード), lvs_kamoku, New String(vmu_FRECEIVEDT1.口座番号))
                Call pfss_RirekiJoho(iRKB)

                iRKB.UseDateTime = Now
                ' Entry 2 shows the amount with thousands separators: 1234567 prints as 1,234,567.
                iRKB.OtherInfo = String.Format("取込不能情報2　振込金額({0:#,0})", Val(New String(vmu_FRECEIVEDT1.振込金額)))
                Call pfss_RirekiJoho(iRKB)

                lvs_Save = " select DISTINCTROW 内容 from CS振込不能事由 "
                lvs_Save = lvs_Save & " where コード = " & Val(New String(vmu_FRECEIVEDT1.振込不能事由コード)) & ""
                Try
                    lvo_jyutensyoRs = vgo_IRDB.Execute(lvs_Save)
                    Do Until lvo_jyutensyoRs.EOF
                        lvs_errkbn = Trim(lvo_jyutensyoRs.Fields("内容").Value & "")
                        lvo_jyutensyoRs.MoveNext()
                    Loop
                    lvo_jyutensyoRs.Close()
                Catch oExcept As Exception
                    TraceLog.ErrorLog(vgs_UserID, oExcept)
                End Try

                iRKB.UseDateTime = Now
                ' Entry 3 shows the raw 振込不能事由コード and its text from CS振込不能事由, or an empty text
                ' when the lookup failed.
                iRKB.OtherInfo = String.Format("取込不能情報3　不能事由({0}:{1})", New String(vmu_FRECEIVEDT1.振込不能事由コード), lvs_errkbn)
                Call pfss_RirekiJoho(iRKB)
                pnss_TransDT1 = 1
                Exit Function
            End If
            '******************************************
            vgo_IRDB.ExecuteNonQuery(lvs_Save, True)
            ' Reached only after the date check passed and the INSERT ran. A failure in the INSERT
            ' rolls back and rethrows to pnss_FileToDB.
            vgo_IRDB.CommitTrans()
        Catch oExcept As Exception
            '処理失敗時
            TraceLog.ErrorLog(vgs_UserID, oExcept)
            vgo_IRDB.RollbackTrans()
            Throw oExcept
        End Try

        '入出金に登録する１
        If vgs_KamokuFlg = True Then
            ' Balances change only after the detail row is committed, and only for headers with
            ' 預金種目 "9". 取消コード "0" adds the amount on both the PC and bank sides of kind 1, with
            ' pffs_TyokuzenCHG told True.
            If New String(vmu_FRECEIVEDT1.取消コード) = "0" Then
                Call pffs_ZandakaSave(vms_HDNumber, lvd_Hizuke, lvd_Zandaka, lvd_Sagaku)
                Call pffs_TyokuzenCHG(lvd_Sagaku, True, lvd_Hizuke, vms_HDNumber)
            Else
                ' Any other 取消コード subtracts the amount on both sides of kind 2, tells
                ' pffs_TyokuzenCHG False and records a withdrawal with True. The non-inserted path
                ' above passes False to pfss_SyukkinSave.
                Call pffs_ZandakaSave3(vms_HDNumber, lvd_Hizuke, lvd_Zandaka, lvd_Sagaku)
                Call pffs_TyokuzenCHG(lvd_Sagaku, False, lvd_Hizuke, vms_HDNumber)
                Call pfss_SyukkinSave(vms_HDNumber, lvd_Hizuke, lvd_Sagaku, True, 1, -1, -1)
            End If
        End If

    End Function
    ''' <summary>
    ''' Reads one kind-2 record that is not kind 21 and never inserts a detail row. With
    ''' vgs_KamokuFlg False, reading it only moves the file position. Otherwise 取消区分 "0" subtracts
    ''' the amount from the bank side of kind 2 and records a withdrawal, and any other value adds
    ''' it to the bank side of kind 1. That is the reverse of the mapping pnss_TransDT1 uses for its
    ''' non-inserted records.
    ''' </summary>
    Private Sub pnss_TransDT2(ByRef vms_FileNo As Integer, ByRef vms_HDNumber As Integer)

        TraceLog.DebugLog(vgs_UserID, "開始")

        Dim lvd_Hizuke As Date
        Dim lvd_Sagaku As Decimal
        Dim lvd_Zandaka As Decimal


        With vmu_FRECEIVEDT2

            .データ区分 = InputString(vms_FileNo, 1)
            .レコード区分 = InputString(vms_FileNo, 1)
            .出金日 = InputString(vms_FileNo, 8)
            .出金金額 = InputString(vms_FileNo, 12)
            .貸越区分 = InputString(vms_FileNo, 1)
            .残高 = InputString(vms_FileNo, 14)
            .取消区分 = InputString(vms_FileNo, 1)
            .ダミー = InputString(vms_FileNo, 111)
            .出金区分 = InputString(vms_FileNo, 1)
            .ダミー2 = InputString(vms_FileNo, 50)
            .改行コード = InputString(vms_FileNo, 1)
            ' Like the other readers, it takes 200 data characters plus two line-end characters,
            ' 202 in all.
            .改行コード = InputString(vms_FileNo, 1)

            lvd_Hizuke = CDate(Mid(New String(vmu_FRECEIVEDT2.出金日), 1, 4) & "/" & Mid(New String(vmu_FRECEIVEDT2.出金日), 5, 2) & "/" & Mid(New String(vmu_FRECEIVEDT2.出金日), 7, 2))

            '貸越区分
            If New String(vmu_FRECEIVEDT2.貸越区分) = "1" Then
                ' Same sign rule as the first detail: 貸越区分 "1" keeps 残高 positive, anything else
                ' negates it.
                lvd_Zandaka = Val(New String(vmu_FRECEIVEDT2.残高))
            Else
                lvd_Zandaka = Val(New String(vmu_FRECEIVEDT2.残高)) * -1
            End If
            '振込金額
            lvd_Sagaku = Val(New String(vmu_FRECEIVEDT2.出金金額))
        End With

        '入出金に登録する_DT2
        If vgs_KamokuFlg = True Then
            ' An invalid 出金日 has already thrown in the With block above, so a balance routine runs
            ' only with a real date.
            If New String(vmu_FRECEIVEDT2.取消区分) = "0" Then
                Call pffs_ZandakaSave4(vms_HDNumber, lvd_Hizuke, lvd_Zandaka, lvd_Sagaku)
                Call pfss_SyukkinSave(vms_HDNumber, lvd_Hizuke, lvd_Sagaku, False, 1, -1, -1)
            Else
                Call pffs_ZandakaSave2(vms_HDNumber, lvd_Hizuke, lvd_Zandaka, lvd_Sagaku)
            End If
        End If

        '******************************************

        TraceLog.DebugLog(vgs_UserID, "終了")

    End Sub
    ''' <summary>
    ''' Reads the trailer and rolls the block's counts into header vms_HDNumber. For a new header,
    ''' 合計件数 and 保留件数 become vgs_DataCNT and 識別表示 becomes the block's reject count. For an existing
    ''' one, those values are added to what is stored. For headers with 預金種目 "9", it also writes the
    ''' trailer 残高 to the latest kind-3 row that already has a 銀行残高.
    ''' </summary>
    Private Sub pnss_TransTR(ByRef vms_FileNo As Integer, ByRef vms_HDNumber As Integer, ByVal vms_ErrRecCount_kobetsu As Integer)

        TraceLog.DebugLog(vgs_UserID, "開始")

        Dim lvo_IrRs As FTRLibrary.PCBank.FBWCommon.DB.Recordset
        Dim lvs_Save As String
        Dim lvi_Cnt As Integer

        With vmu_FRECEIVETR

            .データ区分 = InputString(vms_FileNo, 1)
            .合計件数 = InputString(vms_FileNo, 6)
            .振込金額 = InputString(vms_FileNo, 12)
            .取消合計件数 = InputString(vms_FileNo, 6)
            .取消振込金額 = InputString(vms_FileNo, 12)
            .出金合計件数 = InputString(vms_FileNo, 6)
            .出金振込金額 = InputString(vms_FileNo, 12)
            .貸越区分 = InputString(vms_FileNo, 1)
            .残高 = InputString(vms_FileNo, 14)
            .データレコード件数 = InputString(vms_FileNo, 7)
            .ダミー = InputString(vms_FileNo, 123)
            .改行コード = InputString(vms_FileNo, 1)
            ' Consumes the two line-end characters so the next record starts at column 1.
            .改行コード = InputString(vms_FileNo, 1)
        End With


        ' Opens the whole header table and moves forward from the first row to the matching
        ' HEAD_ID. The row exists because pnss_TransHD created or found it for this block.
        lvo_IrRs = vgo_IRDB.Execute("総振らくらくヘッダ")
        lvo_IrRs.Find("HEAD_ID=" & vms_HDNumber, 0, FTRLibrary.mdlEnum.SearchDirectionEnum.adSearchForward)

        Try
            vgo_IRDB.BeginTrans()

            ' vgs_NewFlg belongs to the most recent header, which in header, details, trailer
            ' order is this block's header.
            If vgs_NewFlg Then
                lvo_IrRs.Fields("合計件数").Value = vgs_DataCNT
                lvo_IrRs.Fields("保留件数").Value = vgs_DataCNT
                lvo_IrRs.Fields("再振込件数").Value = 0
                lvo_IrRs.Fields("組戻し件数").Value = 0
                lvo_IrRs.Fields("手作業件数").Value = 0
                lvo_IrRs.Fields("識別表示").Value = vms_ErrRecCount_kobetsu
                lvo_IrRs.Fields("依頼人明細識別").Value = 0
                lvo_IrRs.Fields("ソート順D").Value = 0

            Else
                ' Stored nulls count as 0. With a stored 合計件数 of 12 and vgs_DataCNT of 3, the new
                ' value is 15; 保留件数 grows by the same 3.
                lvi_Cnt = vgs_DataCNT + IIf(IsDBNull(lvo_IrRs.Fields("合計件数").Value), 0, lvo_IrRs.Fields("合計件数").Value)
                lvo_IrRs.Fields("合計件数").Value = lvi_Cnt
                lvi_Cnt = vgs_DataCNT + IIf(IsDBNull(lvo_IrRs.Fields("保留件数").Value), 0, lvo_IrRs.Fields("保留件数").Value)
                lvo_IrRs.Fields("保留件数").Value = lvi_Cnt
                lvi_Cnt = vms_ErrRecCount_kobetsu + IIf(IsDBNull(lvo_IrRs.Fields("識別表示").Value), 0, lvo_IrRs.Fields("識別表示").Value)
                lvo_IrRs.Fields("識別表示").Value = lvi_Cnt
            End If

            ' トレースログ 取込件数
            RirekiInfo.TotalCount = lvo_IrRs.Fields("合計件数").Value
            ' TotalCount was just taken from 合計件数 for the history. pnss_FileToDB zeroes it again
            ' when the file held more than one header.
            lvo_IrRs.Update()
            lvo_IrRs.Close()

            ' Cleared after the counts are written, so the next header's block counts from 0.
            vgs_DataCNT = 0

            If vgs_KamokuFlg = True Then

                ' The newest-dated kind-3 row with a non-null 銀行残高 is chosen through the
                ' descending 日付 order, and only that row changes.
                lvs_Save = "select * from 総振残高照合 where HEAD_ID = " & vms_HDNumber & " AND 金額種類コード = 3 "
                lvs_Save = lvs_Save & "AND 銀行残高 IS NOT NULL order by 日付 desc"

                lvo_IrRs = vgo_IRDB.Execute(lvs_Save)
                ' When no such row exists, nothing is written and the trailer balance is ignored.
                If lvo_IrRs.RecordCount <> 0 Then
                    '*** 銀行残高 ***
                    lvo_IrRs.Fields("銀行残高").Value = Val(New String(vmu_FRECEIVETR.残高))

                    lvo_IrRs.Update()
                End If
                lvo_IrRs.Close()


            End If
            vgo_IRDB.CommitTrans()
        Catch oExcept As Exception
            '処理失敗時
            TraceLog.ErrorLog(vgs_UserID, oExcept)
            vgo_IRDB.RollbackTrans()
            Throw oExcept
        End Try

        TraceLog.DebugLog(vgs_UserID, "終了")

    End Sub
    ''' <summary>
    ''' Used for inserted details with 取消コード "0". Kind 1 for the date gains one PC count and the
    ''' amount on both PC and bank balance. Kind 2 is created empty when missing. Kind 3 gets the
    ''' record's signed balance. Each kind is read, built and executed in its own transaction, so a
    ''' failure in a later step leaves the earlier steps committed.
    ''' </summary>
    Private Function pffs_ZandakaSave(ByRef vms_HDNumber As Integer, ByRef vms_Hizuke As Date, ByRef vms_Zandaka As Decimal, ByRef vms_Furikomi As Decimal)

        TraceLog.DebugLog(vgs_UserID, "開始")

        Dim lvs_SQL As String
        Dim lvo_IrRs As FTRLibrary.PCBank.FBWCommon.DB.Recordset
        '*********************
        lvs_SQL = "select * from 総振残高照合 where HEAD_ID = " & vms_HDNumber & " AND 日付 = #" & VB6.Format(vms_Hizuke, "yyyy/mm/dd") & "# AND 金額種類コード = 1"
        ' The row is read before BeginTrans. Its current values are added to in code and written
        ' back as literals in the UPDATE text.
        lvo_IrRs = vgo_IRDB.Execute(lvs_SQL)
        '*********************
        Try
            vgo_IRDB.BeginTrans()
            ' A first entry for the date starts at one count, with the amount as both PC and bank
            ' balance.
            If lvo_IrRs.RecordCount = 0 Then

                '*********************
                '** Where条件の無い更新 **
                lvs_SQL = ""
                lvs_SQL = lvs_SQL & "INSERT INTO 総振残高照合 ("
                lvs_SQL = lvs_SQL & " HEAD_ID"
                lvs_SQL = lvs_SQL & ",日付"
                lvs_SQL = lvs_SQL & ",金額種類コード"
                lvs_SQL = lvs_SQL & ",金額種類"
                lvs_SQL = lvs_SQL & ",ＰＣ件数"
                lvs_SQL = lvs_SQL & ",ＰＣ残高"
                lvs_SQL = lvs_SQL & ",銀行残高 )"
                lvs_SQL = lvs_SQL & " VALUES ("
                lvs_SQL = lvs_SQL & vms_HDNumber
                lvs_SQL = lvs_SQL & ",#" & VB6.Format(vms_Hizuke, "yyyy/mm/dd") & "#"
                lvs_SQL = lvs_SQL & ",1"
                lvs_SQL = lvs_SQL & ",""入金金額"""
                lvs_SQL = lvs_SQL & ",1"
                lvs_SQL = lvs_SQL & "," & vms_Furikomi
                lvs_SQL = lvs_SQL & "," & vms_Furikomi & ") "
                '*********************
            Else
                lvs_SQL = ""
                lvs_SQL = lvs_SQL & "UPDATE 総振残高照合 "
                lvs_SQL = lvs_SQL & "SET "
                ' With PC件数 4, PC残高 20000, a null 銀行残高 and an amount of 5000, the update writes 5,
                ' 25000 and 5000.
                lvs_SQL = lvs_SQL & " PC件数 = " & lvo_IrRs.Fields("PC件数").Value + 1

                lvs_SQL = lvs_SQL & ",PC残高 = " & lvo_IrRs.Fields("PC残高").Value + vms_Furikomi

                If IsDBNull(lvo_IrRs.Fields("銀行残高").Value) Then
                    lvs_SQL = lvs_SQL & ",銀行残高 = " & vms_Furikomi
                Else
                    lvs_SQL = lvs_SQL & ",銀行残高 = " & lvo_IrRs.Fields("銀行残高").Value + vms_Furikomi
                End If
                lvs_SQL = lvs_SQL & " WHERE "
                lvs_SQL = lvs_SQL & "      HEAD_ID = " & vms_HDNumber
                lvs_SQL = lvs_SQL & "  AND 日付    = #" & VB6.Format(vms_Hizuke, "yyyy/mm/dd") & "#"
                lvs_SQL = lvs_SQL & "  AND 金額種類コード = 1"
            End If
            vgo_IRDB.ExecuteNonQuery(lvs_SQL, True)
            vgo_IRDB.CommitTrans()

        Catch oExcept As Exception
            '処理失敗時
            TraceLog.ErrorLog(vgs_UserID, oExcept)
            vgo_IRDB.RollbackTrans()
            Throw oExcept
        End Try

        lvo_IrRs.Close()
        '*********************
        lvs_SQL = "select * from 総振残高照合 where HEAD_ID = " & vms_HDNumber & " AND 日付 = #" & VB6.Format(vms_Hizuke, "yyyy/mm/dd") & "# AND 金額種類コード = 2"
        lvo_IrRs = vgo_IRDB.Execute(lvs_SQL)
        '*********************
        Try
            vgo_IRDB.BeginTrans()


            ' Kind 2 is only created when missing, with everything at 0. An existing row is left
            ' unchanged.
            If lvo_IrRs.RecordCount = 0 Then

                '*********************
                '** Where条件の無い更新 **

                lvs_SQL = ""
                lvs_SQL = lvs_SQL & "INSERT INTO 総振残高照合 ("
                lvs_SQL = lvs_SQL & " HEAD_ID"
                lvs_SQL = lvs_SQL & ",日付"
                lvs_SQL = lvs_SQL & ",金額種類コード"
                lvs_SQL = lvs_SQL & ",金額種類"
                lvs_SQL = lvs_SQL & ",ＰＣ件数"
                lvs_SQL = lvs_SQL & ",ＰＣ残高"
                lvs_SQL = lvs_SQL & ",銀行残高"
                lvs_SQL = lvs_SQL & ",差額 )"
                lvs_SQL = lvs_SQL & " VALUES ("
                lvs_SQL = lvs_SQL & vms_HDNumber
                lvs_SQL = lvs_SQL & ",#" & VB6.Format(vms_Hizuke, "yyyy/mm/dd") & "#"
                lvs_SQL = lvs_SQL & ",2"
                lvs_SQL = lvs_SQL & ",""出金金額"""
                lvs_SQL = lvs_SQL & ",0"
                lvs_SQL = lvs_SQL & ",0"
                lvs_SQL = lvs_SQL & ",0"
                lvs_SQL = lvs_SQL & ",0 )"
                vgo_IRDB.ExecuteNonQuery(lvs_SQL, True)
                '*********************
            End If

            vgo_IRDB.CommitTrans()

        Catch oExcept As Exception
            '処理失敗時
            TraceLog.ErrorLog(vgs_UserID, oExcept)
            vgo_IRDB.RollbackTrans()
            Throw oExcept
        End Try

        lvo_IrRs.Close()
        '*********************
        lvs_SQL = "select * from 総振残高照合 where HEAD_ID = " & vms_HDNumber & " AND 日付 = #" & VB6.Format(vms_Hizuke, "yyyy/mm/dd") & "# AND 金額種類コード = 3"
        lvo_IrRs = vgo_IRDB.Execute(lvs_SQL)
        '*********************
        Try
            vgo_IRDB.BeginTrans()
            ' Kind 3 is set, not added: the record's signed balance replaces 銀行残高, so the last
            ' record for a date decides the value.
            If lvo_IrRs.RecordCount = 0 Then

                '*********************
                '** Where条件の無い更新 **
                lvs_SQL = ""
                lvs_SQL = lvs_SQL & "INSERT INTO 総振残高照合 ("
                lvs_SQL = lvs_SQL & " HEAD_ID"
                lvs_SQL = lvs_SQL & ",日付"
                lvs_SQL = lvs_SQL & ",金額種類コード"
                lvs_SQL = lvs_SQL & ",金額種類"
                lvs_SQL = lvs_SQL & ",ＰＣ件数"
                lvs_SQL = lvs_SQL & ",ＰＣ残高"
                lvs_SQL = lvs_SQL & ",銀行残高"
                lvs_SQL = lvs_SQL & ",差額 )"
                lvs_SQL = lvs_SQL & " VALUES ("
                lvs_SQL = lvs_SQL & vms_HDNumber
                lvs_SQL = lvs_SQL & ",#" & VB6.Format(vms_Hizuke, "yyyy/mm/dd") & "#"
                lvs_SQL = lvs_SQL & ",3"
                lvs_SQL = lvs_SQL & ",""残高"""
                lvs_SQL = lvs_SQL & ",0"
                lvs_SQL = lvs_SQL & ",0"
                lvs_SQL = lvs_SQL & "," & vms_Zandaka
                lvs_SQL = lvs_SQL & ",0 ) "

                '*********************
            Else
                lvs_SQL = ""
                lvs_SQL = lvs_SQL & " UPDATE 総振残高照合 "
                lvs_SQL = lvs_SQL & " SET "
                lvs_SQL = lvs_SQL & "      銀行残高 = " & vms_Zandaka
                lvs_SQL = lvs_SQL & " WHERE "
                lvs_SQL = lvs_SQL & "      HEAD_ID = " & vms_HDNumber
                lvs_SQL = lvs_SQL & "  AND 日付 = #" & VB6.Format(vms_Hizuke, "yyyy/mm/dd") & "#"
                lvs_SQL = lvs_SQL & "  AND 金額種類コード = 3"

            End If

            vgo_IRDB.ExecuteNonQuery(lvs_SQL, True)
            vgo_IRDB.CommitTrans()

        Catch oExcept As Exception
            '処理失敗時
            TraceLog.ErrorLog(vgs_UserID, oExcept)
            vgo_IRDB.RollbackTrans()
            Throw oExcept
        End Try

        lvo_IrRs.Close()

        TraceLog.DebugLog(vgs_UserID, "終了")

    End Function
    ''' <summary>
    ''' Bank-side-only version of pffs_ZandakaSave. Kind 1's 銀行残高 gains the amount while its PC
    ''' count and PC balance stay as they are, at 0 when the row is created here. Kinds 2 and 3 are
    ''' handled as in pffs_ZandakaSave.
    ''' </summary>
    Private Function pffs_ZandakaSave2(ByRef vms_HDNumber As Integer, ByRef vms_Hizuke As Date, ByRef vms_Zandaka As Decimal, ByRef vms_Furikomi As Decimal)

        TraceLog.DebugLog(vgs_UserID, "開始")

        Dim lvs_SQL As String
        Dim lvo_IrRs As FTRLibrary.PCBank.FBWCommon.DB.Recordset

        lvs_SQL = "select * from 総振残高照合 where HEAD_ID = " & vms_HDNumber & " AND 日付 = #" & VB6.Format(vms_Hizuke, "yyyy/mm/dd") & "# AND 金額種類コード = " & 1
        lvo_IrRs = vgo_IRDB.Execute(lvs_SQL)
        Try
            vgo_IRDB.BeginTrans()

            If lvo_IrRs.RecordCount = 0 Then
                '*********************
                '** Where条件の無い更新 **
                lvs_SQL = ""
                lvs_SQL = lvs_SQL & "INSERT INTO 総振残高照合 ("
                lvs_SQL = lvs_SQL & " HEAD_ID"
                lvs_SQL = lvs_SQL & ",日付"
                lvs_SQL = lvs_SQL & ",金額種類コード"
                lvs_SQL = lvs_SQL & ",金額種類"
                lvs_SQL = lvs_SQL & ",ＰＣ件数"
                lvs_SQL = lvs_SQL & ",ＰＣ残高"
                lvs_SQL = lvs_SQL & ",銀行残高 )"
                lvs_SQL = lvs_SQL & " VALUES ("
                lvs_SQL = lvs_SQL & vms_HDNumber
                lvs_SQL = lvs_SQL & ",#" & VB6.Format(vms_Hizuke, "yyyy/mm/dd") & "#"
                lvs_SQL = lvs_SQL & ",1"
                lvs_SQL = lvs_SQL & ",""入金金額"""
                lvs_SQL = lvs_SQL & ",0"
                lvs_SQL = lvs_SQL & ",0"
                lvs_SQL = lvs_SQL & "," & vms_Furikomi & ") "
                '*********************
            Else
                lvs_SQL = ""
                lvs_SQL = lvs_SQL & " UPDATE 総振残高照合 "
                lvs_SQL = lvs_SQL & " SET "

                ' A null bank balance is replaced by the amount instead of added to, so 5000 on a
                ' null row stores 5000.
                If IsDBNull(lvo_IrRs.Fields("銀行残高").Value) Then
                    lvs_SQL = lvs_SQL & " 銀行残高 = " & vms_Furikomi
                Else
                    lvs_SQL = lvs_SQL & " 銀行残高 = " & lvo_IrRs.Fields("銀行残高").Value + vms_Furikomi
                End If
                lvs_SQL = lvs_SQL & " WHERE "
                lvs_SQL = lvs_SQL & "      HEAD_ID = " & vms_HDNumber
                lvs_SQL = lvs_SQL & "  AND 日付 = #" & VB6.Format(vms_Hizuke, "yyyy/mm/dd") & "#"
                lvs_SQL = lvs_SQL & "  AND 金額種類コード = 1"
            End If
            vgo_IRDB.ExecuteNonQuery(lvs_SQL, True)
            vgo_IRDB.CommitTrans()

        Catch oExcept As Exception
            '処理失敗時
            TraceLog.ErrorLog(vgs_UserID, oExcept)
            vgo_IRDB.RollbackTrans()
            Throw oExcept
        End Try

        lvo_IrRs.Close()

        '*********************
        lvs_SQL = "select * from 総振残高照合 where HEAD_ID = " & vms_HDNumber & " AND 日付 = #" & VB6.Format(vms_Hizuke, "yyyy/mm/dd") & "# AND 金額種類コード = 2"
        lvo_IrRs = vgo_IRDB.Execute(lvs_SQL)
        '*********************
        Try
            vgo_IRDB.BeginTrans()


            If lvo_IrRs.RecordCount = 0 Then

                '*********************
                '** Where条件の無い更新 **
                lvs_SQL = ""
                lvs_SQL = lvs_SQL & "INSERT INTO 総振残高照合 ("
                lvs_SQL = lvs_SQL & " HEAD_ID"
                lvs_SQL = lvs_SQL & ",日付"
                lvs_SQL = lvs_SQL & ",金額種類コード"
                lvs_SQL = lvs_SQL & ",金額種類"
                lvs_SQL = lvs_SQL & ",ＰＣ件数"
                lvs_SQL = lvs_SQL & ",ＰＣ残高"
                lvs_SQL = lvs_SQL & ",銀行残高"
                lvs_SQL = lvs_SQL & ",差額 )"
                lvs_SQL = lvs_SQL & " VALUES ("
                lvs_SQL = lvs_SQL & vms_HDNumber
                lvs_SQL = lvs_SQL & ",#" & VB6.Format(vms_Hizuke, "yyyy/mm/dd") & "#"
                lvs_SQL = lvs_SQL & ",2"
                lvs_SQL = lvs_SQL & ",""出金金額"""
                lvs_SQL = lvs_SQL & ",0"
                lvs_SQL = lvs_SQL & ",0"
                lvs_SQL = lvs_SQL & ",0"
                lvs_SQL = lvs_SQL & ",0 )"
                vgo_IRDB.ExecuteNonQuery(lvs_SQL, True)
                '*********************
            End If
            vgo_IRDB.CommitTrans()

        Catch oExcept As Exception
            '処理失敗時
            TraceLog.ErrorLog(vgs_UserID, oExcept)
            vgo_IRDB.RollbackTrans()
            Throw oExcept
        End Try

        lvo_IrRs.Close()
        '*********************
        lvs_SQL = "select * from 総振残高照合 where HEAD_ID = " & vms_HDNumber & " AND 日付 = #" & VB6.Format(vms_Hizuke, "yyyy/mm/dd") & "# AND 金額種類コード = " & 3
        lvo_IrRs = vgo_IRDB.Execute(lvs_SQL)
        '*********************
        Try
            vgo_IRDB.BeginTrans()

            If lvo_IrRs.RecordCount = 0 Then

                '*********************
                '** Where条件の無い更新 **
                lvs_SQL = ""
                lvs_SQL = lvs_SQL & "INSERT INTO 総振残高照合 ("
                lvs_SQL = lvs_SQL & " HEAD_ID"
                lvs_SQL = lvs_SQL & ",日付"
                lvs_SQL = lvs_SQL & ",金額種類コード"
                lvs_SQL = lvs_SQL & ",金額種類"
                lvs_SQL = lvs_SQL & ",ＰＣ件数"
                lvs_SQL = lvs_SQL & ",ＰＣ残高"
                lvs_SQL = lvs_SQL & ",銀行残高 )"
                lvs_SQL = lvs_SQL & " VALUES ("
                lvs_SQL = lvs_SQL & vms_HDNumber
                lvs_SQL = lvs_SQL & ",#" & VB6.Format(vms_Hizuke, "yyyy/mm/dd") & "#"
                lvs_SQL = lvs_SQL & ",3"
                lvs_SQL = lvs_SQL & ",""残高"""
                lvs_SQL = lvs_SQL & ",0"
                lvs_SQL = lvs_SQL & ",0"
                lvs_SQL = lvs_SQL & "," & vms_Zandaka & ")"
            Else
                lvs_SQL = ""
                lvs_SQL = lvs_SQL & " UPDATE 総振残高照合 "
                lvs_SQL = lvs_SQL & " SET "
                lvs_SQL = lvs_SQL & "      銀行残高 = " & vms_Zandaka
                lvs_SQL = lvs_SQL & " WHERE "
                lvs_SQL = lvs_SQL & "      HEAD_ID = " & vms_HDNumber
                lvs_SQL = lvs_SQL & "  AND 日付 = #" & VB6.Format(vms_Hizuke, "yyyy/mm/dd") & "#"
                lvs_SQL = lvs_SQL & "  AND 金額種類コード = 3"
            End If

            vgo_IRDB.ExecuteNonQuery(lvs_SQL, True)
            vgo_IRDB.CommitTrans()

        Catch oExcept As Exception
            '処理失敗時
            TraceLog.ErrorLog(vgs_UserID, oExcept)
            vgo_IRDB.RollbackTrans()
            Throw oExcept
        End Try

        lvo_IrRs.Close()

        TraceLog.DebugLog(vgs_UserID, "終了")

    End Function

    ''' <summary>
    ''' Mirror of pffs_ZandakaSave on the withdrawal side. Kind 2 gains one PC count and the negated
    ''' amount on both PC and bank balance. Kind 1 is created empty when missing. Kind 3 is set to
    ''' the record's signed balance.
    ''' </summary>
    Private Function pffs_ZandakaSave3(ByRef vms_HDNumber As Integer, ByRef vms_Hizuke As Date, ByRef vms_Zandaka As Decimal, ByRef vms_Furikomi As Decimal)

        TraceLog.DebugLog(vgs_UserID, "開始")

        Dim lvs_SQL As String
        Dim lvo_IrRs As FTRLibrary.PCBank.FBWCommon.DB.Recordset
        '*********************
        lvs_SQL = "select * from 総振残高照合 where HEAD_ID = " & vms_HDNumber & " AND 日付 = #" & VB6.Format(vms_Hizuke, "yyyy/mm/dd") & "# AND 金額種類コード = " & 2
        lvo_IrRs = vgo_IRDB.Execute(lvs_SQL)
        Try
            vgo_IRDB.BeginTrans()
            '*********************
            If lvo_IrRs.RecordCount = 0 Then
                '*********************
                '** Where条件の無い更新 **
                lvs_SQL = ""
                lvs_SQL = lvs_SQL & "INSERT INTO 総振残高照合 ("
                lvs_SQL = lvs_SQL & " HEAD_ID"
                lvs_SQL = lvs_SQL & ",日付"
                lvs_SQL = lvs_SQL & ",金額種類コード"
                lvs_SQL = lvs_SQL & ",金額種類"
                lvs_SQL = lvs_SQL & ",ＰＣ件数"
                lvs_SQL = lvs_SQL & ",ＰＣ残高"
                lvs_SQL = lvs_SQL & ",銀行残高 )"
                lvs_SQL = lvs_SQL & " VALUES ("
                lvs_SQL = lvs_SQL & vms_HDNumber
                lvs_SQL = lvs_SQL & ",#" & VB6.Format(vms_Hizuke, "yyyy/mm/dd") & "#"
                lvs_SQL = lvs_SQL & ",2"
                lvs_SQL = lvs_SQL & ",""出金金額"""
                lvs_SQL = lvs_SQL & ",1"
                ' The amount is stored negated: 5000 is inserted as -5000 for both PC残高 and 銀行残高.
                lvs_SQL = lvs_SQL & "," & vms_Furikomi * -1
                lvs_SQL = lvs_SQL & "," & vms_Furikomi * -1 & " )"
                '*********************
            Else
                lvs_SQL = ""
                lvs_SQL = lvs_SQL & " UPDATE 総振残高照合 "
                lvs_SQL = lvs_SQL & " SET "
                ' With PC件数 2, PC残高 -3000 and a null 銀行残高, an amount of 5000 writes 3, -8000 and
                ' -5000.
                lvs_SQL = lvs_SQL & "     PC件数 = " & lvo_IrRs.Fields("PC件数").Value + 1
                lvs_SQL = lvs_SQL & "    ,PC残高 = " & lvo_IrRs.Fields("PC残高").Value + (vms_Furikomi * -1)

                If IsDBNull(lvo_IrRs.Fields("銀行残高").Value) Then
                    lvs_SQL = lvs_SQL & ",銀行残高 = " & vms_Furikomi * -1
                Else
                    lvs_SQL = lvs_SQL & ",銀行残高 = " & lvo_IrRs.Fields("銀行残高").Value + (vms_Furikomi * -1)
                End If
                lvs_SQL = lvs_SQL & " WHERE "
                lvs_SQL = lvs_SQL & "      HEAD_ID = " & vms_HDNumber
                lvs_SQL = lvs_SQL & "  AND 日付 = #" & VB6.Format(vms_Hizuke, "yyyy/mm/dd") & "#"
                lvs_SQL = lvs_SQL & "  AND 金額種類コード = 2"
            End If
            vgo_IRDB.ExecuteNonQuery(lvs_SQL, True)
            vgo_IRDB.CommitTrans()

        Catch oExcept As Exception
            '処理失敗時
            TraceLog.ErrorLog(vgs_UserID, oExcept)
            vgo_IRDB.RollbackTrans()
            Throw oExcept
        End Try

        lvo_IrRs.Close()
        '*********************
        lvs_SQL = "select * from 総振残高照合 where HEAD_ID = " & vms_HDNumber & " AND 日付 = #" & VB6.Format(vms_Hizuke, "yyyy/mm/dd") & "# AND 金額種類コード = 1"
        lvo_IrRs = vgo_IRDB.Execute(lvs_SQL)
        '*********************
        Try
            vgo_IRDB.BeginTrans()

            If lvo_IrRs.RecordCount = 0 Then
                '*********************
                '** Where条件の無い更新 **
                lvs_SQL = ""
                lvs_SQL = lvs_SQL & "INSERT INTO 総振残高照合 ("
                lvs_SQL = lvs_SQL & " HEAD_ID"
                lvs_SQL = lvs_SQL & ",日付"
                lvs_SQL = lvs_SQL & ",金額種類コード"
                lvs_SQL = lvs_SQL & ",金額種類"
                lvs_SQL = lvs_SQL & ",ＰＣ件数"
                lvs_SQL = lvs_SQL & ",ＰＣ残高"
                lvs_SQL = lvs_SQL & ",銀行残高"
                lvs_SQL = lvs_SQL & ",差額 )"
                lvs_SQL = lvs_SQL & " VALUES ("
                lvs_SQL = lvs_SQL & vms_HDNumber
                lvs_SQL = lvs_SQL & ",#" & VB6.Format(vms_Hizuke, "yyyy/mm/dd") & "#"
                lvs_SQL = lvs_SQL & ",1"
                lvs_SQL = lvs_SQL & ",""入金金額"""
                lvs_SQL = lvs_SQL & ",0"
                lvs_SQL = lvs_SQL & ",0"
                lvs_SQL = lvs_SQL & ",0"
                lvs_SQL = lvs_SQL & ",0 )"
                vgo_IRDB.ExecuteNonQuery(lvs_SQL, True)
                '*********************
            End If

            vgo_IRDB.CommitTrans()

        Catch oExcept As Exception
            '処理失敗時
            TraceLog.ErrorLog(vgs_UserID, oExcept)
            vgo_IRDB.RollbackTrans()
            Throw oExcept
        End Try

        lvo_IrRs.Close()
        '*********************
        lvs_SQL = "select * from 総振残高照合 where HEAD_ID = " & vms_HDNumber & " AND 日付 = #" & VB6.Format(vms_Hizuke, "yyyy/mm/dd") & "# AND 金額種類コード = " & 3
        lvo_IrRs = vgo_IRDB.Execute(lvs_SQL)
        '******** 
        Try
            vgo_IRDB.BeginTrans()

            If lvo_IrRs.RecordCount = 0 Then
                '*********************
                '** Where条件の無い更新 **
                lvs_SQL = ""
                lvs_SQL = lvs_SQL & "INSERT INTO 総振残高照合 ("
                lvs_SQL = lvs_SQL & " HEAD_ID"
                lvs_SQL = lvs_SQL & ",日付"
                lvs_SQL = lvs_SQL & ",金額種類コード"
                lvs_SQL = lvs_SQL & ",金額種類"
                lvs_SQL = lvs_SQL & ",ＰＣ件数"
                lvs_SQL = lvs_SQL & ",ＰＣ残高"
                lvs_SQL = lvs_SQL & ",銀行残高 )"
                lvs_SQL = lvs_SQL & " VALUES ("
                lvs_SQL = lvs_SQL & vms_HDNumber
                lvs_SQL = lvs_SQL & ",#" & VB6.Format(vms_Hizuke, "yyyy/mm/dd") & "#"
                lvs_SQL = lvs_SQL & ",3"
                lvs_SQL = lvs_SQL & ",""残高"""
                lvs_SQL = lvs_SQL & ",0"
                lvs_SQL = lvs_SQL & ",0"
                lvs_SQL = lvs_SQL & "," & vms_Zandaka & ")"
            Else
                lvs_SQL = ""
                lvs_SQL = lvs_SQL & " UPDATE 総振残高照合 "
                lvs_SQL = lvs_SQL & " SET "
                lvs_SQL = lvs_SQL & "     銀行残高 = " & vms_Zandaka
                lvs_SQL = lvs_SQL & " WHERE "
                lvs_SQL = lvs_SQL & "      HEAD_ID = " & vms_HDNumber
                lvs_SQL = lvs_SQL & "  AND 日付 = #" & VB6.Format(vms_Hizuke, "yyyy/mm/dd") & "#"
                lvs_SQL = lvs_SQL & "  AND 金額種類コード = 3"
            End If

            vgo_IRDB.ExecuteNonQuery(lvs_SQL, True)
            vgo_IRDB.CommitTrans()

        Catch oExcept As Exception
            '処理失敗時
            TraceLog.ErrorLog(vgs_UserID, oExcept)
            vgo_IRDB.RollbackTrans()
            Throw oExcept
        End Try


        lvo_IrRs.Close()

        TraceLog.DebugLog(vgs_UserID, "終了")

    End Function
    ''' <summary>
    ''' Bank-side-only withdrawal. Kind 2's 銀行残高 falls by the amount while its PC count and PC
    ''' balance stay as they are, at 0 when the row is created here. Kinds 1 and 3 are handled as in
    ''' pffs_ZandakaSave3.
    ''' </summary>
    Private Function pffs_ZandakaSave4(ByRef vms_HDNumber As Integer, ByRef vms_Hizuke As Date, ByRef vms_Zandaka As Decimal, ByRef vms_Furikomi As Decimal)

        TraceLog.DebugLog(vgs_UserID, "開始")

        Dim lvs_SQL As String
        Dim lvo_IrRs As FTRLibrary.PCBank.FBWCommon.DB.Recordset
        '*********************
        lvs_SQL = "select * from 総振残高照合 where HEAD_ID = " & vms_HDNumber & " AND 日付 = #" & VB6.Format(vms_Hizuke, "yyyy/mm/dd") & "# AND 金額種類コード = " & 2
        lvo_IrRs = vgo_IRDB.Execute(lvs_SQL)
        '*********************
        Try
            vgo_IRDB.BeginTrans()

            If lvo_IrRs.RecordCount = 0 Then
                '*********************
                '** Where条件の無い更新 **
                lvs_SQL = ""
                lvs_SQL = lvs_SQL & "INSERT INTO 総振残高照合 ("
                lvs_SQL = lvs_SQL & " HEAD_ID"
                lvs_SQL = lvs_SQL & ",日付"
                lvs_SQL = lvs_SQL & ",金額種類コード"
                lvs_SQL = lvs_SQL & ",金額種類"
                lvs_SQL = lvs_SQL & ",ＰＣ件数"
                lvs_SQL = lvs_SQL & ",ＰＣ残高"
                lvs_SQL = lvs_SQL & ",銀行残高 )"
                lvs_SQL = lvs_SQL & " VALUES ("
                lvs_SQL = lvs_SQL & vms_HDNumber
                lvs_SQL = lvs_SQL & ",#" & VB6.Format(vms_Hizuke, "yyyy/mm/dd") & "#"
                lvs_SQL = lvs_SQL & ",2"
                lvs_SQL = lvs_SQL & ",""出金金額"""
                lvs_SQL = lvs_SQL & ",0"
                lvs_SQL = lvs_SQL & ",0"
                lvs_SQL = lvs_SQL & "," & vms_Furikomi * -1 & " )"
                '*********************
            Else
                lvs_SQL = ""
                lvs_SQL = lvs_SQL & " UPDATE 総振残高照合 "
                lvs_SQL = lvs_SQL & " SET "

                ' A null bank balance becomes the negated amount; otherwise the amount is
                ' subtracted, so -2000 less 5000 gives -7000.
                If IsDBNull(lvo_IrRs.Fields("銀行残高").Value) Then
                    lvs_SQL = lvs_SQL & " 銀行残高 = " & vms_Furikomi * -1
                Else
                    lvs_SQL = lvs_SQL & " 銀行残高 = " & lvo_IrRs.Fields("銀行残高").Value + (vms_Furikomi * -1)

                End If
                lvs_SQL = lvs_SQL & " WHERE "
                lvs_SQL = lvs_SQL & "      HEAD_ID = " & vms_HDNumber
                lvs_SQL = lvs_SQL & "  AND 日付 = #" & VB6.Format(vms_Hizuke, "yyyy/mm/dd") & "#"
                lvs_SQL = lvs_SQL & "  AND 金額種類コード = 2"

            End If

            vgo_IRDB.ExecuteNonQuery(lvs_SQL, True)
            vgo_IRDB.CommitTrans()

        Catch oExcept As Exception
            '処理失敗時
            TraceLog.ErrorLog(vgs_UserID, oExcept)
            vgo_IRDB.RollbackTrans()
            Throw oExcept
        End Try

        lvo_IrRs.Close()
        '*********************
        lvs_SQL = "select * from 総振残高照合 where HEAD_ID = " & vms_HDNumber & " AND 日付 = #" & VB6.Format(vms_Hizuke, "yyyy/mm/dd") & "# AND 金額種類コード = 1"
        lvo_IrRs = vgo_IRDB.Execute(lvs_SQL)
        '*********************
        Try
            vgo_IRDB.BeginTrans()

            If lvo_IrRs.RecordCount = 0 Then
                '*********************
                '** Where条件の無い更新 **
                lvs_SQL = ""
                lvs_SQL = lvs_SQL & "INSERT INTO 総振残高照合 ("
                lvs_SQL = lvs_SQL & " HEAD_ID"
                lvs_SQL = lvs_SQL & ",日付"
                lvs_SQL = lvs_SQL & ",金額種類コード"
                lvs_SQL = lvs_SQL & ",金額種類"
                lvs_SQL = lvs_SQL & ",ＰＣ件数"
                lvs_SQL = lvs_SQL & ",ＰＣ残高"
                lvs_SQL = lvs_SQL & ",銀行残高"
                lvs_SQL = lvs_SQL & ",差額 )"
                lvs_SQL = lvs_SQL & " VALUES ("
                lvs_SQL = lvs_SQL & vms_HDNumber
                lvs_SQL = lvs_SQL & ",#" & VB6.Format(vms_Hizuke, "yyyy/mm/dd") & "#"
                lvs_SQL = lvs_SQL & ",1"
                lvs_SQL = lvs_SQL & ",""入金金額"""
                lvs_SQL = lvs_SQL & ",0"
                lvs_SQL = lvs_SQL & ",0"
                lvs_SQL = lvs_SQL & ",0"
                lvs_SQL = lvs_SQL & ",0 )"
                vgo_IRDB.ExecuteNonQuery(lvs_SQL, True)
                '*********************
            End If

            vgo_IRDB.CommitTrans()

        Catch oExcept As Exception
            '処理失敗時
            TraceLog.ErrorLog(vgs_UserID, oExcept)
            vgo_IRDB.RollbackTrans()
            Throw oExcept
        End Try

        lvo_IrRs.Close()
        '*********************
        lvs_SQL = "select * from 総振残高照合 where HEAD_ID = " & vms_HDNumber & " AND 日付 = #" & VB6.Format(vms_Hizuke, "yyyy/mm/dd") & "# AND 金額種類コード = " & 3
        lvo_IrRs = vgo_IRDB.Execute(lvs_SQL)
        '****
        Try
            vgo_IRDB.BeginTrans()

            If lvo_IrRs.RecordCount = 0 Then
                '*********************
                '** Where条件の無い更新 **
                lvs_SQL = ""
                lvs_SQL = lvs_SQL & "INSERT INTO 総振残高照合 ("
                lvs_SQL = lvs_SQL & " HEAD_ID"
                lvs_SQL = lvs_SQL & ",日付"
                lvs_SQL = lvs_SQL & ",金額種類コード"
                lvs_SQL = lvs_SQL & ",金額種類"
                lvs_SQL = lvs_SQL & ",ＰＣ件数"
                lvs_SQL = lvs_SQL & ",ＰＣ残高"
                lvs_SQL = lvs_SQL & ",銀行残高 )"
                lvs_SQL = lvs_SQL & " VALUES ("
                lvs_SQL = lvs_SQL & vms_HDNumber
                lvs_SQL = lvs_SQL & ",#" & VB6.Format(vms_Hizuke, "yyyy/mm/dd") & "#"
                lvs_SQL = lvs_SQL & ",3"
                lvs_SQL = lvs_SQL & ",""残高"""
                lvs_SQL = lvs_SQL & ",0"
                lvs_SQL = lvs_SQL & ",0"
                lvs_SQL = lvs_SQL & "," & vms_Zandaka & ")"
            Else
                lvs_SQL = ""
                lvs_SQL = lvs_SQL & " UPDATE 総振残高照合 "
                lvs_SQL = lvs_SQL & " SET "
                lvs_SQL = lvs_SQL & "     銀行残高 = " & vms_Zandaka
                lvs_SQL = lvs_SQL & " WHERE "
                lvs_SQL = lvs_SQL & "      HEAD_ID = " & vms_HDNumber
                lvs_SQL = lvs_SQL & "  AND 日付 = #" & VB6.Format(vms_Hizuke, "yyyy/mm/dd") & "#"
                lvs_SQL = lvs_SQL & "  AND 金額種類コード = 3"
            End If
            vgo_IRDB.ExecuteNonQuery(lvs_SQL, True)
            vgo_IRDB.CommitTrans()

        Catch oExcept As Exception
            '処理失敗時
            TraceLog.ErrorLog(vgs_UserID, oExcept)
            vgo_IRDB.RollbackTrans()
            Throw oExcept
        End Try


        lvo_IrRs.Close()

        TraceLog.DebugLog(vgs_UserID, "終了")

    End Function
    ''' <summary>
    ''' Sets 今回受信有無 to 0 on every header row in one transaction. After an import, only headers given
    ''' a deposit detail in that run read 1. A failure rolls everything back and is rethrown to
    ''' pnss_Syokai.
    ''' </summary>
    Private Sub pnss_ZyusinCLS()

        TraceLog.DebugLog(vgs_UserID, "開始")

        Dim lvs_SQL As String
        Dim lvo_Rs As FTRLibrary.PCBank.FBWCommon.DB.Recordset
        Dim lvo_RsClone As FTRLibrary.PCBank.FBWCommon.DB.Recordset

        lvs_SQL = "select * from 総振らくらくヘッダ"
        lvo_Rs = vgo_IRDB.Execute(lvs_SQL)


        lvo_RsClone = lvo_Rs

        Try
            vgo_IRDB.BeginTrans()


            ' An empty header table means no row is touched and the transaction commits with
            ' nothing to write.
            If lvo_RsClone.RecordCount <> 0 Then
                lvo_RsClone.MoveFirst()
                Do Until lvo_RsClone.EOF


                    lvo_Rs.Fields("今回受信有無").Value = 0

                    ' Each row is written before moving on, so every header is cleared, not just
                    ' the first or last.
                    lvo_RsClone.Update()
                    lvo_RsClone.MoveNext()


                Loop
            End If
            vgo_IRDB.CommitTrans()
        Catch oExcept As Exception
            '処理失敗時
            TraceLog.ErrorLog(vgs_UserID, oExcept)
            vgo_IRDB.RollbackTrans()
            Throw oExcept
        End Try
        lvo_RsClone.Close()

        lvo_RsClone = Nothing

        TraceLog.DebugLog(vgs_UserID, "終了")

    End Sub

End Class
