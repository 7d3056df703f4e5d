' Runs one bank file-transfer session. pffs_FileSend hands off to pnfs_FileSend, which asks the
' user to confirm, deletes the previous F020 and status files, and builds the F020 control record
' through pffs_MakeF020. It then runs pffs_STSCHECK2 on the communication data and writes the
' communication and history logs. pffs_MakeF020 gathers settings in a fixed order from the
' communication, line, common and file-control tables into Send_SetJoho1 and Send_SetJoho2, and
' pnfs_SetF020 adjusts and writes the record per service number. For partner centers accepted by
' pffs_SoltezoCheck, pnfs_FileScramble transforms the F020, send and receive files around the
' transfer. State is shared through globals such as vgs_TuusinFLG, vgs_TuusinForm, RirekiInfo and
' the GASAN values, while pffs_PassWordChk and pffs_EditDate are standalone input and display
' helpers.
Option Strict Off
Option Explicit On
Imports PCBank.FBWCommon
Imports PCBank.FBWCommon.AnsiUtils
Imports PCBank.FBWCommon.RirekiLog
Imports PCBank.FBWCommon.TraceLog
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

Module FileSend
    '----------------------------------------------------------------------------
    '       通信処理関数
    '----------------------------------------------------------------------------

    Public Structure Send_SetJoho1
        ''' <summary>
        ''' Phone number as stored in 通信情報TBL; pnfs_GetBaseJoho builds the dialled number from it
        ''' into Send_SetJoho2.TelNo and leaves this value unchanged.
        ''' </summary>
        Dim TelNo As String   '電話番号
        ''' <summary>
        ''' Filled by pnfs_GetSendJoho as the stored flag plus one, turned into text, so a stored 0
        ''' becomes "1" and a stored 1 becomes "2"; copied into F020.圧縮有無.
        ''' </summary>
        Dim DataCompress As String     'データ圧縮
        ''' <summary>
        ''' Read from 使用通信モード; pnfs_GetModemType formats it with the pattern in cgs_SEND_OTHER to
        ''' find matching rows of CS回線接続, so pnfs_GetSendJoho must run first.
        ''' </summary>
        Dim Mode As String             '通信モード
        ''' <summary>
        ''' Declared with upper bound 5, but pnfs_GetModemType re-dimensions it to the row count,
        ''' which leaves one slot more than there are rows; only indices below ModemTypeCount hold
        ''' data.
        ''' </summary>
        <VBFixedArray(5)> Dim ModemType() As String    'モデムタイプ
        Dim ModemTypeCount As Integer  'モデムタイプ数
        Dim IpAdress As String         'ホスト側ＩＰアドレス
        Dim UserId As String           'ユーザーID
        Dim Pass As String             'パスワード
        ''' <summary>
        ''' Defaults to cgs_SEND_OTHER ("00") when the column is null; copied to F020.連続受信可能回数.
        ''' </summary>
        Dim Renzoku As String          '連続受信可能回数
        ''' <summary>
        ''' Defaults to 2048 when the column is null; copied to F020.ブロッキングサイズ.
        ''' </summary>
        Dim Blocking As Integer        'ブロッキングサイズ

        '　*************************************************************************************
        '　機能：　配列数設定
        '　戻値：
        '　  　引数;   なし
        '             
        '　機能説明： 送金依頼（F020）作成用　文字列設定Ⅰ　初期化
        '　備考：
        '　*************************************************************************************
        Public Sub Initialize()

            ' Upper bound 5 gives six elements, indices 0 to 5, matching the VBFixedArray
            ' declaration.
            ReDim ModemType(5)
        End Sub

    End Structure
    '通信処理用
    Public Structure Send_SetJoho2
        ''' <summary>
        ''' Indexed (port, item): port 0 to 3 stands for ports 1 to 4 of 共通TBL, item 0 to 3 for
        ''' port, modem, dial selection and outside-line number in that order; row and column 4 are
        ''' never filled by pnfs_GetBaseJoho.
        ''' </summary>
        <VBFixedArray(4, 4)> Dim KyotsuJoho(,) As String
        ''' <summary>
        ''' Set to "3" by pnfs_GetBaseJoho, which makes the tone or pulse prefix on the phone number
        ''' apply.
        ''' </summary>
        Dim SelectModemType As String     '選択モデムタイプ
        ''' <summary>
        ''' Set to "1" by pnfs_GetBaseJoho, as only the first port of 共通TBL supplies the dial
        ''' settings.
        ''' </summary>
        Dim PortNo As String 'ポート番号
        Dim DialSelect As String       'ダイヤル選択
        Dim Gaisen As String           '外線発信番号
        ''' <summary>
        ''' Dialled number: tone/pulse letter, then the outside-line number and a comma when one is
        ''' set, then Send_SetJoho1.TelNo; also copied to COMM_JOHO.Call_Num.
        ''' </summary>
        Dim TelNo As String            'ディール接続電話番号
        ''' <summary>
        ''' Single character taken from the ID column of the file-control table; pffs_MakeF020 turns
        ''' it into the wID string, and only "1" selects the 補助情報 layouts in pnfs_SetF020.
        ''' </summary>
        <VBFixedString(1), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=1)> Dim ServiceID() As Char     'ＩＤ
        ''' <summary>
        ''' Built by pnfs_GetFileJoho from the file-control row and copied to F020.制御ファイル名.
        ''' </summary>
        Dim ControlFileName As String '制御ファイル名

        '　*************************************************************************************
        '　機能：　配列数設定
        '　戻値：
        '　  　引数;   なし
        '             
        '　機能説明： 送金依頼（F020）作成用　文字列設定Ⅱ　初期化
        '　備考：
        '　*************************************************************************************
        Public Sub Initialize()
            ' Bounds 4 by 4 give a 5 by 5 array, the same shape that pnfs_GetBaseJoho re-creates
            ' before filling it.
            ReDim KyotsuJoho(4, 4)

        End Sub

    End Structure
    Public Const cgs_SEND_Title As String = "通信処理関係"
    ''' <summary>
    ''' Message-box style values: 4096 is the system-modal flag added to the icon values 16, 32, 48
    ''' and 64; 4133 adds the question icon and the retry/cancel buttons (5); 36 is yes/no (4) with
    ''' the question icon (32), the style pnfs_SendMsg uses for its confirmation.
    ''' </summary>
    Public Const cgs_SEND_Style1 As Double = 4112
    Public Const cgs_SEND_Style2 As Double = 4128
    Public Const cgs_SEND_Style3 As Double = 4144
    Public Const cgs_SEND_Style4 As Double = 4160
    Public Const cgs_SEND_Style5 As Double = 36
    Public Const cgs_SEND_Style6 As Double = 4133
    ''' <summary>
    ''' Results of pnfs_FileSend and pffs_FileSend: 0 when the status check returned 0, 1 when the
    ''' user declined the confirmation, -1 on any failure.
    ''' </summary>
    Public Const cgs_SEND_Ok As Integer = 0        'ＯＫ
    Public Const cgs_SEND_Can As Integer = 1       'キャンセル
    Public Const cgs_SEND_Ng As Integer = -1       'ＮＧ

    ''' <summary>
    ''' File names joined to vgs_Path: the F020 control record, FSEND data to send, FRECEIVE
    ''' received data and the BSC.STS status file; F020 and BSC.STS are deleted before each send.
    ''' </summary>
    Public Const cgs_SEND_F020 As String = "F020"       '送金依頼ファイル名
    Public Const cgs_SEND_FSEND As String = "FSEND"       '送信ファイル名
    Public Const cgs_SEND_FRECEIVE As String = "FRECEIVE"       '受信ファイル名
    Public Const cgs_SEND_BSC As String = "BSC.STS"       'ステータスファイル
    Public Const cgs_SEND_API As String = "zengin.exe"       'API実行ファイル

    ''' <summary>
    ''' Service numbers carried in Send_Global.ServiceNum. pnfs_SendMsg, pnfs_SetF020 and
    ''' pnfs_FileScramble each sort them into groups with their own Case lists, so a new number has
    ''' to be added to every list that should handle it; numbers in none of the lists, such as 111
    ''' to 141, 310 and 311, are refused by pnfs_SendMsg.
    ''' </summary>
    Public Const cgs_SEND_111 As Integer = 111  '全銀ファイルデータテスト
    Public Const cgs_SEND_112 As Integer = 112
    Public Const cgs_SEND_121 As Integer = 121
    Public Const cgs_SEND_122 As Integer = 122
    Public Const cgs_SEND_131 As Integer = 131
    Public Const cgs_SEND_132 As Integer = 132
    Public Const cgs_SEND_141 As Integer = 141

    Public Const cgs_SEND_211 As Integer = 211  '代家送信
    Public Const cgs_SEND_212 As Integer = 212
    Public Const cgs_SEND_213 As Integer = 213
    Public Const cgs_SEND_214 As Integer = 214
    Public Const cgs_SEND_215 As Integer = 215
    Public Const cgs_SEND_216 As Integer = 216
    Public Const cgs_SEND_217 As Integer = 217

    Public Const cgs_SEND_221 As Integer = 221  '扱手数料送信
    Public Const cgs_SEND_222 As Integer = 222
    Public Const cgs_SEND_223 As Integer = 223
    Public Const cgs_SEND_224 As Integer = 224
    Public Const cgs_SEND_225 As Integer = 225
    Public Const cgs_SEND_226 As Integer = 226
    Public Const cgs_SEND_227 As Integer = 227

    Public Const cgs_SEND_231 As Integer = 231  '請求送信
    Public Const cgs_SEND_232 As Integer = 232
    Public Const cgs_SEND_233 As Integer = 233
    Public Const cgs_SEND_234 As Integer = 234
    Public Const cgs_SEND_235 As Integer = 235
    Public Const cgs_SEND_236 As Integer = 236

    Public Const cgs_SEND_241 As Integer = 241  '資金送金情報受信
    Public Const cgs_SEND_242 As Integer = 242

    Public Const cgs_SEND_243 As Integer = 243  '資金逆送金（エリアＣのみ２組目）情報
    Public Const cgs_SEND_244 As Integer = 244

    Public Const cgs_SEND_251 As Integer = 251  '送金エラーリスト
    Public Const cgs_SEND_252 As Integer = 252
    Public Const cgs_SEND_253 As Integer = 253
    Public Const cgs_SEND_254 As Integer = 254
    Public Const cgs_SEND_255 As Integer = 255
    Public Const cgs_SEND_256 As Integer = 256
    Public Const cgs_SEND_257 As Integer = 257

    Public Const cgs_SEND_261 As Integer = 261  '資金送金結果リスト＆資金逆送金結果リスト(エリアＣのみ)
    Public Const cgs_SEND_262 As Integer = 262
    Public Const cgs_SEND_263 As Integer = 263

    Public Const cgs_SEND_271 As Integer = 271  '代家送金結果リスト
    Public Const cgs_SEND_272 As Integer = 272
    Public Const cgs_SEND_273 As Integer = 273

    Public Const cgs_SEND_281 As Integer = 281  '資金送金情報作成内訳一覧表(差引合計)

    ''' <summary>
    ''' Services 291 to 298 appear in the send group, the 200-byte record list, the
    ''' conversion-flag-2 list and both scramble lists.
    ''' </summary>
    Public Const cgs_SEND_291 As Integer = 291  '資金送金データ（FTPT01）
    Public Const cgs_SEND_292 As Integer = 292  '資金逆送金データ（FTJT02）
    Public Const cgs_SEND_293 As Integer = 293  '資金逆送金データ（FTJT03）
    Public Const cgs_SEND_294 As Integer = 294  '扱手数料データ（FTJT04）
    Public Const cgs_SEND_295 As Integer = 295  '代家データ（FTSK05）
    Public Const cgs_SEND_296 As Integer = 296  '資金回収データ（FTST06）
    Public Const cgs_SEND_297 As Integer = 297  '資金くり戻しデータ（FTST07）
    Public Const cgs_SEND_298 As Integer = 298  '資金支払データ（FTST08）

    Public Const cgs_SEND_310 As Integer = 310  '送金テストファイル作成（REB)
    Public Const cgs_SEND_311 As Integer = 311  '請求先自動引落（REB)

    ''' <summary>
    ''' 0 has the same value as cgs_SEND_Ok, but the lookup helpers return it to mean a lookup
    ''' failed while -1 marks success; the values 1 to 3 select the case in pnfs_FileScramble.
    ''' </summary>
    Public Const cgs_SEND_NOMAL As Integer = 0
    Public Const cgs_SEND_DATA As Integer = 1
    Public Const cgs_SEND_TOTAL As Integer = 2
    Public Const cgs_SEND_PASS As Integer = 3

    ''' <summary>
    ''' Also serves as the two-digit format pattern in pnfs_GetModemType and as the default for
    ''' 連続受信可能回数.
    ''' </summary>
    Public Const cgs_SEND_OTHER As String = "00"     '
    Public Const cgs_SEND_IKATU As String = "01"     '委託者一括引落
    Public Const cgs_SEND_KYUYO As String = "02"     '給与・賞与振込
    Public Const cgs_SEND_SYUYO As String = "03"     '終了処理

    Public vgs_Send_Open As Boolean
    ''' <summary>
    ''' When this equals 77 and the service is 261, pnfs_SetF020 swaps "78" for "76" in the control
    ''' file name and uses 200-byte records.
    ''' </summary>
    Public vgs_Send_CsCode As Integer

    ''' <summary>
    ''' Filled at the start of each send from form FM_GAM05 and written through pfss_RirekiJoho with
    ''' result ID "0" on success or "9" on failure; a cancelled send writes nothing.
    ''' </summary>
    Private RirekiInfo As strRirekiInfo 'ログ書込み用構造体



    ''' <summary>
    ''' Copied into RirekiInfo when the sending form is FM_GAM05, so they must be set before
    ''' pffs_FileSend is called from that form.
    ''' </summary>
    Public GASAN_Date As String
    Public GASAN_Count As Integer
    Public GASAN_Value As Decimal
    Public GASAN_Selected As String


    ''' <summary>
    ''' Public entry point: runs the transfer through pnfs_FileSend and returns its code (0, 1 or
    ''' -1). Afterwards, unless vgs_FReceiveFSendLeftFlag is set, the FSEND file left in vgs_Path is
    ''' removed.
    ''' </summary>
    Public Function pffs_FileSend(ByRef wForm As System.Windows.Forms.Form, ByRef wJoho As Send_Global) As Integer
        '開始ログ
        DebugLog(vgs_UserID, "開始")

        Dim ret_int As Integer

        ret_int = pnfs_FileSend(wForm, wJoho)

        ' Lets pending window messages run before the leftover-file check.
        System.Windows.Forms.Application.DoEvents()
        'システム終了時
        If vgs_FReceiveFSendLeftFlag = False And System.IO.File.Exists(vgs_Path & cgs_SEND_FSEND) = True Then
            ' Closes VB file number 1 before Kill deletes FSEND, in case that handle is still
            ' open.
            FileClose(1)
            Kill(vgs_Path & cgs_SEND_FSEND)
        End If

        '終了ログ
        DebugLog(vgs_UserID, "終了")

        pffs_FileSend = ret_int
    End Function

    Public Function pffs_PassWordChk(ByRef otxt_PassWord_0 As PCBank.FBWCommon.Controls.ftrTextBox, ByRef otxt_PassWord_1 As PCBank.FBWCommon.Controls.ftrTextBox, ByRef otxt_Cycle As PCBank.FBWCommon.Controls.ftrTextBox) As Integer
        '*************************************************************************************
        '　機能：　パスワードチェック
        '　戻値：　True  : ＯＫ
        '　  　　  False : NG
        '　  　引数;  t_PassWord          :パスワード
        '　機能説明： 指定パスワードのチェックを行う
        '　備考：
        '　*************************************************************************************

        '開始ログ
        DebugLog(vgs_UserID, "開始")

        ' Stays -1 only if every check below passes; each failure sets 0 and moves focus to the
        ' failing text box.
        pffs_PassWordChk = -1

        '暗証コード(起動暗証)
        If (pffs_CheackTusin(otxt_PassWord_0.Text) = False) Then
            otxt_PassWord_0.Select()
            pffs_PassWordChk = cgs_SEND_NOMAL
            '終了ログ
            DebugLog(vgs_UserID, "終了")
            Exit Function
        End If

        '暗証コード(送信暗証)
        If (pffs_CheackSosin(otxt_PassWord_1.Text) = False) Then
            otxt_PassWord_1.Select()
            pffs_PassWordChk = cgs_SEND_NOMAL
            '終了ログ
            DebugLog(vgs_UserID, "終了")
            Exit Function
        End If

        '連番(バイト数のチェックを行う）
        Dim intSuuti As Integer
        ' The cycle number must be exactly 2 bytes long by AnsiLenB, and the full-width and
        ' numeric checks run only when it is. Example: "05" passes all three, "5" fails here, and
        ' "ab" passes the length test but fails IsNumeric.
        intSuuti = AnsiLenB(otxt_Cycle.Text)
        If intSuuti <> 2 Then
            ' Message 7041 is shown for each of the three cycle-number failures.
            pfss_ErrMsg(7041)
            otxt_Cycle.Select()
            pffs_PassWordChk = cgs_SEND_NOMAL
            '終了ログ
            DebugLog(vgs_UserID, "終了")
        Else

            '全角チェック
            If otxt_Cycle.Text <> "" Then
                If IsZenkaku(otxt_Cycle.Text) Then
                    pfss_ErrMsg(7041)
                    otxt_Cycle.Select()
                    pffs_PassWordChk = cgs_SEND_NOMAL
                    '終了ログ
                    DebugLog(vgs_UserID, "終了")
                    Exit Function
                End If
            End If

            '数値チェック
            If IsNumeric(otxt_Cycle.Text) = False Then
                pfss_ErrMsg(7041)
                otxt_Cycle.Select()
                pffs_PassWordChk = cgs_SEND_NOMAL
                '終了ログ
                DebugLog(vgs_UserID, "終了")
                Exit Function
            End If

            '終了ログ
            DebugLog(vgs_UserID, "終了")
        End If
    End Function

    ''' <summary>
    ''' Formats a digit string for display by wKind: 0 month/day, 1 year/month, 2 year/month/day, 3
    ''' day only, 4 month/day with a slash. Each two-character slice becomes a number and, below 10,
    ''' gets a leading space in place of the zero, so every part stays two characters wide. Example:
    ''' kind 2 with "050307" gives " 5年  3月  7日", and kind 4 with "1225" gives "12/25". Blank,
    ''' non-numeric or too short input, or an unknown kind, gives an empty string.
    ''' </summary>
    Public Function pffs_EditDate(ByRef wKind As Integer, ByRef wDate As String) As String
        Dim rtnValue As String
        '日付編集（表示形式に応じて）
        Dim wKahen As New VB6.FixedLengthString(2)
        Dim wNen As New VB6.FixedLengthString(2)
        Dim wGatu As New VB6.FixedLengthString(2)

        ' Rejects blank and non-numeric input before any slicing or CInt conversion.
        If Trim(wDate) = "" Or IsNumeric(wDate) = False Then
            rtnValue = ""
            pffs_EditDate = rtnValue
            Exit Function
        End If

        '引数で指定された形式にセット
        Select Case wKind
            Case 0 'MMdd
                ' Length is checked in characters with Len while the slices are taken by AnsiMidB;
                ' each minimum is the end position of the last slice that case reads.
                If Len(wDate) < 4 Then
                    rtnValue = ""
                Else
                    If CInt(AnsiMidB(wDate, 1, 2)) < 10 Then
                        wNen.Value = " " & CStr(CInt(AnsiMidB(wDate, 1, 2)))
                    Else
                        wNen.Value = CStr(CInt(AnsiMidB(wDate, 1, 2)))
                    End If
                    If CInt(AnsiMidB(wDate, 3, 2)) < 10 Then
                        wGatu.Value = " " & CStr(CInt(AnsiMidB(wDate, 3, 2)))
                    Else
                        wGatu.Value = CStr(CInt(AnsiMidB(wDate, 3, 2)))
                    End If
                    rtnValue = wNen.Value & "月 " & wGatu.Value & "日"
                End If
            Case 1 'yymm
                If Len(wDate) < 4 Then
                    rtnValue = ""
                Else
                    If CInt(AnsiMidB(wDate, 1, 2)) < 10 Then
                        wKahen.Value = " " & CStr(CInt(AnsiMidB(wDate, 1, 2)))
                    Else
                        wKahen.Value = CStr(CInt(AnsiMidB(wDate, 1, 2)))
                    End If
                    If CInt(AnsiMidB(wDate, 3, 2)) < 10 Then
                        wNen.Value = " " & CStr(CInt(AnsiMidB(wDate, 3, 2)))
                    Else
                        wNen.Value = CStr(CInt(AnsiMidB(wDate, 3, 2)))
                    End If
                    rtnValue = wKahen.Value & "年 " & wNen.Value & "月"
                End If
            Case 2 'yymmdd
                If Len(wDate) < 6 Then
                    rtnValue = ""
                Else
                    If CInt(AnsiMidB(wDate, 1, 2)) < 10 Then
                        wKahen.Value = " " & CStr(CInt(AnsiMidB(wDate, 1, 2)))
                    Else
                        wKahen.Value = CStr(CInt(AnsiMidB(wDate, 1, 2)))
                    End If
                    If CInt(AnsiMidB(wDate, 3, 2)) < 10 Then
                        wNen.Value = " " & CStr(CInt(AnsiMidB(wDate, 3, 2)))
                    Else
                        wNen.Value = CStr(CInt(AnsiMidB(wDate, 3, 2)))
                    End If
                    If CInt(AnsiMidB(wDate, 5, 2)) < 10 Then
                        wGatu.Value = " " & CStr(CInt(AnsiMidB(wDate, 5, 2)))
                    Else
                        wGatu.Value = CStr(CInt(AnsiMidB(wDate, 5, 2)))
                    End If
                    rtnValue = wKahen.Value & "年 " & wNen.Value & "月 " & wGatu.Value & "日"
                End If
            Case 3 'dd
                If Len(wDate) < 2 Then
                    rtnValue = ""
                Else
                    If CInt(AnsiMidB(wDate, 1, 2)) < 10 Then
                        rtnValue = " " & CStr(CInt(AnsiMidB(wDate, 1, 2)))
                    Else
                        rtnValue = CStr(CInt(AnsiMidB(wDate, 1, 2)))
                    End If
                End If
            Case 4 'mm/dd
                If Len(wDate) < 4 Then
                    rtnValue = ""
                Else
                    If CInt(AnsiMidB(wDate, 1, 2)) < 10 Then
                        wNen.Value = " " & CStr(CInt(AnsiMidB(wDate, 1, 2)))
                    Else
                        wNen.Value = CStr(CInt(AnsiMidB(wDate, 1, 2)))
                    End If
                    If CInt(AnsiMidB(wDate, 3, 2)) < 10 Then
                        wGatu.Value = " " & CStr(CInt(AnsiMidB(wDate, 3, 2)))
                    Else
                        wGatu.Value = CStr(CInt(AnsiMidB(wDate, 3, 2)))
                    End If
                    rtnValue = wNen.Value & "/" & wGatu.Value
                End If
            Case Else '変換なし
                rtnValue = ""
        End Select

        pffs_EditDate = rtnValue
    End Function

    ''' <summary>
    ''' Reads the 通信情報TBL row whose center confirmation code equals wJoho1.CenterCode1 into wJoho2.
    ''' Returns -1 when a row is found and 0, after message 1058, when none is; pffs_MakeF020
    ''' continues only on -1.
    ''' </summary>
    Private Function pnfs_GetSendJoho(ByRef wJoho1 As Send_Global, ByRef wJoho2 As Send_SetJoho1) As Integer
        '*************************************************************************************
        '　機能：　送信処理情報取得
        '　戻値：　True  : ＯＫ
        '　  　　  False : NG
        '　  　引数;   wJoho1 送信情報
        '             wJoho2 送信処理情報
        '　機能説明： 通信処理ＤＢから、情報を取得する
        '　備考：
        '　*************************************************************************************
        '開始ログ
        DebugLog(vgs_UserID, "開始")

        pnfs_GetSendJoho = -1

        Dim intMsgRet As Integer
        Dim Wk_Sql As String

        Wk_Sql = "SELECT DISTINCTROW "
        Wk_Sql = Wk_Sql & "通信情報TBL.銀行センター確認コード, "
        Wk_Sql = Wk_Sql & "通信情報TBL.使用通信モード, "
        Wk_Sql = Wk_Sql & "通信情報TBL.使用電話番号, "
        Wk_Sql = Wk_Sql & "通信情報TBL.データ圧縮機能有無, "
        Wk_Sql = Wk_Sql & "通信情報TBL.ホスト側ＩＰアドレス, "
        Wk_Sql = Wk_Sql & "通信情報TBL.ユーザーＩＤ, "
        Wk_Sql = Wk_Sql & "通信情報TBL.パスワード, "
        Wk_Sql = Wk_Sql & "通信情報TBL.センター識別, "
        Wk_Sql = Wk_Sql & "通信情報TBL.連続受信可能回数, "
        Wk_Sql = Wk_Sql & "通信情報TBL.ブロッキングサイズ "
        Wk_Sql = Wk_Sql & "From 通信情報TBL "
        Wk_Sql = Wk_Sql & "WHERE (((通信情報TBL.銀行センター確認コード)='"
        ' Single quotes in the code are doubled so the value stays inside the SQL string literal.
        Wk_Sql = Wk_Sql & Replace(CStr(wJoho1.CenterCode1), "'", "''") & "'));"

        vgo_RS = vgo_DB.Execute(Wk_Sql)  'レコードセットオブジェクトを設定

        ' RecordCount is read after moving to the last row, and the fields below are read from the
        ' row at that position, so with several matching rows the last one is used.
        vgo_RS.MoveLast()

        If (vgo_RS.RecordCount = 0) Then
            'DBデータなし
            intMsgRet = MessageService.DispMsg(1058, {""})
            pnfs_GetSendJoho = cgs_SEND_NOMAL
            '終了ログ
            DebugLog(vgs_UserID, "終了")
            Exit Function
        Else
            wJoho2.Mode = CStr(vgo_RS.Fields("使用通信モード").Value)

            wJoho2.TelNo = CStr(vgo_RS.Fields("使用電話番号").Value)  '使用電話番号

            ' With Option Strict Off the stored value is added to 1 and then converted to text,
            ' e.g. 0 becomes "1".
            wJoho2.DataCompress = CStr(vgo_RS.Fields("データ圧縮機能有無").Value + 1)  'データ圧縮

            ' A null optional column leaves the structure field at its existing value, which is
            ' Nothing for the fresh structure pffs_MakeF020 passes in.
            If IsDBNull(vgo_RS.Fields("ホスト側IPアドレス").Value) = False Then
                wJoho2.IpAdress = vgo_RS.Fields("ホスト側IPアドレス").Value  'ホスト側ＩＰアドレス
            End If

            If (IsDBNull(vgo_RS.Fields("ユーザーID").Value) = False) Then
                wJoho2.UserId = vgo_RS.Fields("ユーザーID").Value  'ユーザーID
            End If

            If (IsDBNull(vgo_RS.Fields("パスワード").Value) = False) Then
                wJoho2.Pass = vgo_RS.Fields("パスワード").Value  'パスワード
            End If

            If (IsDBNull(vgo_RS.Fields("連続受信可能回数").Value) = False) Then
                wJoho2.Renzoku = vgo_RS.Fields("連続受信可能回数").Value  '連続受信可能回数
            Else
                wJoho2.Renzoku = cgs_SEND_OTHER
            End If


            If (IsDBNull(vgo_RS.Fields("ブロッキングサイズ").Value) = False) Then
                wJoho2.Blocking = vgo_RS.Fields("ブロッキングサイズ").Value  'ブロッキングサイズ
            Else
                wJoho2.Blocking = 2048
            End If

            '終了ログ
            DebugLog(vgs_UserID, "終了")
        End If

    End Function


    ''' <summary>
    ''' Loads every モデムタイプ of CS回線接続 whose 通信モード matches wJoho2.Mode, which pnfs_GetSendJoho must
    ''' have filled first. Returns -1 with ModemType and ModemTypeCount set, or 0 after message 1091
    ''' when no row matches.
    ''' </summary>
    Private Function pnfs_GetModemType(ByRef wJoho2 As Send_SetJoho1) As Integer
        '*************************************************************************************
        '　機能：　モデムタイプ情報取得
        '　戻値：　True  : ＯＫ
        '　  　　  False : NG
        '　  　引数;   wJoho 通信処理情報
        '　機能説明： 通信処理ＤＢから、情報を取得する
        '　備考：
        '　*************************************************************************************
        '開始ログ
        DebugLog(vgs_UserID, "開始")

        pnfs_GetModemType = -1

        Dim k As Integer
        Dim intMsgRet As Integer

        Dim Wk_Sql As String

        Wk_Sql = "SELECT DISTINCTROW "
        Wk_Sql = Wk_Sql & "CS回線接続.通信モード, "
        Wk_Sql = Wk_Sql & "CS回線接続.モデムタイプ "
        Wk_Sql = Wk_Sql & "From CS回線接続 "
        Wk_Sql = Wk_Sql & "WHERE (((CS回線接続.通信モード)='"
        ' The mode is formatted with the pattern in cgs_SEND_OTHER and its quotes are doubled
        ' before it is placed inside the SQL literal.
        Wk_Sql = Wk_Sql & Replace(VB6.Format(CStr(wJoho2.Mode), cgs_SEND_OTHER), "'", "''") & "'));"

        vgo_RS = vgo_DB.Execute(Wk_Sql)  'レコードセットオブジェクトを設定

        vgo_RS.MoveLast()

        If (vgo_RS.RecordCount = 0) Then
            'DBデータなし
            intMsgRet = MessageService.DispMsg(1091, {""})
            pnfs_GetModemType = cgs_SEND_NOMAL
            '終了ログ
            DebugLog(vgs_UserID, "終了")
            Exit Function
        Else
            ' Returns to the first row after the count was taken so the loop reads the rows from
            ' the start.
            vgo_RS.MoveFirst()

            'モデムタイプ情報取得
            ReDim wJoho2.ModemType(vgo_RS.RecordCount)
            For k = 0 To vgo_RS.RecordCount - 1
                wJoho2.ModemType(k) = vgo_RS.Fields("モデムタイプ").Value
                vgo_RS.MoveNext()
            Next
            wJoho2.ModemTypeCount = vgo_RS.RecordCount
            '終了ログ
            DebugLog(vgs_UserID, "終了")
        End If


    End Function

    ''' <summary>
    ''' Reads the port settings of 共通TBL into wJoho3.KyotsuJoho, then takes the dial settings from
    ''' port 1 and builds the dialled number from wJoho2.TelNo. Returns -1 on success or 0 after
    ''' message 4089 when the table is empty.
    ''' </summary>
    Private Function pnfs_GetBaseJoho(ByRef wJoho2 As Send_SetJoho1, ByRef wJoho3 As Send_SetJoho2) As Integer
        '*************************************************************************************
        '　機能：　基本情報
        '　戻値：　True  : ＯＫ
        '　  　　  False : NG
        '　  　引数;   なし
        '　機能説明：
        '　備考：
        '　*************************************************************************************
        '開始ログ
        DebugLog(vgs_UserID, "開始")

        ' Re-creating the array clears earlier contents and fixes the bounds at 4 by 4 whether or
        ' not Initialize was called.
        ReDim wJoho3.KyotsuJoho(4, 4)

        pnfs_GetBaseJoho = -1

        Dim h As Integer
        Dim i As Integer
        Dim intMsgRet As Integer
        Dim Wk_Sql As String

        Wk_Sql = "SELECT DISTINCTROW "
        Wk_Sql = Wk_Sql & "共通TBL.ポート１, "
        Wk_Sql = Wk_Sql & "共通TBL.モデム１, "
        Wk_Sql = Wk_Sql & "共通TBL.ダイヤル選択１, "
        Wk_Sql = Wk_Sql & "共通TBL.外線発信番号１, "
        Wk_Sql = Wk_Sql & "共通TBL.ポート２, "
        Wk_Sql = Wk_Sql & "共通TBL.モデム２, "
        Wk_Sql = Wk_Sql & "共通TBL.ダイヤル選択２, "
        Wk_Sql = Wk_Sql & "共通TBL.外線発信番号２, "
        Wk_Sql = Wk_Sql & "共通TBL.ポート３, "
        Wk_Sql = Wk_Sql & "共通TBL.モデム３, "
        Wk_Sql = Wk_Sql & "共通TBL.ダイヤル選択３, "
        Wk_Sql = Wk_Sql & "共通TBL.外線発信番号３, "
        Wk_Sql = Wk_Sql & "共通TBL.ポート４, "
        Wk_Sql = Wk_Sql & "共通TBL.モデム４, "
        Wk_Sql = Wk_Sql & "共通TBL.ダイヤル選択４, "
        Wk_Sql = Wk_Sql & "共通TBL.外線発信番号４, "
        Wk_Sql = Wk_Sql & "共通TBL.ダイアル形式 "
        Wk_Sql = Wk_Sql & "FROM 共通TBL;"


        vgo_RS = vgo_DB.Execute(Wk_Sql)  'レコードセットオブジェクトを設定

        vgo_RS.MoveLast()                               'レコードの最後に移動

        If (vgo_RS.RecordCount = 0) Then
            '該当データなし
            intMsgRet = MessageService.DispMsg(4089, {""})
            pnfs_GetBaseJoho = cgs_SEND_NOMAL
            '終了ログ
            DebugLog(vgs_UserID, "終了")
            Exit Function
        Else

            ' Fields are read by ordinal: item i of port h sits at column h*4+i, matching the
            ' SELECT order, so ダイアル形式 at ordinal 16 is not touched here. Example: h=2, i=3 reads
            ' ordinal 11, 外線発信番号３. Null or empty values are stored as "".
            For h = 0 To 3 'ポート数

                For i = 0 To 3 '4個の項目数
                    If IsDBNull(vgo_RS.Fields(h * 4 + i).Value) = False And vgo_RS.Fields(h * 4 + i).Value.ToString() <> "" Then
                        wJoho3.KyotsuJoho(h, i) = vgo_RS.Fields(h * 4 + i).Value
                    Else
                        wJoho3.KyotsuJoho(h, i) = ""
                    End If

                Next
            Next

            wJoho3.PortNo = CStr(0)

            'ポートチェック
            i = 0
            wJoho3.PortNo = CStr(i + 1)
            wJoho3.Gaisen = wJoho3.KyotsuJoho(i, 3)
            wJoho3.DialSelect = wJoho3.KyotsuJoho(i, 2)
            ' The modem type is fixed at "3", so the tone/pulse prefix below is applied on every
            ' successful call.
            wJoho3.SelectModemType = "3"
            '電話番号
            If (IsDBNull(wJoho3.Gaisen) = True) Or (wJoho3.Gaisen = "") Then
                wJoho3.TelNo = wJoho2.TelNo
            Else
                wJoho3.TelNo = wJoho3.Gaisen & "," & wJoho2.TelNo
            End If
            '電話番号（ダイアル形式）
            If wJoho3.SelectModemType = "3" Then
                Dim str1 As String
                ' トーン adds T and パルス adds P; any other value leaves str1 Nothing, which
                ' concatenates as an empty string, so the number gets no prefix. Example: トーン with
                ' "9,123" gives "T9,123".
                Select Case vgo_RS.Fields("ダイアル形式").Value
                    Case "トーン"
                        str1 = "T"
                    Case "パルス"

                        str1 = "P"
                End Select
                wJoho3.TelNo = str1 & wJoho3.TelNo
            End If

            '終了ログ
            DebugLog(vgs_UserID, "終了")
        End If

    End Function


    '*************************************************************************************
    '　機能：　ファイル制御ファイル名取得
    '　戻値：　True  : ＯＫ
    '　  　　  False : NG
    '　  　引数;   wJoho 通信処理情報
    '　機能説明： 通信処理ＤＢから、情報を取得する
    '　備考：
    '*************************************************************************************
    Private Function pnfs_GetFileJoho(ByRef wJoho1 As Send_Global, ByRef wJoho3 As Send_SetJoho2) As Integer
        '開始ログ
        DebugLog(vgs_UserID, "開始")

        ' Returns -1 with ServiceID and ControlFileName set when a file-control row matches
        ' wJoho1.ServiceNum, or 0 after message 4087 otherwise.
        pnfs_GetFileJoho = -1

        Dim intMsgRet As Integer
        Dim Wk_Sql As String

        Wk_Sql = "SELECT DISTINCTROW "
        Wk_Sql = Wk_Sql & "ﾌｧｲﾙ制御ﾌｧｲﾙ名TBL.通信ｻｰﾋﾞｽ番号, "
        Wk_Sql = Wk_Sql & "ﾌｧｲﾙ制御ﾌｧｲﾙ名TBL.産業別ｺｰﾄﾞ＋ﾃﾞｰﾀｺｰﾄﾞ AS 産業別コード, "
        Wk_Sql = Wk_Sql & "ﾌｧｲﾙ制御ﾌｧｲﾙ名TBL.ｻｲｸﾙ, "
        Wk_Sql = Wk_Sql & "ﾌｧｲﾙ制御ﾌｧｲﾙ名TBL.ID, "
        Wk_Sql = Wk_Sql & "ﾌｧｲﾙ制御ﾌｧｲﾙ名TBL.ﾀﾞﾐｰ AS ダミー "
        Wk_Sql = Wk_Sql & "From ファイル制御ファイル名TBL "
        ' ServiceNum is an Integer and goes into the SQL unquoted.
        Wk_Sql = Wk_Sql & "WHERE (((ﾌｧｲﾙ制御ﾌｧｲﾙ名TBL.通信ｻｰﾋﾞｽ番号)=" & CStr(wJoho1.ServiceNum) & "));"

        vgo_RS = vgo_DB.Execute(Wk_Sql)  'レコードセットオブジェクトを設定

        vgo_RS.MoveLast()

        If vgo_RS.RecordCount = 0 Then
            intMsgRet = MessageService.DispMsg(4087, {""})
            pnfs_GetFileJoho = cgs_SEND_NOMAL
            '終了ログ
            DebugLog(vgs_UserID, "終了")
            Exit Function
        Else
            ' The ID column value is converted to a character array for the one-character
            ' ServiceID field.
            wJoho3.ServiceID = CType(vgo_RS.Fields("ID").Value, Char())

            ' A cycle column that is null, empty or two spaces counts as blank, and the caller's
            ' two-character CycleCode takes its place. The name is industry code, cycle, ID and
            ' the dummy column in that order, e.g. the parts "AB", "01", "1" and "X" give
            ' "AB011X".
            If IsDBNull(vgo_RS.Fields("ｻｲｸﾙ").Value) = True OrElse vgo_RS.Fields("ｻｲｸﾙ").Value = "" OrElse vgo_RS.Fields("ｻｲｸﾙ").Value = "  " Then
                'サイクルがブランクの場合は、サイクル区分(01,02,03)
                wJoho3.ControlFileName = CStr(vgo_RS.Fields("産業別コード").Value & wJoho1.CycleCode & vgo_RS.Fields("ID").Value & vgo_RS.Fields("ダミー").Value)
            Else
                'サイクルに文字列が設定されている時は、文字列を設定
                wJoho3.ControlFileName = CStr(vgo_RS.Fields("産業別コード").Value & vgo_RS.Fields("ｻｲｸﾙ").Value & vgo_RS.Fields("ID").Value & vgo_RS.Fields("ダミー").Value)
            End If

            '終了ログ
            DebugLog(vgs_UserID, "終了")

        End If

    End Function

    ''' <summary>
    ''' Finishes the F020 record prepared by pffs_MakeF020 for one service number, writes it with
    ''' pffs_ShireiFile and copies it into wComm with SetCOMM_F020Joho. Returns -1 on success, and 0
    ''' for an unlisted service or when pffs_ShireiFile returns non-zero; in that last case wComm is
    ''' still filled.
    ''' </summary>
    Private Function pnfs_SetF020(ByRef wJoho As Send_Global, ByRef wID As String, ByRef wFildF020 As F020, ByRef wRecF020 As String, ByRef wComm As COMM_JOHO) As Integer
        '*************************************************************************************
        '　機能：　Ｆ０２０ファイル作成
        '　戻値：　True  : ＯＫ
        '　  　　  False : NG
        '　  　引数;   wJoho      通信処理情報
        '               wID        ID
        '　機能説明：
        '　備考：
        '　*************************************************************************************
        '開始ログ
        DebugLog(vgs_UserID, "開始")

        pnfs_SetF020 = -1

        ' Send services get type 2, mode 0, the FSEND path and a 40-space receive name; receive
        ' services get type 1, mode 1, the FRECEIVE path and a 40-space send name. A number in
        ' neither list ends the function with 0 before the file is written.
        Select Case wJoho.ServiceNum
            Case cgs_SEND_211, cgs_SEND_215, cgs_SEND_216, cgs_SEND_221, cgs_SEND_225, cgs_SEND_226, cgs_SEND_231, cgs_SEND_235, cgs_SEND_236, cgs_SEND_241, cgs_SEND_251, cgs_SEND_255, cgs_SEND_256, cgs_SEND_257, cgs_SEND_261, cgs_SEND_271, cgs_SEND_281, cgs_SEND_291, cgs_SEND_292, cgs_SEND_293, cgs_SEND_294, cgs_SEND_295, cgs_SEND_296, cgs_SEND_297, cgs_SEND_298
                wFildF020.通信タイプ = 2 '0二 テレフォンバンキング
                wFildF020.モード = 0
                wFildF020.受信ファイル名 = Space(40)
                wFildF020.送信ファイル名 = vgs_Path & cgs_SEND_FSEND
            Case cgs_SEND_212, cgs_SEND_213, cgs_SEND_214, cgs_SEND_217, cgs_SEND_222, cgs_SEND_223, cgs_SEND_224, cgs_SEND_227, cgs_SEND_232, cgs_SEND_233, cgs_SEND_234, cgs_SEND_242, cgs_SEND_243, cgs_SEND_244, cgs_SEND_252, cgs_SEND_253, cgs_SEND_254, cgs_SEND_262, cgs_SEND_263, cgs_SEND_272, cgs_SEND_273
                wFildF020.通信タイプ = 1
                wFildF020.モード = 1
                wFildF020.受信ファイル名 = vgs_Path & cgs_SEND_FRECEIVE
                wFildF020.送信ファイル名 = Space(40)
            Case Else
                pnfs_SetF020 = 0
                '終了ログ
                DebugLog(vgs_UserID, "終了")
                Exit Function
        End Select

        ' Sets 200-byte records for the listed services and 250 for 261 to 263; every other
        ' service keeps the 120 set by pffs_MakeF020.
        Select Case wJoho.ServiceNum
            Case cgs_SEND_214, cgs_SEND_215, cgs_SEND_216, cgs_SEND_217, cgs_SEND_224, cgs_SEND_225, cgs_SEND_226, cgs_SEND_227, cgs_SEND_234, cgs_SEND_235, cgs_SEND_236, cgs_SEND_254, cgs_SEND_255, cgs_SEND_256, cgs_SEND_271, cgs_SEND_272, cgs_SEND_273, cgs_SEND_291, cgs_SEND_292, cgs_SEND_293, cgs_SEND_294, cgs_SEND_295, cgs_SEND_296, cgs_SEND_297, cgs_SEND_298
                wFildF020.レコード長 = cgs_FILE_200
            Case cgs_SEND_261, cgs_SEND_262, cgs_SEND_263
                wFildF020.レコード長 = 250
        End Select

        '回収・くり戻しテスト資料対応
        If wJoho.ServiceNum = cgs_SEND_261 And vgs_Send_CsCode = 77 Then
            wFildF020.制御ファイル名 = Replace(wFildF020.制御ファイル名, "78", "76")
            wFildF020.レコード長 = cgs_FILE_200
        End If

        ' Only an ID of "1" rewrites 補助情報; otherwise the 34 zeros from pffs_MakeF020 remain. With
        ' full-width fields each branch yields 34 characters: 4 + 30 zeros; or 8 + 10-character
        ' 委託者コード + 4 + 4 + 8 zeros; or, for 254, 8 + 10 + 6 (date3) + 4 + 6 zeros.
        If wID = "1" Then

            Select Case wJoho.ServiceNum
                Case cgs_SEND_212, cgs_SEND_213, cgs_SEND_222, cgs_SEND_223, cgs_SEND_232, cgs_SEND_233, cgs_SEND_242, cgs_SEND_243, cgs_SEND_252, cgs_SEND_253, cgs_SEND_262, cgs_SEND_263, cgs_SEND_272, cgs_SEND_273 '1二　総合振込（                     ）
                    wFildF020.補助情報 = "8000" & New String("0", 30)
                Case cgs_SEND_214 '1二 給・賞・年　            95041411700000000000000000
                    wFildF020.補助情報 = "00000101" & wJoho.ItakuCode & wJoho.date1 & wJoho.date2 & New String("0", 8)
                Case cgs_SEND_224 '4二 送金                     13020611700000000000000000
                    wFildF020.補助情報 = "00000201" & wJoho.ItakuCode & wJoho.date1 & wJoho.date2 & New String("0", 8)
                Case cgs_SEND_234 '2二 地公体住民税  15052511799700000000000000
                    wFildF020.補助情報 = "00000301" & wJoho.ItakuCode & wJoho.date1 & wJoho.date2 & New String("0", 8)
                Case cgs_SEND_254 '5一　相手方解約受付　　120011105110001      140820110214 8000
                    wFildF020.補助情報 = "00000401" & wJoho.ItakuCode & wJoho.date3 & wJoho.date2 & New String("0", 6)

                Case Else
                    wFildF020.補助情報 = New String("0", 34)
            End Select
        End If

        ' Conversion flag 2 for the listed services; all others keep the 1 set by pffs_MakeF020.
        Select Case wJoho.ServiceNum
            Case cgs_SEND_215, cgs_SEND_216, cgs_SEND_225, cgs_SEND_226, cgs_SEND_235, cgs_SEND_236, cgs_SEND_255, cgs_SEND_256, cgs_SEND_291, cgs_SEND_292, cgs_SEND_293, cgs_SEND_294, cgs_SEND_295, cgs_SEND_296, cgs_SEND_297, cgs_SEND_298
                wFildF020.変換有無 = 2
            Case Else
        End Select

        'F020作成
        If pffs_ShireiFile(wFildF020) <> 0 Then
            pnfs_SetF020 = 0
        End If

        'Ｆ０２０を通信用に編集
        Call SetCOMM_F020Joho(wComm, wFildF020)

        '終了ログ
        DebugLog(vgs_UserID, "終了")

    End Function


    ''' <summary>
    ''' Collects settings through four lookups in a fixed order, since later ones need data the
    ''' earlier ones filled: pnfs_GetSendJoho supplies Mode and TelNo for pnfs_GetModemType and
    ''' pnfs_GetBaseJoho, and pnfs_GetFileJoho supplies the ID and control file name. Each lookup
    ''' returns -1 to continue; any other value is passed back at once. Returns -1 when the record
    ''' is written, 0 otherwise.
    ''' </summary>
    Public Function pffs_MakeF020(ByRef wJoho As Send_Global, ByRef wComm As COMM_JOHO) As Integer
        '*************************************************************************************
        '　機能：　Ｆ０２０ファイル作成
        '　戻値：　True  : ＯＫ
        '　  　　  False : NG
        '　  　引数;   wJoho 通信処理情報
        '　機能説明：
        '　備考：
        '*************************************************************************************

        '開始ログ
        DebugLog(vgs_UserID, "開始")

        pffs_MakeF020 = -1

        Dim ret_int2 As Integer
        Dim F020 As F020
        '
        Dim SendJoho1 As Send_SetJoho1
        Dim SendJoho2 As Send_SetJoho2
        Dim wID As String


        '送信情報の設定
        ret_int2 = pnfs_GetSendJoho(wJoho, SendJoho1)
        If ret_int2 <> cgs_SEND_NG Then
            pffs_MakeF020 = ret_int2
            '終了ログ
            DebugLog(vgs_UserID, "終了")
            Exit Function
        End If

        'モデムタイプを設定
        ret_int2 = pnfs_GetModemType(SendJoho1)
        If ret_int2 <> cgs_SEND_NG Then
            pffs_MakeF020 = ret_int2
            '終了ログ
            DebugLog(vgs_UserID, "終了")
            Exit Function
        End If

        '基本情報設定
        ret_int2 = pnfs_GetBaseJoho(SendJoho1, SendJoho2)
        If ret_int2 <> cgs_SEND_NG Then
            pffs_MakeF020 = ret_int2
            '終了ログ
            DebugLog(vgs_UserID, "終了")
            Exit Function
        End If

        'ファイル制御ファイル名
        ret_int2 = pnfs_GetFileJoho(wJoho, SendJoho2)
        If ret_int2 <> cgs_SEND_NG Then
            pffs_MakeF020 = ret_int2
            '終了ログ
            DebugLog(vgs_UserID, "終了")
            Exit Function
        End If

        '通信情報の設定
        F020.通信タイプ = 1
        F020.相手確認コード = wJoho.CenterCode1
        F020.当方確認コード = wJoho.CenterCode2
        ' Zero-filled placeholders have fixed widths: 12 for the date, 10 for the application
        ' version, 24 and 14 for the extension areas, 34 for 補助情報.
        F020.年月日 = New String("0", 12)
        F020.通信暗証 = wJoho.PassWord1
        F020.アプリID = CStr(0)
        F020.モード = 0
        F020.アプリケーションバージョン = New String("0", 10)
        F020.通信制御拡張エリア = New String("0", 24)
        F020.制御ファイル名 = SendJoho2.ControlFileName

        F020.送信暗証 = wJoho.PassWord2
        F020.レコード長 = cgs_FILE_120
        F020.補助情報 = New String("0", 34)
        F020.ファイル制御拡張エリア = New String("0", 14)
        F020.受信ファイル名 = vgs_Path & cgs_SEND_FRECEIVE
        F020.送信ファイル名 = vgs_Path & cgs_SEND_FSEND
        F020.ダイヤル選択 = SendJoho2.DialSelect
        F020.電話番号 = SendJoho2.TelNo
        F020.モデムタイプ = SendJoho2.SelectModemType
        F020.ポート番号 = SendJoho2.PortNo
        F020.圧縮有無 = SendJoho1.DataCompress
        F020.変換有無 = 1
        F020.ホスト側IPアドレス = SendJoho1.IpAdress
        F020.ユーザーID = SendJoho1.UserId
        F020.パスワード = SendJoho1.Pass
        F020.連続受信可能回数 = SendJoho1.Renzoku
        F020.ブロッキングサイズ = SendJoho1.Blocking

        ' The service code and dialled number also go into wComm, which pnfs_FileSend passes to
        ' pffs_STSCHECK2 and WriteCOMM_LogDB1.
        wComm.Service_Code = wJoho.ServiceNum
        wComm.Call_Num = SendJoho2.TelNo


        'ＩＤの読み込み
        wID = New String(SendJoho2.ServiceID)

        ret_int2 = pnfs_SetF020(wJoho, wID, F020, "", wComm)

        '送信情報の設定
        If ret_int2 <> cgs_SEND_NG Then
            pffs_MakeF020 = ret_int2
            '終了ログ
            DebugLog(vgs_UserID, "終了")
            Exit Function
        End If


        '終了ログ
        DebugLog(vgs_UserID, "終了")
    End Function


    ''' <summary>
    ''' Runs one session: confirmation, deletion of old files, F020 creation, optional scrambling,
    ''' status check and logging. Every exit restores the form's Enabled state saved on entry and
    ''' clears vgs_TuusinFLG; for form FM_GAM05, every exit after the confirmation also writes a
    ''' history record with the result.
    ''' </summary>
    Private Function pnfs_FileSend(ByRef wForm As System.Windows.Forms.Form, ByRef wJoho As Send_Global) As Integer
        '*************************************************************************************
        '　機能：　ファイル転送
        '　戻値：　0  : ＯＫ
        '　  　　  1  : キャンセル
        '       　-1  : NG
        '　  　引数;   wFrom  呼出し元フォーム
        '               wJoho   送信機能情報
        '
        '　機能説明：
        '　備考：
        '*************************************************************************************

        '開始ログ
        DebugLog(vgs_UserID, "開始")

        Dim Ret2 As Integer
        Dim FName As String
        Dim ComJoho As COMM_JOHO
        Dim Err_Code As String

        'フォーム活性不活性
        Dim bln_FormState As Boolean
        ' Saved so each exit path can put the calling form back exactly as it was.
        bln_FormState = wForm.Enabled

        ' The calling form is published in a global for the length of the session, and
        ' vgs_TuusinFLG marks the session as running.
        vgs_TuusinForm = wForm
        ' Set back to 0 on every exit path.
        vgs_TuusinFLG = 1 '1:通信開始

        pnfs_FileSend = cgs_SEND_Ok

        '回収・くり戻し_ログ対応
        If vgs_TuusinForm.Name = "FM_GAM05" Then
            With RirekiInfo
                .UseDateTime = Now()    '使用日時
                .UserID = vgs_UserID    '利用者ID
                .ProgramID = "FM_GAM05"    'プログラムID
                .OperateID = "150"    '操作ID
                .FurikomiDate = GASAN_Date
                .TotalCount = GASAN_Count
                .TotalValue = GASAN_Value
                .OtherInfo = GASAN_Selected

            End With
        End If

        ' pnfs_SendMsg returns the button pressed; vbNo, which it also returns for an unknown
        ' service, becomes the cancel code 1.
        pnfs_FileSend = pnfs_SendMsg(wJoho)

        'キャンセル
        If pnfs_FileSend = vbNo Then
            wForm.Enabled = bln_FormState
            pnfs_FileSend = cgs_SEND_Can 'キャンセル終了
            vgs_TuusinFLG = 0 '0:通信 非通信
            '終了ログ
            DebugLog(vgs_UserID, "終了")
            Exit Function
        End If

        ' A missing file makes Kill raise an error that ErrorHandle logs, and Resume Next then
        ' continues with the next statement, so a missing F020 or BSC.STS does not stop the send;
        ' On Error GoTo 0 afterwards lets later errors surface normally.
        On Error GoTo ErrorHandle

        '送金依頼ファイル（F020）削除
        FName = vgs_Path & cgs_SEND_F020
        Kill(FName) '"F020"が見つかりません。と表示された場合、すでに終了している

        '通信ステータスファイル（BSC.STS）削除
        FName = vgs_Path & cgs_SEND_BSC
        Kill(FName)

        On Error GoTo 0

        ' pffs_MakeF020 returns -1 on success, so only 0 is treated as failure here and turned
        ' into -1 (NG).
        pnfs_FileSend = pffs_MakeF020(wJoho, ComJoho)

        If pnfs_FileSend = cgs_SEND_NOMAL Then
            pnfs_FileSend = cgs_SEND_NG
            wForm.Enabled = bln_FormState
            vgs_TuusinFLG = 0 '0:通信 非通信
            '回収・くり戻し_ログ対応
            If vgs_TuusinForm.Name = "FM_GAM05" Then
                RirekiInfo.ResultID = "9"    '結果ID
                Call pfss_RirekiJoho(RirekiInfo)
            End If

            '終了ログ
            DebugLog(vgs_UserID, "終了")
            Exit Function
        End If

        '資金予約、即時振込、給与賞与の情報で該当データあり時
        If pffs_SoltezoCheck(wJoho.CenterCode1) = True Then
            'F020のスクランブル
            Ret2 = pnfs_FileScramble(cgs_SEND_DATA, wJoho)
            If Ret2 = 0 Then
                pnfs_FileSend = cgs_SEND_NG
                wForm.Enabled = bln_FormState
                vgs_TuusinFLG = 0 '0:通信 非通信
                '回収・くり戻し_ログ対応
                If vgs_TuusinForm.Name = "FM_GAM05" Then
                    RirekiInfo.ResultID = "9"    '結果ID
                    Call pfss_RirekiJoho(RirekiInfo)
                End If

                '終了ログ
                DebugLog(vgs_UserID, "終了")
                Exit Function
            End If
        End If

        ' pffs_STSCHECK2 receives the communication data built above and fills Err_Code; its
        ' result replaces the code from pffs_MakeF020, and this function treats 0 as success.
        pnfs_FileSend = pffs_STSCHECK2(ComJoho, Err_Code)

        ' The send file is scrambled (case 2) whenever WorkString names one, before the status
        ' result is examined, so this also runs after a failed transfer.
        If Trim(WorkString.送信ファイル名) <> "" Then
            If pffs_SoltezoCheck(wJoho.CenterCode1) Then
                'FSENDのスクランブル
                Ret2 = pnfs_FileScramble(cgs_SEND_TOTAL, wJoho)
                If Ret2 = 0 Then
                    pnfs_FileSend = cgs_SEND_NG
                    wForm.Enabled = bln_FormState
                    vgs_TuusinFLG = 0 '0:通信 非通信
                    '回収・くり戻し_ログ対応
                    If vgs_TuusinForm.Name = "FM_GAM05" Then
                        RirekiInfo.ResultID = "9"    '結果ID
                        Call pfss_RirekiJoho(RirekiInfo)
                    End If

                    '終了ログ
                    DebugLog(vgs_UserID, "終了")
                    Exit Function
                End If
            End If
        End If

        If pnfs_FileSend = 0 Then
            ' The receive file is scrambled (case 3) only after a successful status check and only
            ' when WorkString names a receive file.
            If Trim(WorkString.受信ファイル名) <> "" Then
                'FRECEIVEのスクランブル
                If pffs_SoltezoCheck(wJoho.CenterCode1) Then
                    Ret2 = pnfs_FileScramble(cgs_SEND_PASS, wJoho)
                    If Ret2 = 0 Then
                        pnfs_FileSend = cgs_SEND_NG
                        wForm.Enabled = bln_FormState
                        vgs_TuusinFLG = 0 '0:通信 非通信
                        If vgs_TuusinForm.Name = "FM_GAM05" Then
                            RirekiInfo.ResultID = "9"    '結果ID
                            Call pfss_RirekiJoho(RirekiInfo)
                        End If

                        '終了ログ
                        DebugLog(vgs_UserID, "終了")
                        Exit Function
                    End If
                End If
            End If
            ' Success is logged without an error code; the failure branch below passes Err_Code
            ' from pffs_STSCHECK2.
            Call WriteCOMM_LogDB1(ComJoho, wForm)
            If vgs_TuusinForm.Name = "FM_GAM05" Then
                RirekiInfo.ResultID = "0"    '結果ID
                Call pfss_RirekiJoho(RirekiInfo)
            End If

        Else
            ' Any non-zero status result is reported to the caller as -1.
            pnfs_FileSend = cgs_SEND_NG
            Call WriteCOMM_LogDB1(ComJoho, wForm, Err_Code)
            If vgs_TuusinForm.Name = "FM_GAM05" Then
                RirekiInfo.ResultID = "9"    '結果ID
                Call pfss_RirekiJoho(RirekiInfo)
            End If

        End If

        'フォームを活性に
        wForm.Enabled = bln_FormState

        vgs_TuusinFLG = 0 '0:通信 非通信

        '終了ログ
        DebugLog(vgs_UserID, "終了")
        Exit Function

' Reached only while On Error GoTo ErrorHandle is active around the two Kill calls; the end entry
' is logged here even though Resume Next continues the function.
ErrorHandle:
        ErrorLog(vgs_UserID, Err.Description)
        '終了ログ
        DebugLog(vgs_UserID, "終了")
        Resume Next
    End Function

    ''' <summary>
    ''' Builds the confirmation text from the service group and shows it as a yes/no question,
    ''' returning the button result. A service in neither group gets message 6052 and vbNo, so
    ''' pnfs_FileSend cancels.
    ''' </summary>
    Private Function pnfs_SendMsg(ByRef wJoho As Send_Global) As Integer
        '*************************************************************************************
        '　機能：　送信メッセージ処理
        '　戻値：　True  : ＯＫ
        '　  　　  False : NG
        '　  　引数;   wJoho  通信処理情報
        '　機能説明：
        '　備考：
        '*************************************************************************************
        '開始ログ
        DebugLog(vgs_UserID, "開始")

        Dim ret_int As Integer
        Dim msg As String
        Select Case wJoho.ServiceNum
            '即時振込、資金振込先
            Case 211, 215, 216, 221, 225, 226, 231, 235, 236, 241, 251, 255, 256, 257, 261, 271, 281, 291 To 298
                msg = MessageService.GetMsg(4096, {""})
                '給与振込、賞与振込
            Case 212, 213, 214, 217, 222, 223, 224, 227, 232, 233, 234, 242, 243, 244, 252, 253, 254, 262, 263, 272, 273
                msg = MessageService.GetMsg(4095, {""})
            Case Else
                ret_int = MessageService.DispMsg(6052, {""})
                pnfs_SendMsg = vbNo
                '終了ログ
                DebugLog(vgs_UserID, "終了")
                Exit Function
        End Select

        '資金逆送金
        Select Case wJoho.ServiceNum
            ' Services 291 and 297 get message 1092 appended after a blank line.
            Case cgs_SEND_291, cgs_SEND_297
                msg = msg & vbCrLf & vbCrLf & MessageService.GetMsg(1092, {""})
        End Select

        '送金テストモード追加
        If pffs_SoltezoCheck(wJoho.CenterCode1) Then
            ' The mode line is added only for centers where pffs_SoltezoCheck is True.
            If vgs_SendTestFlg = True Then '送金テストモードの場合
                msg = msg & vbCrLf & vbCrLf & MessageService.GetMsg(4101, {""}) '「送金テストモード」です。
            Else
                msg = msg & vbCrLf & vbCrLf & MessageService.GetMsg(4102, {""}) '「通常モード」です。
            End If
        End If
        ' Style 36 (cgs_SEND_Style5) asks a yes/no question; the caller compares the result with
        ' vbNo.
        ret_int = MessageService.DispMsg(msg, cgs_SEND_Style5)

        pnfs_SendMsg = ret_int
        '終了ログ
        DebugLog(vgs_UserID, "終了")
    End Function

    ''' <summary>
    ''' Transforms the transfer files with scramble, pffd_Ansyo and pffd_Mask, chosen by
    ''' vro_SendRecv: 1 for the F020 (and FSEND for some services), 2 for the send file, 3 for the
    ''' receive file. Returns True on success or when pffs_TestSendModeCheck skips the later steps,
    ''' False after message 1055 when the last pffd call returns 0, and False after message 1056 on
    ''' any exception.
    ''' </summary>
    Public Function pnfs_FileScramble(ByRef vro_SendRecv As Integer, ByRef wJoho As Send_Global) As Boolean

        '開始ログ
        DebugLog(vgs_UserID, "開始")

        ' Passed as the third argument of scramble to select header or data scrambling.
        Const C_SCRAMBLE_MIDASHI As Integer = 1         'スクランブル用　見出しスクランブルを表す定数
        Const C_SCRAMBLE_DATA As Integer = 2            'スクランブル用　データ部スクランブルを表す定数
        ' Holds the result of the last pffd_Ansyo or pffd_Mask call and starts at 0, so a
        ' vro_SendRecv other than 1 to 3 leaves it 0 and the function reports failure.
        Dim r As Integer
        Dim retValue As Integer                   'スクランブル用　戻り値格納用
        Dim sz_Temp1 As String                    'スクランブル用　パラメータ用
        Dim sz_Temp2 As String                    'スクランブル用　パラメータ用
        Dim sz_Temp3 As String                    'スクランブル用　パラメータ用
        Dim sz_Temp4 As Integer                    'スクランブル用　パラメータ用

        Try
            '戻り値の初期化（True = 成功）
            pnfs_FileScramble = True

            Select Case vro_SendRecv
                Case 1
                    'F020ファイルの場合
                    If wJoho.ServiceNum = cgs_SEND_215 Or wJoho.ServiceNum = cgs_SEND_216 Or _
                        wJoho.ServiceNum = cgs_SEND_225 Or wJoho.ServiceNum = cgs_SEND_226 Or _
                        wJoho.ServiceNum = cgs_SEND_235 Or wJoho.ServiceNum = cgs_SEND_236 Or _
                        wJoho.ServiceNum = cgs_SEND_255 Or wJoho.ServiceNum = cgs_SEND_256 Or _
                        wJoho.ServiceNum = cgs_SEND_291 Or wJoho.ServiceNum = cgs_SEND_292 Or _
                        wJoho.ServiceNum = cgs_SEND_293 Or wJoho.ServiceNum = cgs_SEND_294 Or _
                        wJoho.ServiceNum = cgs_SEND_295 Or wJoho.ServiceNum = cgs_SEND_296 Or _
                        wJoho.ServiceNum = cgs_SEND_297 Or wJoho.ServiceNum = cgs_SEND_298 Then
                        'スクランブル初期化（見出し部の96バイト）
                        Dim myvar1 As String = vgs_Path & cgs_SEND_F020

                        ' Services 215, 216, 225, 226, 235, 236, 255, 256 and 291 to 298 get the
                        ' 96-byte header scramble of the F020 file.
                        retValue = scramble(myvar1, 96, C_SCRAMBLE_MIDASHI)
                    End If

                    '暗号化
                    If wJoho.ServiceNum = cgs_SEND_216 Or wJoho.ServiceNum = cgs_SEND_226 Or _
                        wJoho.ServiceNum = cgs_SEND_236 Or wJoho.ServiceNum = cgs_SEND_256 Or _
                        wJoho.ServiceNum = cgs_SEND_291 Or wJoho.ServiceNum = cgs_SEND_292 Or _
                        wJoho.ServiceNum = cgs_SEND_293 Or wJoho.ServiceNum = cgs_SEND_294 Or _
                        wJoho.ServiceNum = cgs_SEND_295 Or wJoho.ServiceNum = cgs_SEND_296 Or _
                        wJoho.ServiceNum = cgs_SEND_297 Or wJoho.ServiceNum = cgs_SEND_298 Then

                        Dim myvar2 As String = vgs_Path & cgs_SEND_FSEND

                        ' FSEND gets the data scramble with 185 for the narrower list 216, 226,
                        ' 236, 256 and 291 to 298.
                        retValue = scramble(myvar2, 185, C_SCRAMBLE_DATA)
                    End If

                    ' 送金テストモード追加
                    If pffs_TestSendModeCheck() = True Then
                        '終了ログ
                        DebugLog(vgs_UserID, "終了")
                        ' In test send mode the function returns True here, so the scramble calls
                        ' above still run but pffd_Ansyo and pffd_Mask are skipped.
                        Exit Function
                    End If

                    'F020ファイルの制御対象データを暗号化
                    If wJoho.ServiceNum = cgs_SEND_215 Or wJoho.ServiceNum = cgs_SEND_216 Or _
                        wJoho.ServiceNum = cgs_SEND_225 Or wJoho.ServiceNum = cgs_SEND_226 Or _
                        wJoho.ServiceNum = cgs_SEND_235 Or wJoho.ServiceNum = cgs_SEND_236 Or _
                        wJoho.ServiceNum = cgs_SEND_255 Or wJoho.ServiceNum = cgs_SEND_256 Or _
                        wJoho.ServiceNum = cgs_SEND_291 Or wJoho.ServiceNum = cgs_SEND_292 Or _
                        wJoho.ServiceNum = cgs_SEND_293 Or wJoho.ServiceNum = cgs_SEND_294 Or _
                        wJoho.ServiceNum = cgs_SEND_295 Or wJoho.ServiceNum = cgs_SEND_296 Or _
                        wJoho.ServiceNum = cgs_SEND_297 Or wJoho.ServiceNum = cgs_SEND_298 Then

                        'pffd_Ansyo呼び出し
                        sz_Temp1 = CStr(WorkString.年月日)                     'パラメータ「年月日」
                        sz_Temp2 = CStr(WorkString.当方確認コード)             'パラメータ「当方確認コード」
                        sz_Temp3 = vgs_Path & cgs_SEND_F020

                        ' Mode 2 goes to the same services that got the header scramble and mode 1
                        ' to all others; both use WorkString's date and own confirmation code on
                        ' the F020 file.
                        r = pffd_Ansyo(sz_Temp1, sz_Temp2, sz_Temp3, 2)

                    Else
                        'pffd_Ansyo呼び出し
                        sz_Temp1 = CStr(WorkString.年月日)                     'パラメータ「年月日」
                        sz_Temp2 = CStr(WorkString.当方確認コード)             'パラメータ「当方確認コード」
                        sz_Temp3 = vgs_Path & cgs_SEND_F020

                        r = pffd_Ansyo(sz_Temp1, sz_Temp2, sz_Temp3, 1)

                    End If


                    ' FSEND is masked here too when WorkString names a send file; that result
                    ' overwrites r from pffd_Ansyo, so in that case only the mask result decides
                    ' success.
                    If Trim(WorkString.送信ファイル名) <> "" Then
                        'FSENDファイルの場合
                        'pffd_Mask呼び出し
                        sz_Temp4 = WorkString.レコード長              'パラメータ「レコード長」
                        sz_Temp1 = CStr(WorkString.年月日)                     'パラメータ「年月日」
                        sz_Temp2 = CStr(WorkString.当方確認コード)             'パラメータ「当方確認コード」
                        sz_Temp3 = CStr(WorkString.送信ファイル名)

                        r = pffd_Mask(sz_Temp1, sz_Temp2, sz_Temp3, sz_Temp4)
                    End If

                ' Case 2 masks only the send file named in WorkString, unless test send mode ends
                ' the function first.
                Case 2

                    ' 送金テストモード追加
                    If pffs_TestSendModeCheck() = True Then
                        '終了ログ
                        DebugLog(vgs_UserID, "終了")
                        Exit Function
                    End If

                    'FSENDファイルの場合
                    'pffd_Mask呼び出し
                    sz_Temp4 = CInt(WorkString.レコード長)              'パラメータ「レコード長」
                    sz_Temp1 = CStr(WorkString.年月日)                     'パラメータ「年月日」
                    sz_Temp2 = CStr(WorkString.当方確認コード)             'パラメータ「当方確認コード」
                    sz_Temp3 = CStr(WorkString.送信ファイル名)

                    r = pffd_Mask(sz_Temp1, sz_Temp2, sz_Temp3, sz_Temp4)

                ' Case 3 masks the receive file named in WorkString the same way, unless test send
                ' mode ends the function first.
                Case 3

                    ' 送金テストモード追加
                    If pffs_TestSendModeCheck() = True Then
                        '終了ログ
                        DebugLog(vgs_UserID, "終了")
                        Exit Function
                    End If

                    'FRECEIVEファイルの場合
                    'pffd_Mask呼び出し
                    sz_Temp4 = CInt(WorkString.レコード長)              'パラメータ「レコード長」
                    sz_Temp1 = CStr(WorkString.年月日)                     'パラメータ「年月日」
                    sz_Temp2 = CStr(WorkString.当方確認コード)             'パラメータ「当方確認コード」
                    sz_Temp3 = CStr(WorkString.受信ファイル名)

                    r = pffd_Mask(sz_Temp1, sz_Temp2, sz_Temp3, sz_Temp4)

            End Select

            ' A zero from the last pffd call is the only failure result checked here.
            If r = 0 Then
                MessageService.DispMsg(1055, {""})     'メッセージ「１０５５　スクランブル処理が失敗しました。」表示
                pnfs_FileScramble = False
                ErrorLog(vgs_UserID, Err.Description)
                '終了ログ
                DebugLog(vgs_UserID, "終了")
                Exit Function
            End If

            '終了ログ
            DebugLog(vgs_UserID, "終了")

        Catch ex As Exception
            ' Any exception in the steps above is logged and reported with message 1056, and the
            ' function returns False.
            ErrorLog(vgs_UserID, ex)
            MessageService.DispMsg(1056, {""})    'メッセージ「１０５６　処理範囲外のエラーです。」表示
            pnfs_FileScramble = False
            '終了ログ
            DebugLog(vgs_UserID, "終了")
            Exit Function
        End Try

    End Function

    ''' <summary>
    ''' Per-send input filled by the caller. ServiceNum drives every service branch; CenterCode1
    ''' keys the 通信情報TBL lookup and pffs_SoltezoCheck; PassWord1 and PassWord2 become the F020 通信暗証
    ''' and 送信暗証; CycleCode fills a blank cycle in the control file name; ItakuCode and date1 to
    ''' date3 feed 補助情報 for services 214, 224, 234 and 254 when the ID is "1".
    ''' </summary>
    Structure Send_Global
        '変数
        Public ServiceNum As Integer     '通信サービス番号
        ''' <summary>
        ''' Fixed at 14 characters; CStr of this array is placed, with quotes doubled, into the
        ''' 通信情報TBL query.
        ''' </summary>
        <VBFixedString(14), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=14)> Public CenterCode1() As Char     '確認コード（相手）
        <VBFixedString(14), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=14)> Public CenterCode2() As Char     '確認コード（当方）
        Public PassWord1 As String      '現在の暗証コード（起動暗証）
        Public PassWord2 As String      '新しい暗証コード（送信暗証）
        ''' <summary>
        ''' Two characters that stand in for a blank cycle column in pnfs_GetFileJoho.
        ''' </summary>
        <VBFixedString(2), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=2)> Public CycleCode() As Char         '連番（サイクル）

        Public SendProc As Integer      '送信処理
        ''' <summary>
        ''' Ten characters, placed after the 8-character prefix in 補助情報.
        ''' </summary>
        <VBFixedString(10), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=10)> Public ItakuCode() As Char        ' 仮引数(委託者コード)
        <VBFixedString(4), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=4)> Public date1() As Char             ' 仮引数(電文作成日付)
        <VBFixedString(4), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=4)> Public date2() As Char             ' 仮引数(電文作成日付)
        ''' <summary>
        ''' Six characters, used in place of date1 only for service 254.
        ''' </summary>
        <VBFixedString(6), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=6)> Public date3() As Char             ' 仮引数(電文作成日付)
    End Structure


End Module
