' Validates and reshapes bank transfer files whose records begin with a one-character type: 1
' header, 2 data, 8 trailer, 9 end. Records are either fixed-length or comma-separated.
' pffs_FileKindChk reads only the first record and fills a File_Chk with the kind code, city flag
' and comma position. pffs_FileSquenceChk then walks every record through one of the
' pffs_SquenceChk* state machines, while pffs_FileRecordChk2 and pffs_EditKSI test numeric fields
' against layout tables that pfss_SetAttrib must build first. pffs_MoveFile and pffs_EditKSI
' rewrite records as 120-byte lines and pass runtime errors to pffs_FileErrMsg, whose reply can
' make the failing statement run again.
Imports Fbw_IRKRK.cdz_Common
Imports Fbw_IRKRK.cdz_FLCm
Imports PCBank.FBWCommon.TraceLog
Imports PCBank.FBWCommon.MessageService
Imports PCBank.FBWCommon.AnsiUtils
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

Module FileSelect

    'タイトル定数作成
    Public Const cgs_FILE_ERR01 As String = "数値項目に不正な文字が含まれています。"
    Public Const cgs_FILE_Title = "ファイル選択"
    Public Const cgs_FILE_Style1 As Double = 16
    Public Const cgs_FILE_Style2 As Double = 32
    Public Const cgs_FILE_Style3 As Double = 48
    Public Const cgs_FILE_Style4 As Double = 64
    Public Const cgs_FILE_Style5 As Double = 36
    Public Const cgs_FILE_Style6 As Double = 37
    Public Const cgs_FILE_Style7 As Double = 53      '2004.11.08

    ''' <summary>
    ''' These are Booleans; compared with the Integer results below, True converts to -1 and False
    ''' to 0, so cgs_FILE_OK matches the -1 success code and cgs_FILE_NG matches 0.
    ''' </summary>
    Public Const cgs_FILE_OK = True
    Public Const cgs_FILE_NG = False
    ''' <summary>
    ''' Extra return codes of pffs_FileKindChk, alongside -1 for accepted and 0 for rejected.
    ''' </summary>
    Public Const cgs_FILE_TAXERR = 8                        ' ファイルが納税者IDファイルではない(2004.09.28)
    Public Const cgs_FILE_OTHER = 9                        ' その他のエラー
    ''' <summary>
    ''' cgs_FILE_INIT is only the starting state of the sequence checks and is never read from a
    ''' file. The other four are compared with the first byte of a fixed-length record, or with the
    ''' character before the first comma of a delimited line.
    ''' </summary>
    Public Const cgs_FILE_INIT = "0"
    Public Const cgs_FILE_HEAD = "1"
    Public Const cgs_FILE_DATA = "2"
    Public Const cgs_FILE_TRAI = "8"
    Public Const cgs_FILE_END = "9"

    ''' <summary>
    ''' The CRLF sizes add two bytes for CR and LF. For example, 120 + 2 = 122 is the slice length
    ''' pffs_MoveFile reads per record.
    ''' </summary>
    Public Const cgs_FILE_120 = 120
    Public Const cgs_FILE_200 = 200
    Public Const cgs_FILE_120CRLF = 120 + 2
    Public Const cgs_FILE_200CRLF = 200 + 2
    Public Const cgs_FILE_250CRLF = 250 + 2                 'PC_2008/03/03

    Public Const cgs_FILE_HOST = 0
    Public Const cgs_FILE_JIDO = 1
    Public Const cgs_FILE_SUM = 2

    ''' <summary>
    ''' File_Chk.FileKind is compared with cgs_FILE_SEQ. pffs_FileKindChk stores the first comma's
    ''' position there, so any nonzero value selects the comma-separated path, not only cgs_FILE_DB.
    ''' </summary>
    Public Const cgs_FILE_SEQ = 0
    Public Const cgs_FILE_DB = 1

    Public Const cgs_FILE_全銀 = 0
    Public Const cgs_FILE_Excel = 1

    ''' <summary>
    ''' When CrLf is cgs_FILE_CRLF有, bytes RecSize-1 and RecSize of a record must be CR and LF, once
    ''' RecSize counts the terminator.
    ''' </summary>
    Public Const cgs_FILE_CRLF有 = 1
    Public Const cgs_FILE_CRLF無 = 0

    'PCBank標準DLLで使用（これはPCBankと同じ定義を行っている）　2004.09.29
    Public Structure Entry_Joho
        ''' <summary>
        ''' Each ByValArray field is marshalled inline as exactly SizeConst characters, giving a
        ''' fixed byte layout. Kamoku sits as a 4-byte Integer between the 3- and 7-character
        ''' fields.
        ''' </summary>
        <VBFixedString(4), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=4)> Public BankCode() As Char
        <VBFixedString(3), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=3)> Public SitenCode() As Char
        Public Kamoku As Integer
        <VBFixedString(7), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=7)> Public KouzaNum() As Char
        <VBFixedString(14), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=14)> Public CenterCode() As Char
    End Structure

    'ファイルチェック用構造体
    Public Structure File_Chk
        ''' <summary>
        ''' The checks branch on this value. ProcKind 2 admits only kind 21 among 11, 12 and 21, and
        ''' selects the single-group rule in pffs_FileSquenceChk. Kinds 24, 76, 77, 91 and 99 are
        ''' accepted only when ProcKind is 0.
        ''' </summary>
        Public ProcKind As Integer      'ファイル半角全角関係
        Public ChkKind As Integer       'チェック内容
        ''' <summary>
        ''' pffs_FileKindChk writes the 1-based position of the first comma in the first record
        ''' here, or 0 when the record has none.
        ''' </summary>
        Public FileKind As Integer      '変換区分（タイプ）
        Public FileName As String
        ''' <summary>
        ''' KindCode holds the two-character kind converted to Integer. For kinds 76 and 77,
        ''' CtiyFlag holds the one-digit flag, which must be 1 or 2.
        ''' </summary>
        Public KindCode As Integer
        Public CtiyFlag As Integer
        ''' <summary>
        ''' When CrLf is set, pffs_FileKindChk adds 2 to this field in place. After that call it
        ''' counts the terminator, and a second call with the same structure adds 2 again.
        ''' </summary>
        Public RecSize As Integer       'レコード長
        Public CrLf As Integer          'レコードに改行有り無し
    End Structure

    '通信関連定数
    Public Structure Tuusin_Tbl
        'CHIGY-2000/08/01
        <VBFixedString(14), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=14)> Public BankSCode() As Char           'CHI
        <VBFixedString(14), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=14)> Public OtherSCode() As Char         'CHI
        <VBFixedString(20), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=20)> Public CallNum() As Char            'CHI
    End Structure

    '通信関連定数

    Public vgu_Tuusin As Tuusin_Tbl
    Public vrs_OpenFile As Integer
    ''' <summary>
    ''' Indexed directly by the deposit-type code in pfss_GetKamoku, so codes must lie within 0 to
    ''' 20. Only codes 1, 2 and 9 are ever loaded.
    ''' </summary>
    Public vgs_KamoTbl(20) As String
    Public vgs_FileName As String
    Public vgs_FileKind As Integer
    Public vgs_Telephone As String
    Public vgs_BankCenter As String
    Public vgs_TohoCenter As String
    ''' <summary>
    ''' pfss_SetAttrib fills these with arrays of {length, flag} pairs, and each stays Nothing until
    ''' then. pnfs_FiledChk and pfss_FiledChk2 index into them, so the matching pfss_SetAttrib call
    ''' must come first.
    ''' </summary>
    Public vgs_KyuyoHead As Object      '給相振込み
    Public vgs_KyuyoData As Object
    Public vgs_KyuyoTrai As Object
    Public vgs_KyuyoEnd As Object
    Public vgs_IkatuData As Object
    Public vgs_ShihaHead As Object      '賞与支払い
    Public vgs_ShihaData As Object
    Public vgs_SichoHead As Object      '支店データ
    Public vgs_SichoData As Object
    Public vgs_SichoTrai As Object
    Public vgs_HjprfHead As Object      '引落データ
    Public vgs_HjprfData As Object
    Public vgs_HjprfTrai As Object
    Public vgs_HjprfHead2 As Object      '引落データ
    Public vgs_HjprfData2 As Object
    Public vgs_HjprfTrai2 As Object
    Public vgs_HjctyData As Object
    Public vgs_HjctyTrai As Object
    Public vgs_HjctyData2 As Object
    Public vgs_HjctyTrai2 As Object
    Public vgs_KzfriHead As Object      '引落データ
    Public vgs_KzfriData As Object
    Public vgs_SousinKakuninMsgDisp As Boolean      '送信確認メッセージを表示したかどうか？送信finたときに取得

    '追加
    Public vgs_SeqErrNo As Integer      'シーケンスエラー発生位置
    ''' <summary>
    ''' pffs_FileSquenceChk sets this from the first header's kind code; it stays 9999 while no
    ''' header has been seen. The value remains readable after the check returns.
    ''' </summary>
    Public vgs_intBaseSyubetu As Integer    'データの基が種別を記憶
    Public vgs_intSend_CtiyFlag As Integer      '市町村フラグ　　ＣＨＩ'99・04・15


    '機能      :ファイル名をチェックする
    '            拡張子以前の文字数は８文字以内とすること。
    '引数      :I/文字列
    'INTERFACE : I  、 K/_/_/_　　09/15 変
    '戻り値    :-1    正常
    '　　　　　:0     ファイル名が不正
    '機能説明  :
    Function pffs_FileNameChk(ByRef wFileName As String) As Integer
        ' Returns -1 when the name fits an 8.3 form and 0 otherwise, counting in characters. Only
        ' the first dot is treated as the extension separator, so "A.B.C" is judged by its first
        ' dot.
        DebugLog(vgs_UserID, "開始")

        Dim i As Integer
        ' The loop stops one character short of the end, so a trailing dot is never seen and the
        ' name is judged as having no extension. "ABC." therefore passes and "ABCDEFGHI." fails on
        ' length.
        pffs_FileNameChk = -1
        Dim OverLoopFlg As Integer      'ループオーバーフラグ
        OverLoopFlg = 0

        'PC-2020/04/03 START
        For i = 1 To Len(wFileName) - 1
            'PC-2020/04/03 END
            If Mid(wFileName, i, 1) = "." Then      '拡張子を含む文字列の場合

                ' A dot at position i leaves i-1 characters before it, so i < 10 allows at most 8.
                ' "ABCDEFGH.TXT" has its dot at 9 and continues, while "ABCDEFGHI.TXT" has it at
                ' 10 and returns 0.
                If i < 10 Then      '拡張子が9文字目以前にある場合
                    OverLoopFlg = 1
                    Exit For
                Else                '拡張子が10文字目以降にある場合
                    pffs_FileNameChk = 0
                    DebugLog(vgs_UserID, "終了")
                    Exit Function
                End If

            End If
        Next

        '拡張子が3文字を超えている場合にエラーとする
        If OverLoopFlg = 1 And Len(wFileName) - i > 3 Then
            ' After Exit For, i is the dot's position, so Len - i is the extension length.
            ' "ABC.DEFG" gives 8 - 4 = 4 and fails; "ABC.TXT" gives 3 and passes.
            pffs_FileNameChk = 0        'エラー戻り
            DebugLog(vgs_UserID, "終了")
            Exit Function
        Else
            '拡張子が無い場合、9文字以上あればエラーとする
            If OverLoopFlg = 0 And Len(wFileName) > 8 Then
                ' Without a dot, up to 8 characters pass. An empty name also passes because the
                ' loop body never runs.
                pffs_FileNameChk = 0
            End If
            DebugLog(vgs_UserID, "終了")
            Exit Function
        End If
    End Function

    '機能      :禁則文字変換ファイルをキーにして、置き換え文字を取り出す。
    '            該当するコードが無い場合は、空白を返す。
    '引数      :I/コード
    '戻り値    :置き換え文字
    '機能説明  :
    Function pffs_GetNoufu(ByRef wCode As String) As String
        ' Returns the 内容 value of the CS納付 row whose コード equals the given integer code. It returns
        ' an empty string when the code is Nothing, not an integer, or matches no row.
        DebugLog(vgs_UserID, "開始")
        Dim wSQLSTR As String
        Dim wREC_MEISAI As New FTRLibrary.PCBank.FBWCommon.DB.Recordset
        pffs_GetNoufu = ""
        ' Only optional surrounding whitespace, an optional minus and digits match. Under
        ' ECMAScript matching \d means ASCII 0-9, so only a signed ASCII integer, trimmed below,
        ' is ever put into the SQL text.
        If wCode Is Nothing OrElse Not System.Text.RegularExpressions.Regex.IsMatch(wCode, "^\s*-?\d+\s*$", System.Text.RegularExpressions.RegexOptions.ECMAScript) Then
            DebugLog(vgs_UserID, "終了")
            Exit Function
        End If
        wSQLSTR = "select 内容 from CS納付 where コード= " & wCode.Trim()
        wREC_MEISAI = vgo_DB.Execute(wSQLSTR)
        If wREC_MEISAI.RecordCount = 0 Then
            wREC_MEISAI.Close()
            DebugLog(vgs_UserID, "終了")
            Exit Function
        End If
        ' The value comes from the recordset's current row right after Execute, so only one row is
        ' read even if several share the code.
        pffs_GetNoufu = wREC_MEISAI.Fields("内容").Value
        wREC_MEISAI.Close()
        DebugLog(vgs_UserID, "終了")
    End Function

    '機能      :仮ファイル(wInFileの名前を持つファイル）を解析してレコード長が120
    '             バイトの仮ファイル:wOutFile　に書き直す
    '            （レコードの後ろについている改行コード（ＣＲ＋ＬＦ）を取り除く)
    'INTERFACE : I  、 K/_/_(wOutFile)/wInFile
    '戻り値    : -1 正常、0 エラー
    '機能説明  :
    Function pffs_MoveFile(ByRef wInFile As String, ByRef wOutFile As String) As Integer
        ' Copies wInFile into wOutFile slice by slice, keeping the first 120 ANSI bytes of each
        ' 122-byte slice. PrintLine adds a line terminator after each. Returns -1 on success and 0
        ' after a runtime error other than 0.
        DebugLog(vgs_UserID, "開始")

        Dim wInFileNo As Integer
        Dim wOutFileNo As Integer
        Dim wFile(2) As Integer         'ファイルNo= 入力・出力ファイル
        Dim wErr As Integer
        Dim wFileLen As Long
        Dim wp As Integer
        Dim wReadLen As Integer
        Dim wLine As String
        Dim wBuff As String
        Dim wInFileBuf() As Byte

        On Error GoTo Err_Proc
        '返り値
        pffs_MoveFile = -1

        '入力ファイルをオープンする
        wFile(0) = FreeFile()

        ' Opening in Input mode and closing again makes a missing input file raise its error here,
        ' so it reaches Err_Proc before the binary open.
        FileOpen(wFile(0), wInFile, OpenMode.Input)
        FileClose(wFile(0))

        FileOpen(wFile(0), wInFile, OpenMode.Binary, OpenAccess.Read)
        '出力ファイルをオープンする
        wFile(1) = FreeFile()
        ' FreeFile runs only after wFile(0) is open, so it hands out a different number. Taking
        ' both numbers before either open would give the same number twice.
        FileOpen(wFile(1), wOutFile, OpenMode.Output)

        'ファイルのサイズを取得し、配列に入れる
        wInFileBuf = FileUtils.FileGetBytes(wFile(0), wInFile, wFileLen)
        '入力ファイルを読み込む
        Do Until wFileLen <= wp
            '１レコードを読み込む
            wReadLen = FileUtils.AnsiInputBytes(wFileLen, wInFileBuf, wp + 1, cgs_FILE_120CRLF, wBuff)       'PC_2002.03.04 （'99.12.27）Ｓ
            'レコードをコピーする
            wLine = wBuff
            '読込み位置の更新
            wp = wp + wReadLen      '読込みサイズ ＞ 固定値の場合もある
            ' wp counts bytes consumed so far, and the next slice starts at wp + 1. For a 244-byte
            ' file, the first read from byte 1 sets wp to 122, and the second from byte 123 sets
            ' it to 244, ending the loop. The loop ends only when wp reaches the length
            ' FileGetBytes reports, so every read must consume at least one byte.
            PrintLine(wFile(1), AnsiMidB(wLine, 1, cgs_FILE_120))
        Loop

        'ファイルクローズ
        FileClose(wFile(1))     '処理済みファイルのクローズ処理     2005.03.17
        FileClose(wFile(0))

        DebugLog(vgs_UserID, "終了")
        Exit Function

Err_Proc:
        ' Failures whose description contains this text are handled as error 70, so they get the
        ' same message and retry choice.
        If InStr(Err.Description, "書き込み禁止") > 0 Then                                          '追加 2000.02.18
            Err.Number = 70
        End If
        wErr = pffs_FileErrMsg(Err.Number)

        ' Err.Number 0 means nothing was recorded, so the result stays -1.
        Select Case Err.Number
            Case 0

            Case 70, 71
                ' A reply of 4 from the message makes Resume run the failing statement again, so
                ' the user can retry after freeing the file or disk. Any other reply returns 0.
                If wErr = 4 Then
                    Resume
                End If
                pffs_MoveFile = 0

            Case Else
                pffs_MoveFile = 0

        End Select

        ' Reset closes every file the program opened with FileOpen, not only the two used here.
        Reset()     'open中の全ファイルのclose
        ErrorLog(vgs_UserID, Err.Description)
        DebugLog(vgs_UserID, "終了")
        Exit Function
    End Function

    '機能      :科目名称を取り出し、配列に格納する
    '戻り値    :無し
    '機能説明  :
    Sub pfss_GetKamoku()
        ' Loads the names of deposit-type codes 1, 2 and 9 from CS預金種目 into vgs_KamoTbl, at the
        ' index equal to each code. When no row matches, message 2122 is shown and the table keeps
        ' its earlier contents.
        DebugLog(vgs_UserID, "開始")
        Dim wIx As Integer                      '<--追加'99/03/05
        Dim wREC_MEISAI As New FTRLibrary.PCBank.FBWCommon.DB.Recordset
        Dim wSQLSTR As String
        'SQL文作成
        wSQLSTR = "SELECT DISTINCTROW "
        wSQLSTR = wSQLSTR & "CS預金種目.コード, "
        wSQLSTR = wSQLSTR & "CS預金種目.内容 "
        wSQLSTR = wSQLSTR & "From CS預金種目 "
        wSQLSTR = wSQLSTR & "WHERE "
        wSQLSTR = wSQLSTR & "(((CS預金種目.コード)=1 Or "
        wSQLSTR = wSQLSTR & "(CS預金種目.コード)=2 Or "
        wSQLSTR = wSQLSTR & "(CS預金種目.コード)=9));"

        'SQL文実行
        wREC_MEISAI = vgo_DB.Execute(wSQLSTR)
        'ヒットしたレコードがない場合リターン
        If wREC_MEISAI.RecordCount = 0 Then
            DispMsg(2122, "")
            wREC_MEISAI.Close()
            DebugLog(vgs_UserID, "終了")
            Exit Sub
        End If

        wREC_MEISAI.MoveFirst()
        ' RecordCount bounds the loop, and MoveNext advances once per pass. Slots for codes that
        ' return no row keep their previous values.
        For wIx = 1 To wREC_MEISAI.RecordCount      '            <------ V6.00.00  '99/04/19
            vgs_KamoTbl(wREC_MEISAI.Fields("コード").Value) = wREC_MEISAI.Fields("内容").Value
            wREC_MEISAI.MoveNext()                                                      '<----------- 移動処理追加
        Next
        wREC_MEISAI.Close()
        DebugLog(vgs_UserID, "終了")
    End Sub


    '機能      :ファイル処理でのエラー発生時ファイル入出力であれば、ＭＳＧを表示し、
    '　　　　　 そうでなければ、ユーザーズヘルプで確認するようにＭＳＧを表示する
    '引数      :I/I  エラー番号
    '戻り値    :[0,1,2,3]
    '           error1  = 0 => ipcc201:FUNCTION:ファイルのオープンエラーＭＳＧを表示
    '                       = 1 => ipcc201:FUNCTION:ファイル使用中によるオープンエラーよるＭＳＧを表示
    '                       = 2 => ipcc201:FUNCTION:ユーザーズヘルプ参照のＭＳＧを表示
    '           error2  = 0 => ipcc201:FUNCTION:ファイル使用中によるオープンエラーのＭＳＧを表示
    '                       = 1 => ipcc201:FUNCTION:指定ファイルがない事を示すＭＳＧを表示
    '                       = 2 => ipcc201:FUNCTION:ファイル名が間違ってる事を示すＭＳＧを表示
    '　   機能説明  : Resumeコード(４)を使用しているため、関数とした。
    Function pffs_FileErrMsg(ByRef wErrNum As Integer) As Integer
        ' Shows the message for a VB runtime error number. The return is DispMsg's reply for 57,
        ' 58, 68, 70 and 71; callers compare it with 4 to decide whether to Resume. For 0 and
        ' every other number the return is -1, and 0 shows no message.
        DebugLog(vgs_UserID, "開始")
        pffs_FileErrMsg = -1
        Select Case wErrNum
            Case 0

                DebugLog(vgs_UserID, "終了")
                Exit Function

            Case 5              '不正な呼び出し、引数   ＭＳＧ：E001:SYSTEM:システムエラーです。
                pfss_ErrMsg(5001)

            Case 52             'ファイルが見つからない ＭＳＧ：E001:SYSTEM:システムエラーです。
                pfss_ErrMsg(5001)

            Case 53             'ファイルが存在しない   ＭＳＧ：E000:ETC   :該当のデータは無かったことをご連絡します。
                pfss_ErrMsg(5000)

            Case 57
                '２０９番以降にDispMsgに差し変える                                        '差し変え  2005.03.17
                pffs_FileErrMsg = DispMsg(1068, "")

            Case 58
                pffs_FileErrMsg = DispMsg(2037, "")


            Case 61                                                                         '追加  2005.03.17
                pfss_ErrMsg(5013)       'ＭＳＧ：E013:FILE  :出力先ディスクに書き込みができません。

            Case 68
                pffs_FileErrMsg = DispMsg(2125, "")


            Case 70
                'PC_1999/08/24　（'99/08/26）
                pffs_FileErrMsg = DispMsg(2124, "")


            Case 71
                ' PC_1999/08/24　修正　'99/08/26
                pffs_FileErrMsg = DispMsg(2123, "")

            Case 75             'パス名が見つかりません。       ＭＳＧ：E000:ETC   :該当のデータは無かったことをご連絡します。
                pfss_ErrMsg(5000)

            Case 76             'パスが見つからない             ＭＳＧ：E014:SYSTEM:システムドライブの空き容量が不足です。
                pfss_ErrMsg(5014)

            ' Any number not listed, such as a conversion error from parsing a record, gets this
            ' general message.
            Case Else

                pfss_ErrMsg(5028)       'PC_1999/08/24　（'99/08/26）

        End Select
        DebugLog(vgs_UserID, "終了")
    End Function

    '機能      : ファイルヘッダー部分のチェックを行う
    '引数      :wJoho => ファイルのディスク、テープ、レコード長、改行有無
    'INTERFACE : I  、 K/_/_/_
    '            IN/OUT     ：FileChkKind
    '                         1:全種別全レコードチェック（送信時チェック等、1ファイルすべて）
    '                         2:単一チェック（送信ファイル選択時、）
    '                         0:全種別先頭レコード（受信時チェック等、一部チェック）
    '戻り値     : [0, -1, 8 ,9]
    '               0   ： 異常あり
    '               -1  :  正常
    '               8   :  異常 (納税者IDでない場合)
    '               9   :  その他のエラー
    'VER 06.00.00  '99/11/02    正常で無い時の戻り値が９に代わった為、          for3950C
    '　　　　　　　　　　　　　:　　　　　　　　 ９時の処理にコードを追加。    for3950C
    '機能説明  :
    Function pffs_FileKindChk(ByRef wJoho As File_Chk) As Integer
        ' Reads only the first record of wJoho.FileName and writes RecSize, FileKind, KindCode
        ' and, for kinds 76 and 77, CtiyFlag back into wJoho. Returns -1 when ProcKind allows the
        ' kind, 0 for a rejected kind or missing CR LF, 8 for an absent or invalid city flag, and
        ' 9 after a runtime error.
        DebugLog(vgs_UserID, "開始")
        'PC_2002.03.04　Ｓ　直前でOPENを済ませておく。     '99/12/24
        'wJoho.RecSizeは純粋にレコードのサイズのため（CRLFを含まない）CRLFを含めたサイズへ変更
        Dim wFileNo As Integer
        Dim wErr As Integer
        Dim wFileLen As Long
        Dim wReadLen As Integer
        Dim wp As Integer
        Dim wLoopCnt As Integer
        Dim wBuff As String
        Dim wFileBuf() As Byte
        pffs_FileKindChk = -1

        On Error GoTo Err_Proc
        If wJoho.CrLf = cgs_FILE_CRLF有 Then                    'PC_2002.03.04　Ｅ
            ' A 120-byte record with CR LF becomes RecSize 122, so the read below takes 122 bytes
            ' and expects CR and LF at bytes 121 and 122.
            wJoho.RecSize = wJoho.RecSize + 2        'CRLFを含めたサイズに変更                         '2003/10/14 追加
        End If
        wFileNo = FreeFile()        'PC_2002.03.04　Ｓ                                       '99/12/24
        ' The Input-mode open makes a missing file fail here, inside the error handler's reach.
        FileOpen(wFileNo, wJoho.FileName, OpenMode.Input)
        FileClose(wFileNo)
        FileOpen(wFileNo, wJoho.FileName, OpenMode.Binary, OpenAccess.Read)

        wFileBuf = FileUtils.FileGetBytes(wFileNo, wJoho.FileName, wFileLen)
        ' The file is closed as soon as its bytes are in wFileBuf; everything after this works on
        ' the buffer.
        FileClose(wFileNo)  'PC_2002.03.04　Ｅ                                               '99/12/24

        ' Only the first record, starting at byte 1, is ever examined by this function.
        wReadLen = FileUtils.AnsiInputBytes(wFileLen, wFileBuf, 1, wJoho.RecSize, wBuff)

        ' A comma anywhere in the first record selects the comma-separated layout. The other
        ' checks compare this position with cgs_FILE_SEQ, so any nonzero value means delimited.
        wJoho.FileKind = InStr(1, wBuff, ",", CompareMethod.Text)    'PC_2002.03.04
        If wJoho.FileKind <> 0 Then
            ' The two bytes after the first comma are assigned to an Integer. Non-numeric text
            ' raises a conversion error that ends in Err_Proc with result 9.
            wJoho.KindCode = AnsiMidB(wBuff, wJoho.FileKind + 1, 2)    'PC_2002.03.04

            If (wJoho.KindCode = 76) Or (wJoho.KindCode = 77) Then
                'PC_1999/05/13　（'99/06/30）
                wLoopCnt = 0
                'PC_2002.03.04　Ｓ
                For wp = 1 To AnsiLenB(wBuff) + 1
                    If (AnsiMidB(wBuff, wp, 1) = ",") Then
                        wLoopCnt = wLoopCnt + 1
                    End If

                    ' This test fires on the iteration that reaches the third comma, so wp is that
                    ' comma's position and the flag is the next byte. For "1,76,0,1" the third
                    ' comma is at byte 7, so CtiyFlag becomes 1.
                    If wLoopCnt = 3 Then
                        If (IsNumeric(AnsiMidB(wBuff, wp + 1, 1))) Then
                            wJoho.CtiyFlag = AnsiMidB(wBuff, wp + 1, 1)
                            Exit For
                        Else
                            pffs_FileKindChk = cgs_FILE_TAXERR
                            DebugLog(vgs_UserID, "終了")
                            Exit Function
                        End If
                    End If
                Next wp
                'PC_2002.03.04　Ｅ
                If wLoopCnt <> 3 Then                                                           'PC_2002.03.04
                    ' Fewer than three commas means the record has no flag field, which is
                    ' reported as cgs_FILE_TAXERR.
                    pffs_FileKindChk = cgs_FILE_TAXERR
                    DebugLog(vgs_UserID, "終了")
                    Exit Function
                End If

                ' Only 1 and 2 are valid flags; a digit such as 0 or 3 also gives cgs_FILE_TAXERR.
                If ((wJoho.CtiyFlag <> 1) And (wJoho.CtiyFlag <> 2)) Then
                    pffs_FileKindChk = cgs_FILE_TAXERR
                    DebugLog(vgs_UserID, "終了")
                    Exit Function
                End If
            End If
        Else
            ' In the fixed-length layout, byte 1 is the record type and bytes 2-3 the kind code.
            ' For kinds 76 and 77, byte 5 holds the city flag.
            wJoho.KindCode = AnsiMidB(wBuff, 2, 2)    'PC_2002.03.04

            If (wJoho.KindCode = 76) Or (wJoho.KindCode = 77) Then
                If (IsNumeric(AnsiMidB(wBuff, 5, 1))) Then     'PC_2002.03.04
                    wJoho.CtiyFlag = AnsiMidB(wBuff, 5, 1)
                Else
                    pffs_FileKindChk = cgs_FILE_TAXERR
                    DebugLog(vgs_UserID, "終了")
                    Exit Function
                End If

                If ((wJoho.CtiyFlag <> 1) And (wJoho.CtiyFlag <> 2)) Then
                    pffs_FileKindChk = cgs_FILE_TAXERR
                    DebugLog(vgs_UserID, "終了")
                    Exit Function
                End If
            End If

            If wJoho.CrLf = cgs_FILE_CRLF有 Then    'CrLf = 1で有り
                ' RecSize already includes the 2 added above, so RecSize-1 and RecSize are the
                ' last two bytes of the first record. Anything other than CR then LF returns 0.
                ' Comma-separated files skip this test.
                If "" & vbCr <> AnsiMidB(wBuff, wJoho.RecSize - 1, 1) _
                    Or "" & vbLf <> AnsiMidB(wBuff, wJoho.RecSize, 1) Then      'PC_2002.03.04　Ｃ
                    pffs_FileKindChk = 0
                    DebugLog(vgs_UserID, "終了")
                    Exit Function
                End If
            End If
        End If

        ' Kinds 11, 12 and 21 pass for every ProcKind, except that ProcKind 2 admits only 21.
        ' Kinds 24, 76, 77, 91 and 99 pass only for ProcKind 0, and any other kind returns 0. For
        ' example, kind 12 with ProcKind 2 returns 0, and kind 91 with ProcKind 1 returns 0.
        Select Case wJoho.KindCode
            Case 11, 12, 21

                If wJoho.ProcKind = 2 Then
                    If wJoho.KindCode <> "21" Then                                      ''''                     200005 条件を変更
                        pffs_FileKindChk = 0
                        DebugLog(vgs_UserID, "終了")
                        Exit Function
                    End If
                End If

                pffs_FileKindChk = -1
            Case 24, 76, 77, 91, 99

                If wJoho.ProcKind = 0 Then                                      'VER 	06.01.00　　'99/12/27
                    pffs_FileKindChk = -1
                Else
                    pffs_FileKindChk = 0
                End If

            Case Else
                pffs_FileKindChk = 0

        End Select
        DebugLog(vgs_UserID, "終了")
        Exit Function

Err_Proc:                                           'PC_2002.03.04　Ｓ         '99/12/24
        ' pffs_FileErrMsg shows the message and returns the reply used for the retry decision
        ' below.
        wErr = pffs_FileErrMsg(Err.Number)
        ErrorLog(vgs_UserID, Err.Description)
        DebugLog(vgs_UserID, "終了")
        FileClose(wFileNo)

        'シーク終了条件  2004/11/08
        If wErr = 4 Then
            ' A reply of 4 re-runs the failing statement. Otherwise execution falls through to the
            ' result cgs_FILE_OTHER.
            Resume                          ' 2005.03.17
        End If

        pffs_FileKindChk = cgs_FILE_OTHER
    End Function

    ''' <summary>
    ''' Reads every record of wJoho.FileName and checks the order of record types and the CR LF of
    ''' fixed-length records. It also checks that all headers share one kind code and, for kinds 76
    ''' and 77, one city flag. Returns -1 when the file ends on an end record, 0 for a broken order,
    ''' terminator or delimited line, and 2 when a header differs from the first. A runtime error in
    ''' the fixed-length path returns cgs_FILE_NG.
    ''' </summary>
    Function pffs_FileSquenceChk(ByRef wJoho As File_Chk) As Integer
        DebugLog(vgs_UserID, "開始")
        Dim wFileNo As Integer
        Dim wSQ(2) As Object
        Dim wWk As String
        Dim wHokanData1 As Integer
        Dim wHokanKubun As String
        Dim wPos As Integer
        Dim wBaseSyubetu As Integer
        Dim wCommaNum As Integer
        Dim wBaseID() As Byte
        Dim wDatKey(20) As String
        Dim wHokanData2 As Integer
        Dim wFileSize As Long
        Dim wBaseCtiyFlag As Integer    'データの基が市町村識別フラグ    2004/03/10
        Dim wBuff As String
        Dim wReadLen As Integer

        pffs_FileSquenceChk = -1

        FileClose(wFileNo)

        wFileNo = FreeFile()
        ' The open happens before any On Error statement, so an open failure goes to the caller.
        ' Failures in the comma-separated branch, where no handler is ever set, do the same.
        FileOpen(wFileNo, wJoho.FileName, OpenMode.Input)       '<<-- 追加99/03/05
        FileClose(wFileNo)                                      '<<-- 追加99/03/05
        FileOpen(wFileNo, wJoho.FileName, OpenMode.Binary, OpenAccess.Read)       '<<-- 追加99/03/05
        wPos = 1

        ' Only the fixed-length path loads the whole file into wBaseID; the comma-separated path
        ' reads line by line from the open file number.
        If wJoho.FileKind = cgs_FILE_SEQ Then
            wBaseID = FileUtils.FileGetBytes(wFileNo, wJoho.FileName, wFileSize)
        End If
        'シーケンスエラー発生位置   追加
        vgs_SeqErrNo = 0
        ' wSQ(0) holds the previous record type and wSQ(1) the current one. Starting at
        ' cgs_FILE_INIT lets the sequence functions accept whatever the first record is.
        wSQ(0) = cgs_FILE_INIT

        'データの基が種別     追加シーケンスエラー発生位置を求める
        vgs_intBaseSyubetu = 9999   'データの基が種別
        ' 9999 marks that no header has been seen, for both the kind code and the city flag. The
        ' first header replaces it, and later headers are compared with it.
        wBaseCtiyFlag = 9999        '追加2004/03/10

        Do
            If wJoho.FileKind = cgs_FILE_SEQ Then        'シーケンシャル

                On Error GoTo Err_Proc
                ' wPos is the 1-based start of the next record and advances by the number of bytes
                ' actually consumed.
                wReadLen = FileUtils.AnsiInputBytes(wFileSize, wBaseID, wPos, wJoho.RecSize, wBuff)

                wPos = wPos + wReadLen

                ' Error trapping stays on here. A failure after the read, such as a non-numeric kind
                ' code converted to Integer, goes to Err_Proc, which closes the file and returns
                ' cgs_FILE_NG.
                On Error GoTo Err_Proc
                'シーケンスエラー発生位置を求める
                vgs_SeqErrNo = vgs_SeqErrNo + 1
                ' RecSize must already count the CR LF, as pffs_FileKindChk leaves it, because the
                ' record's last two bytes are tested here. Without the CrLf flag the record is
                ' taken as it is.
                If wJoho.CrLf = cgs_FILE_CRLF有 And ("" & vbCr <> AnsiMidB(wBuff, wJoho.RecSize - 1, 1) _
                    Or "" & vbLf <> AnsiMidB(wBuff, wJoho.RecSize, 1)) Then
                    pffs_FileSquenceChk = 0
                    Exit Do
                End If

                wSQ(1) = AnsiMidB(wBuff, 1, 1)
                If wSQ(1) = cgs_FILE_HEAD Then
                    'データの基が種別
                    If vgs_intBaseSyubetu = 9999 Then
                        ' A first header "176..." sets 76; a later header "177..." then differs,
                        ' so the result is 2 and the loop stops.
                        vgs_intBaseSyubetu = AnsiMidB(wBuff, 2, 2)
                    ElseIf vgs_intBaseSyubetu <> AnsiMidB(wBuff, 2, 2) Then
                        pffs_FileSquenceChk = 2
                        Exit Do
                    End If
                    ' For kinds 76 and 77, the city flag at byte 5 must also match in every
                    ' header.
                    If vgs_intBaseSyubetu = 76 Or vgs_intBaseSyubetu = 77 Then        '追加2004/03/10
                        If wBaseCtiyFlag = 9999 Then
                            wBaseCtiyFlag = AnsiMidB(wBuff, 5, 1)
                        ElseIf wBaseCtiyFlag <> AnsiMidB(wBuff, 5, 1) Then        '追加2004/03/10
                            pffs_FileSquenceChk = 2     '追加2004/03/10
                            Exit Do
                        End If
                    End If
                End If
            Else          'DB
                ' Each delimited line must have its record type as a single character followed by
                ' a comma at position 2; anything else returns 0.
                wWk = LineInput(wFileNo)
                'シーケンスエラー発生位置を求める
                vgs_SeqErrNo = vgs_SeqErrNo + 1
                'コンマの位置をもとめる 追加
                wCommaNum = InStr(1, wWk, ",", CompareMethod.Text)
                If wCommaNum <> 2 Then
                    pffs_FileSquenceChk = 0
                    Exit Do
                End If
                wSQ(1) = AnsiMidB(wWk, wCommaNum - 1, 1)
                If wSQ(1) = cgs_FILE_HEAD Then
                    ' pnfs_Conv1Record splits the header line into wDatKey. The code below reads
                    ' the kind code from wDatKey(2) and the city flag from wDatKey(4).
                    wHokanData1 = pnfs_Conv1Record(wWk, wDatKey, wHokanData2, wHokanKubun)

                    'データの基が種別
                    If vgs_intBaseSyubetu = 9999 Then
                        vgs_intBaseSyubetu = wDatKey(2)
                    ElseIf vgs_intBaseSyubetu <> wDatKey(2) Then
                        pffs_FileSquenceChk = 2
                        Exit Do
                    End If
                    If vgs_intBaseSyubetu = 76 Or vgs_intBaseSyubetu = 77 Then      '追加2004/03/10
                        If wBaseCtiyFlag = 9999 Then        '追加2004/03/10
                            wBaseCtiyFlag = wDatKey(4)
                        ElseIf wBaseCtiyFlag <> wDatKey(4) Then        '追加2004/03/10
                            pffs_FileSquenceChk = 2     '追加2004/03/10
                            Exit Do
                        End If      '追加2004/03/10
                    End If

                End If
            End If

            ' ProcKind 2 allows a single header-to-end group through pffs_SquenceChkNotMul. Other
            ' values use pffs_SquenceChkAll, which also lets a trailer be followed by a new
            ' header.
            If wJoho.ProcKind = 2 Then
                pffs_FileSquenceChk = pffs_SquenceChkNotMul(wSQ, wWk)
            Else
                pffs_FileSquenceChk = pffs_SquenceChkAll(wSQ, wWk)
            End If

            If pffs_FileSquenceChk = 0 Then
                Exit Do
            End If

            If wJoho.FileKind = cgs_FILE_SEQ Then
                ' Stops when at most two bytes remain after the record just read. With three
                ' 122-byte records (366 bytes), wPos is 367 after the third, so 366 <= 369 ends
                ' the loop; after the second, 366 <= 247 is false. The last record must be an end
                ' record.
                If wFileSize <= wPos + 2 Then
                    If wSQ(1) <> cgs_FILE_END Then
                        pffs_FileSquenceChk = 0
                    End If
                    Exit Do
                End If
            Else
                ' The comma-separated path applies the same rule at end of file: the last line
                ' read must be an end record.
                If EOF(wFileNo) Then
                    If wSQ(1) <> cgs_FILE_END Then
                        pffs_FileSquenceChk = 0
                    End If
                    Exit Do
                End If
            End If
        Loop
        'オープン次元　追加  99/03/23
        FileClose(wFileNo)
        DebugLog(vgs_UserID, "終了")
        Exit Function
Err_Proc:
        FileClose(wFileNo)
        ' cgs_FILE_NG is False, which becomes 0 in the Integer result, so a runtime error looks to
        ' callers like a failed check. vgs_SeqErrNo still shows how many records were read.
        pffs_FileSquenceChk = cgs_FILE_NG
        ErrorLog(vgs_UserID, Err.Description)
        DebugLog(vgs_UserID, "終了")
        Exit Function
    End Function

    '機能      :１． レコード順が正しいか？
    '　　            ２． 各レコードのデータ桁位置関係が正しいか（数値項目にチェック）
    '           ３． 該当レコードに対し、伝票が無ければエラー
    'INTERFACE : I  、 K/_/_/_
    '機能説明  :
    Function pffs_FileRecordChk2(ByRef wJoho As File_Chk) As Integer
        ' For fixed-length files only, checks that every numeric field of each record holds
        ' numeric text; the layout comes from KindCode and the record type in byte 1. Returns -1
        ' when all checked records pass, and at once for delimited files; otherwise 0 at the first
        ' failing record. Records whose first byte is not 1, 2, 8 or 9 are not checked.
        DebugLog(vgs_UserID, "開始")
        Dim wFileNo As Integer
        Dim wSQ() As Object
        Dim wWk As String
        Dim wHokanData1 As Integer
        Dim wHokanData2 As Integer
        Dim wHokanKubun As String
        Dim wReadLen As Integer
        Dim wRecMax As Integer
        Dim wBuff As String             'PC_2002.03.04　Ｓ
        Dim wFileBuf() As Byte
        Dim wFileLen As Long
        Dim wp As Integer               'PC_2002.03.04　Ｅ
        pffs_FileRecordChk2 = -1
        If wJoho.FileKind <> cgs_FILE_SEQ Then
            DebugLog(vgs_UserID, "終了")
            Exit Function
        End If
        Dim wFileNo0 As Integer     'PC_2002.03.04　Ｓ
        ' RecSize is the read length, so it must include the CR LF when records carry one, or
        ' every later record would start at the wrong byte.
        wRecMax = wJoho.RecSize
        wFileNo0 = FreeFile()
        FileOpen(wFileNo0, wJoho.FileName, OpenMode.Input)
        FileClose(wFileNo0)
        FileOpen(wFileNo0, wJoho.FileName, OpenMode.Binary, OpenAccess.Read)
        'PC_2002.03.04　Ｅ                                               '99/12/27
        wFileBuf = FileUtils.FileGetBytes(wFileNo0, wJoho.FileName, wFileLen)
        ' Kinds 11 and 12 need pfss_SetAttrib(0) or (1) first, kind 21 any of 0 to 2, and kinds
        ' 24, 76, 91 and 99 need 0. Otherwise the field check indexes a table that is still
        ' Nothing.
        Select Case wJoho.KindCode
            Case 11, 12

                Do Until wFileLen <= wp
                    ' Same read pattern as pffs_MoveFile: wp counts consumed bytes, and the next
                    ' record starts at wp + 1.
                    wReadLen = FileUtils.AnsiInputBytes(wFileLen, wFileBuf, wp + 1, wRecMax, wBuff)
                    wp = wp + wReadLen
                    Select Case AnsiMidB(wBuff, 1, 1)
                        Case cgs_FILE_HEAD
                            pffs_FileRecordChk2 = pnfs_FiledChk(vgs_KyuyoHead, wBuff)
                        Case cgs_FILE_DATA
                            pffs_FileRecordChk2 = pnfs_FiledChk(vgs_KyuyoData, wBuff)
                        Case cgs_FILE_TRAI
                            pffs_FileRecordChk2 = pnfs_FiledChk(vgs_KyuyoTrai, wBuff)
                        Case cgs_FILE_END
                            pffs_FileRecordChk2 = pnfs_FiledChk(vgs_KyuyoEnd, wBuff)
                    End Select
                    If pffs_FileRecordChk2 = 0 Then
                        Exit Do
                    End If
                Loop

            ' Kind 21 differs from 11 and 12 only in its data layout, vgs_IkatuData: 113 bytes
            ' instead of 111.
            Case 21

                Do Until wFileLen <= wp
                    wReadLen = FileUtils.AnsiInputBytes(wFileLen, wFileBuf, wp + 1, wRecMax, wBuff)
                    wp = wp + wReadLen
                    Select Case AnsiMidB(wBuff, 1, 1)
                        Case cgs_FILE_HEAD
                            pffs_FileRecordChk2 = pnfs_FiledChk(vgs_KyuyoHead, wBuff)
                        Case cgs_FILE_DATA
                            pffs_FileRecordChk2 = pnfs_FiledChk(vgs_IkatuData, wBuff)
                        Case cgs_FILE_TRAI
                            pffs_FileRecordChk2 = pnfs_FiledChk(vgs_KyuyoTrai, wBuff)
                        Case cgs_FILE_END
                            pffs_FileRecordChk2 = pnfs_FiledChk(vgs_KyuyoEnd, wBuff)
                    End Select
                    If pffs_FileRecordChk2 = 0 Then
                        Exit Do
                    End If
                Loop

            ' Kind 24 has its own header and data layouts but shares the trailer and end layouts.
            Case 24

                Do Until wFileLen <= wp
                    wReadLen = FileUtils.AnsiInputBytes(wFileLen, wFileBuf, wp + 1, wRecMax, wBuff)
                    wp = wp + wReadLen
                    Select Case AnsiMidB(wBuff, 1, 1)
                        Case cgs_FILE_HEAD
                            pffs_FileRecordChk2 = pnfs_FiledChk(vgs_ShihaHead, wBuff)
                        Case cgs_FILE_DATA
                            pffs_FileRecordChk2 = pnfs_FiledChk(vgs_ShihaData, wBuff)
                        Case cgs_FILE_TRAI
                            pffs_FileRecordChk2 = pnfs_FiledChk(vgs_KyuyoTrai, wBuff)
                        Case cgs_FILE_END
                            pffs_FileRecordChk2 = pnfs_FiledChk(vgs_KyuyoEnd, wBuff)
                    End Select
                    If pffs_FileRecordChk2 = 0 Then
                        Exit Do
                    End If

                Loop
            Case 76

                Do Until wFileLen <= wp             '2004/03/03
                    wReadLen = FileUtils.AnsiInputBytes(wFileLen, wFileBuf, wp + 1, wRecMax, wBuff)
                    wp = wp + wReadLen

                    ' CtiyFlag 1 uses the vgs_Hjprf data and trailer layouts. Any other value,
                    ' which is 2 after pffs_FileKindChk, uses the shorter vgs_Hjcty layouts; both
                    ' share the vgs_HjprfHead header.
                    If wJoho.CtiyFlag = 1 Then

                        Select Case AnsiMidB(wBuff, 1, 1)
                            Case cgs_FILE_HEAD
                                pffs_FileRecordChk2 = pnfs_FiledChk(vgs_HjprfHead, wBuff)
                            Case cgs_FILE_DATA
                                pffs_FileRecordChk2 = pnfs_FiledChk(vgs_HjprfData, wBuff)
                            Case cgs_FILE_TRAI
                                pffs_FileRecordChk2 = pnfs_FiledChk(vgs_HjprfTrai, wBuff)
                            Case cgs_FILE_END
                                pffs_FileRecordChk2 = pnfs_FiledChk(vgs_KyuyoEnd, wBuff)
                        End Select
                    Else                '2:個別データ

                        Select Case AnsiMidB(wBuff, 1, 1)
                            Case cgs_FILE_HEAD
                                pffs_FileRecordChk2 = pnfs_FiledChk(vgs_HjprfHead, wBuff)
                            Case cgs_FILE_DATA
                                pffs_FileRecordChk2 = pnfs_FiledChk(vgs_HjctyData, wBuff)
                            Case cgs_FILE_TRAI
                                pffs_FileRecordChk2 = pnfs_FiledChk(vgs_HjctyTrai, wBuff)
                            Case cgs_FILE_END
                                pffs_FileRecordChk2 = pnfs_FiledChk(vgs_KyuyoEnd, wBuff)
                        End Select
                    End If
                    If pffs_FileRecordChk2 = 0 Then         '2004/03/03
                        Exit Do
                    End If

                Loop
            Case 91

                Do Until wFileLen <= wp
                    wReadLen = FileUtils.AnsiInputBytes(wFileLen, wFileBuf, wp + 1, wRecMax, wBuff)
                    wp = wp + wReadLen
                    Select Case AnsiMidB(wBuff, 1, 1)
                        Case cgs_FILE_HEAD
                            pffs_FileRecordChk2 = pnfs_FiledChk(vgs_KyuyoHead, wBuff)
                        Case cgs_FILE_DATA
                            pffs_FileRecordChk2 = pnfs_FiledChk(vgs_KzfriData, wBuff)
                        Case cgs_FILE_TRAI
                            pffs_FileRecordChk2 = pnfs_FiledChk(vgs_KyuyoTrai, wBuff)
                        Case cgs_FILE_END
                            pffs_FileRecordChk2 = pnfs_FiledChk(vgs_KyuyoEnd, wBuff)
                    End Select
                    If pffs_FileRecordChk2 = 0 Then         '追加 98/12/16
                        Exit Do
                    End If
                Loop
            Case 99

                Do Until wFileLen <= wp
                    wReadLen = FileUtils.AnsiInputBytes(wFileLen, wFileBuf, wp + 1, wRecMax, wBuff)
                    wp = wp + wReadLen
                    Select Case AnsiMidB(wBuff, 1, 1)
                        Case cgs_FILE_HEAD
                            pffs_FileRecordChk2 = pnfs_FiledChk(vgs_SichoHead, wBuff)
                        Case cgs_FILE_DATA
                            pffs_FileRecordChk2 = pnfs_FiledChk(vgs_SichoData, wBuff)
                        Case cgs_FILE_TRAI
                            pffs_FileRecordChk2 = pnfs_FiledChk(vgs_SichoTrai, wBuff)
                        Case cgs_FILE_END
                            pffs_FileRecordChk2 = pnfs_FiledChk(vgs_KyuyoEnd, wBuff)
                    End Select
                    If pffs_FileRecordChk2 = 0 Then
                        Exit Do
                    End If
                Loop
            ' Kind 77 and every unlisted kind fall here, so their records are not field-checked
            ' and the result stays -1.
            Case Else

        End Select
        ' The file number is closed only on this path, since the function sets no error handler.
        FileClose(wFileNo0)
        DebugLog(vgs_UserID, "終了")
    End Function

    '機能      :レコード単位のデータチェック
    'INTERFACE : I  、 K/I/I/I
    '            IN/OUT     ：wFiled:項目定義（桁数、数値項目区分）
    '                       ：wRec:レコードのデータ項目
    '機能説明  :
    Private Function pnfs_FiledChk(ByRef wFiled As Object, ByRef wRec As String) As Integer
        ' Walks a layout table of {length, flag} pairs across wRec. Each entry's length advances
        ' the 1-based byte position; flag 1 requires IsNumeric to accept that slice, flag 0 skips
        ' it, and flag 9 stops. With vgs_KyuyoTrai, bytes 1, 2-7 and 8-19 are tested before the
        ' terminator at position 20.
        Dim wAddr As Integer
        pnfs_FiledChk = -1
        Dim wFix As Integer
        wAddr = 1
        wFix = 0

        ' Every table must end with a flag-9 entry; without one the index runs past the array and
        ' raises an error.
        Do Until wFiled(wFix)(1) = 9
            If wFiled(wFix)(1) = 1 Then
                ' IsNumeric accepts any text VB can convert to a number, so this is not a
                ' digits-only test.
                If Not (IsNumeric(AnsiMidB(wRec, wAddr, wFiled(wFix)(0)))) Then
                    pnfs_FiledChk = 0
                    Exit Do
                End If
            End If
            wAddr = wAddr + wFiled(wFix)(0)

            wFix = wFix + 1
        Loop
    End Function

    '機能      :レコード単位のデータチェック
    'INTERFACE : I  、 K/I/I/I
    '            IN/OUT     ：wRecNum:読み込んでいるレコードの件数
    '                       ：wRec:レコードのデータ項目
    '機能説明  :
    Function pfss_FiledChk2(ByRef wFiled As Object, ByRef wRecNum As Integer, ByRef wRec As String, ByRef wFileNum As Integer) As Integer
        ' Same walk as pnfs_FiledChk. In addition, the first failing field writes one line to the
        ' already open file number wFileNum, padded to 120 bytes.
        Dim wAddr As Integer
        Dim wBuf As String
        pfss_FiledChk2 = -1
        Dim wFix As Integer
        wAddr = 1
        wFix = 0

        Do Until wFiled(wFix)(1) = 9
            If wFiled(wFix)(1) = 1 Then
                If Not (IsNumeric(AnsiMidB(wRec, wAddr, wFiled(wFix)(0)))) Then
                    ' A non-numeric 4-byte field starting at byte 5 produces "*エラー
                    ' (開始位置=005,サイズ=004)  " followed by cgs_FILE_ERR01.
                    wBuf = "*エラー  " & _
                            "(開始位置=" & VB6.Format(wAddr, "000")
                    wBuf = wBuf & ",サイズ=" & VB6.Format(wFiled(wFix)(0), "000") & ")  "
                    wBuf = wBuf & cgs_FILE_ERR01
                    ' SPC pads by 120 minus the ANSI byte length of the text, so the line reaches
                    ' 120 bytes before PrintLine's terminator.
                    PrintLine(wFileNum, AnsiMidB(wBuf, 1, AnsiLenB(wBuf)), SPC(cgs_FILE_120 - AnsiLenB(wBuf)))
                    pfss_FiledChk2 = 0
                    Exit Do
                End If
            End If
            wAddr = wAddr + wFiled(wFix)(0)

            wFix = wFix + 1
        Loop
    End Function

    '機能      :ファイル編集処理(Ｅｘｃｅｌで可能な項目を括弧で閉じる）
    'INTERFACE : I  、 K/I/I/I
    '            項目数が桁数の時は、括弧でくくる。但し、'000の先頭で書き込む。
    '機能説明  : 金額の項目でマイナス記号を前端に移動する
    Function pffs_EditKSI(ByRef wJoho As File_Chk, ByRef wOutFileName As String) As Integer
        'PC_2002.03.04　Ｓ
        DebugLog(vgs_UserID, "開始")

        ' Copies each record of wJoho.FileName to wOutFileName as a 120-byte line, after checking
        ' its numeric fields with pfss_FiledChk2. A record that fails is replaced by the error
        ' line pfss_FiledChk2 writes, and records of any other type are dropped. Field errors do
        ' not change the result: it is -1 unless a runtime error with a nonzero number occurs,
        ' which gives 0.
        Dim wInFileNum As Integer       'ＯＰＥＮファイル入力ＮＯ
        Dim wOutFileNum As Integer      'ＯＰＥＮファイル出力ＮＯ
        Dim wBuff As String
        Dim wBaseID(2)
        Dim wDatKEY(20) As String
        Dim wError As Boolean
        Dim wHokanData As Integer
        Dim wHokanKubun As String
        Dim wDataCong As Integer
        Dim wIx As Integer
        Dim wRetCode As Integer
        Dim wFileErr As Integer
        Dim wInFileBuf() As Byte
        Dim wReadLen As Integer
        Dim wInFileSize As Long        'PC_2002.03.04　Ｅ
        pffs_EditKSI = -1

        wFileErr = 0
        Try
            ''ファイル入力
            FileClose(wInFileNum)

            wInFileNum = FreeFile()
            FileOpen(wInFileNum, wJoho.FileName, OpenMode.Input)
            FileClose(wInFileNum)       'PC_2002.03.04
            FileOpen(wInFileNum, wJoho.FileName, OpenMode.Binary, OpenAccess.Read)

            ''ファイル出力                作業用ファイル
            wOutFileNum = FreeFile()
            FileOpen(wOutFileNum, wOutFileName, OpenMode.Output)
            ' From here until both files close, wError being True tells the Catch block to close
            ' the output file as well.
            wError = True
            Dim wStart = 1  'PC_2002.12.26
            wInFileBuf = FileUtils.FileGetBytes(wInFileNum, wJoho.FileName, wInFileSize)
            'ファイル終了まで繰り返し
            wIx = 1
            Do Until wInFileSize <= wReadLen
                ' wReadLen is the running total of consumed bytes, so each record starts at wStart
                ' + wReadLen. The loop ends once that total reaches the file size.
                wRetCode = FileUtils.AnsiInputBytes(wInFileSize, wInFileBuf, wStart + wReadLen, wJoho.RecSize, wBuff)
                wReadLen = wReadLen + wRetCode
                '全銀手順共通の先頭１バイトでレコードを判定
                Select Case AnsiMidB(wBuff, 1, 1)

                    Case cgs_FILE_HEAD
                        wDataCong = pfss_FiledChk2(vgs_KyuyoHead, wIx, wBuff, wOutFileNum)
                        ' pfss_FiledChk2 returns -1 on success, and cgs_FILE_OK (True) converts to
                        ' -1, so this is true only for a passing record. Headers keep bytes 1-120.
                        If wDataCong = cgs_FILE_OK Then
                            PrintLine(wOutFileNum, AnsiMidB(wBuff, 1, cgs_FILE_120))
                        Else
                            wFileErr = 1
                        End If


                    Case cgs_FILE_DATA
                        If wJoho.KindCode = 21 Then                                                                 '2000.06.07  囲み制御を設定
                            wDataCong = pfss_FiledChk2(vgs_IkatuData, wIx, wBuff, wOutFileNum)
                            If wDataCong = cgs_FILE_OK Then
                                ' The widths follow the layouts: vgs_IkatuData totals 113 bytes,
                                ' so SPC(7) fills the line to 120; vgs_KyuyoData totals 111, so
                                ' SPC(9) does the same.
                                PrintLine(wOutFileNum, AnsiMidB(wBuff, 1, 113), SPC(7))
                            Else
                                wFileErr = 1
                            End If
                        Else
                            wDataCong = pfss_FiledChk2(vgs_KyuyoData, wIx, wBuff, wOutFileNum)
                            If wDataCong = cgs_FILE_OK Then
                                PrintLine(wOutFileNum, AnsiMidB(wBuff, 1, 111), SPC(9))
                            Else
                                wFileErr = 1
                            End If
                        End If

                    Case cgs_FILE_TRAI

                        wDataCong = pfss_FiledChk2(vgs_KyuyoTrai, wIx, wBuff, wOutFileNum)
                        If wDataCong = cgs_FILE_OK Then
                            ' vgs_KyuyoTrai totals 1 + 6 + 12 = 19 bytes, so SPC(101) completes
                            ' the 120.
                            PrintLine(wOutFileNum, AnsiMidB(wBuff, 1, 19), SPC(101))
                        Else
                            wFileErr = 1
                        End If

                    Case cgs_FILE_END
                        wDataCong = pfss_FiledChk2(vgs_KyuyoEnd, wIx, wBuff, wOutFileNum)
                        If wDataCong = cgs_FILE_OK Then
                            ' End records carry only the type byte, so SPC(119) completes the 120.
                            PrintLine(wOutFileNum, AnsiMidB(wBuff, 1, 1), SPC(119))
                        Else
                            wFileErr = 1
                        End If
                End Select
                wIx = wIx + 1
            Loop
            FileClose(wInFileNum)
            FileClose(wOutFileNum)
            wError = False
            DebugLog(vgs_UserID, "終了")
            Exit Function
        Catch ex As Exception                           'PC_2002.03.04　Ｓ
            ErrorLog(vgs_UserID, ex)

            ' Err is filled from the caught exception, so its number picks the message. The reply
            ' overwrites wFileErr.
            wFileErr = pffs_FileErrMsg(Err.Number)
            If Err.Number <> 0 Then
                ' Before wError becomes True only the input file can be open, so only that file is
                ' closed.
                If wError = True Then
                    FileClose(wInFileNum)
                    FileClose(wOutFileNum)
                Else
                    FileClose(wInFileNum)
                End If
                pffs_EditKSI = 0
            End If
        End Try
        DebugLog(vgs_UserID, "終了")
        'PC_2002.03.04　Ｅ

    End Function

    '機能      :項目定義の設定
    '           各配列の要素は（桁数、数値項目区分）で、最後は（0, 9）で終わる。
    '機能説明  :
    Sub pfss_SetAttrib(ByRef wKind As Integer)

        ' Builds the layout tables for the field checks. In each {length, flag} pair, flag 1 marks
        ' a numeric field and 0 a field that is not checked, and {0, 9} ends the table. wKind 0
        ' builds every table; 1 builds the vgs_Kyuyo tables and vgs_IkatuData; 2 builds the same
        ' without vgs_KyuyoData. Other values build nothing and leave earlier tables as they were.
        DebugLog(vgs_UserID, "開始")

        '給与振込関係
        If wKind = 0 Or wKind = 1 Or wKind = 2 Then
            ' Header layout used by kinds 11, 12, 21 and 91: 1+2+1+10+40+4+4+15+3+15+1+7 = 103
            ' bytes.
            vgs_KyuyoHead = New Object() { _
                                New Object() {1, 1}, _
                                New Object() {2, 1}, _
                                New Object() {1, 1}, _
                                New Object() {10, 1}, _
                                New Object() {40, 0}, _
                                New Object() {4, 1}, _
                                New Object() {4, 1}, _
                                New Object() {15, 0}, _
                                New Object() {3, 1}, _
                                New Object() {15, 0}, _
                                New Object() {1, 0}, _
                                New Object() {7, 0}, _
                                New Object() {0, 9} _
                                }
            ' Data layout for kind 21: the vgs_KyuyoData fields plus two 1-byte fields, 113 bytes.
            vgs_IkatuData = New Object() { _
                                New Object() {1, 1}, _
                                New Object() {4, 1}, _
                                New Object() {15, 0}, _
                                New Object() {3, 1}, _
                                New Object() {15, 0}, _
                                New Object() {4, 0}, _
                                New Object() {1, 1}, _
                                New Object() {7, 1}, _
                                New Object() {30, 0}, _
                                New Object() {10, 1}, _
                                New Object() {1, 1}, _
                                New Object() {10, 0}, _
                                New Object() {10, 0}, _
                                New Object() {1, 0}, _
                                New Object() {1, 0}, _
                                New Object() {0, 9} _
                                }
            ' Trailer layout shared by kinds 11, 12, 21, 24 and 91: 19 bytes.
            vgs_KyuyoTrai = New Object() { _
                                New Object() {1, 1}, _
                                New Object() {6, 1}, _
                                New Object() {12, 1}, _
                                New Object() {0, 9} _
                                }
            ' End layout used for every kind: only the type byte is checked.
            vgs_KyuyoEnd = New Object() { _
                                New Object() {1, 1}, _
                                New Object() {0, 9} _
                                }
        End If

        If wKind = 0 Or wKind = 1 Then

            ' Data layout for kinds 11 and 12: 1+4+15+3+15+4+1+7+30+10+1+10+10 = 111 bytes.
            vgs_KyuyoData = New Object() { _
                                New Object() {1, 1}, _
                                New Object() {4, 1}, _
                                New Object() {15, 0}, _
                                New Object() {3, 1}, _
                                New Object() {15, 0}, _
                                New Object() {4, 0}, _
                                New Object() {1, 1}, _
                                New Object() {7, 1}, _
                                New Object() {30, 0}, _
                                New Object() {10, 1}, _
                                New Object() {1, 1}, _
                                New Object() {10, 0}, _
                                New Object() {10, 0}, _
                                New Object() {0, 9} _
                                }
        End If
        '賞与支払いデータ
        If wKind = 0 Then
            ' Header layout for kind 24, 115 bytes; it adds two 6-byte numeric fields to the same
            ' widths as vgs_KyuyoHead.
            vgs_ShihaHead = New Object() { _
                                New Object() {1, 1}, _
                                New Object() {2, 1}, _
                                New Object() {1, 1}, _
                                New Object() {10, 1}, _
                                New Object() {40, 0}, _
                                New Object() {4, 0}, _
                                New Object() {4, 1}, _
                                New Object() {15, 0}, _
                                New Object() {3, 1}, _
                                New Object() {15, 0}, _
                                New Object() {1, 1}, _
                                New Object() {7, 1}, _
                                New Object() {6, 1}, _
                                New Object() {6, 1}, _
                                New Object() {0, 9} _
                                 }
            vgs_ShihaData = New Object() { _
                                New Object() {1, 1}, _
                                New Object() {4, 1}, _
                                New Object() {15, 0}, _
                                New Object() {3, 1}, _
                                New Object() {15, 0}, _
                                New Object() {4, 0}, _
                                New Object() {1, 1}, _
                                New Object() {7, 1}, _
                                New Object() {30, 0}, _
                                New Object() {10, 1}, _
                                New Object() {1, 0}, _
                                New Object() {10, 0}, _
                                New Object() {0, 9} _
                                 }

            '支店データ
            vgs_SichoHead = New Object() { _
                                New Object() {1, 1}, _
                                New Object() {2, 1}, _
                                New Object() {1, 1}, _
                                New Object() {10, 1}, _
                                New Object() {3, 1}, _
                                New Object() {6, 1}, _
                                New Object() {4, 1}, _
                                New Object() {40, 0}, _
                                New Object() {50, 0}, _
                                New Object() {0, 9} _
                                 }
            ' Data layout for kind 99: 111 bytes, with most fields numeric.
            vgs_SichoData = New Object() { _
                                New Object() {1, 1}, _
                                New Object() {6, 1}, _
                                New Object() {15, 0}, _
                                New Object() {15, 0}, _
                                New Object() {1, 0}, _
                                New Object() {5, 1}, _
                                New Object() {9, 1}, _
                                New Object() {5, 1}, _
                                New Object() {9, 1}, _
                                New Object() {5, 1}, _
                                New Object() {9, 1}, _
                                New Object() {3, 1}, _
                                New Object() {10, 1}, _
                                New Object() {9, 1}, _
                                New Object() {9, 1}, _
                                New Object() {0, 9} _
                                 }
            ' Trailer layout for kind 99: 1+6+12+6+12+6+12 = 55 bytes.
            vgs_SichoTrai = New Object() { _
                                New Object() {1, 1}, _
                                New Object() {6, 1}, _
                                New Object() {12, 1}, _
                                New Object() {6, 1}, _
                                New Object() {12, 1}, _
                                New Object() {6, 1}, _
                                New Object() {12, 1}, _
                                New Object() {0, 9} _
                                 }

            '引落データ
            vgs_HjprfHead = New Object() { _
                                New Object() {1, 1}, _
                                New Object() {2, 1}, _
                                New Object() {1, 1}, _
                                New Object() {1, 1}, _
                                New Object() {1, 1}, _
                                New Object() {4, 1}, _
                                New Object() {10, 1}, _
                                New Object() {6, 1}, _
                                New Object() {2, 1}, _
                                New Object() {6, 1}, _
                                New Object() {6, 1}, _
                                New Object() {30, 0}, _
                                New Object() {30, 0}, _
                                New Object() {20, 0}, _
                                New Object() {0, 9} _
                                }

            ' Data and trailer layouts for kind 76 with city flag 1, paired with vgs_HjprfTrai
            ' below.
            vgs_HjprfData = New Object() { _
                                New Object() {1, 1}, _
                                New Object() {6, 1}, _
                                New Object() {9, 0}, _
                                New Object() {11, 1}, _
                                New Object() {11, 1}, _
                                New Object() {11, 1}, _
                                New Object() {11, 1}, _
                                New Object() {11, 1}, _
                                New Object() {11, 1}, _
                                New Object() {11, 1}, _
                                New Object() {11, 1}, _
                                New Object() {11, 1}, _
                                New Object() {11, 1}, _
                                New Object() {11, 1}, _
                                New Object() {30, 0}, _
                                New Object() {5, 1}, _
                                New Object() {0, 9} _
                                }

            vgs_HjprfTrai = New Object() { _
                                New Object() {1, 1}, _
                                New Object() {6, 1}, _
                                New Object() {12, 1}, _
                                New Object() {12, 1}, _
                                New Object() {12, 1}, _
                                New Object() {12, 1}, _
                                New Object() {12, 1}, _
                                New Object() {12, 1}, _
                                New Object() {12, 1}, _
                                New Object() {12, 1}, _
                                New Object() {12, 1}, _
                                New Object() {12, 1}, _
                                New Object() {12, 1}, _
                                New Object() {0, 9} _
                                }


            'インシデント改訂分追加
            vgs_HjprfHead2 = New Object() { _
                                New Object() {1, 1}, _
                                New Object() {2, 1}, _
                                New Object() {1, 1}, _
                                New Object() {1, 1}, _
                                New Object() {1, 1}, _
                                New Object() {4, 1}, _
                                New Object() {10, 1}, _
                                New Object() {6, 1}, _
                                New Object() {2, 1}, _
                                New Object() {6, 1}, _
                                New Object() {6, 1}, _
                                New Object() {30, 0}, _
                                New Object() {30, 0}, _
                                New Object() {20, 0}, _
                                New Object() {1, 0}, _
                                New Object() {0, 9} _
                                }

            vgs_HjprfData2 = New Object() { _
                                New Object() {1, 1}, _
                                New Object() {6, 1}, _
                                New Object() {9, 0}, _
                                New Object() {11, 1}, _
                                New Object() {11, 1}, _
                                New Object() {11, 1}, _
                                New Object() {11, 1}, _
                                New Object() {11, 1}, _
                                New Object() {11, 1}, _
                                New Object() {11, 1}, _
                                New Object() {11, 1}, _
                                New Object() {11, 1}, _
                                New Object() {11, 1}, _
                                New Object() {11, 1}, _
                                New Object() {11, 1}, _
                                New Object() {11, 1}, _
                                New Object() {11, 1}, _
                                New Object() {30, 0}, _
                                New Object() {0, 9} _
                                }

            vgs_HjprfTrai2 = New Object() { _
                                New Object() {1, 1}, _
                                New Object() {6, 1}, _
                                New Object() {12, 1}, _
                                New Object() {12, 1}, _
                                New Object() {12, 1}, _
                                New Object() {12, 1}, _
                                New Object() {12, 1}, _
                                New Object() {12, 1}, _
                                New Object() {12, 1}, _
                                New Object() {12, 1}, _
                                New Object() {12, 1}, _
                                New Object() {12, 1}, _
                                New Object() {12, 1}, _
                                New Object() {12, 1}, _
                                New Object() {12, 1}, _
                                New Object() {12, 1}, _
                                New Object() {0, 9} _
                                }


            '「国保　個別」
            vgs_HjctyData = New Object() { _
                                New Object() {1, 1}, _
                                New Object() {6, 1}, _
                                New Object() {9, 0}, _
                                New Object() {11, 1}, _
                                New Object() {11, 1}, _
                                New Object() {11, 1}, _
                                New Object() {11, 1}, _
                                New Object() {11, 1}, _
                                New Object() {0, 9} _
                                }

            ' Trailer for kind 76 with a city flag other than 1: five 12-digit fields after the
            ' 7-byte prefix, 67 bytes.
            vgs_HjctyTrai = New Object() { _
                                New Object() {1, 1}, _
                                New Object() {6, 1}, _
                                New Object() {12, 1}, _
                                New Object() {12, 1}, _
                                New Object() {12, 1}, _
                                New Object() {12, 1}, _
                                New Object() {12, 1}, _
                                New Object() {0, 9} _
                                }

            'インシデント改訂分追加
            vgs_HjctyData2 = New Object() { _
                                New Object() {1, 1}, _
                                New Object() {6, 1}, _
                                New Object() {9, 0}, _
                                New Object() {11, 1}, _
                                New Object() {11, 1}, _
                                New Object() {11, 1}, _
                                New Object() {11, 1}, _
                                New Object() {11, 1}, _
                                New Object() {0, 9} _
                                }

            vgs_HjctyTrai2 = New Object() { _
                                New Object() {1, 1}, _
                                New Object() {6, 1}, _
                                New Object() {12, 1}, _
                                New Object() {12, 1}, _
                                New Object() {12, 1}, _
                                New Object() {12, 1}, _
                                New Object() {12, 1}, _
                                New Object() {0, 9} _
                                }

            '2005/11/11 追加　国保連合会　引落データ対応
            vgs_KzfriHead = New Object() { _
                                    New Object() {1, 1}, _
                                    New Object() {2, 1}, _
                                    New Object() {1, 0}, _
                                    New Object() {10, 1}, _
                                    New Object() {40, 0}, _
                                    New Object() {4, 1}, _
                                    New Object() {4, 1}, _
                                    New Object() {15, 0}, _
                                    New Object() {3, 1}, _
                                    New Object() {15, 0}, _
                                    New Object() {1, 1}, _
                                    New Object() {7, 1}, _
                                    New Object() {0, 9} _
                                    }

            ' Data layout for kind 91. It shares the first eleven fields with vgs_KyuyoData, then
            ' has numeric 20- and 1-byte fields where that table has two unchecked 10-byte fields:
            ' 112 bytes.
            vgs_KzfriData = New Object() { _
                                    New Object() {1, 1}, _
                                    New Object() {4, 1}, _
                                    New Object() {15, 0}, _
                                    New Object() {3, 1}, _
                                    New Object() {15, 0}, _
                                    New Object() {4, 0}, _
                                    New Object() {1, 1}, _
                                    New Object() {7, 1}, _
                                    New Object() {30, 0}, _
                                    New Object() {10, 1}, _
                                    New Object() {1, 1}, _
                                    New Object() {20, 1}, _
                                    New Object() {1, 1}, _
                                    New Object() {0, 9} _
                                    }

        End If

        DebugLog(vgs_UserID, "終了")

    End Sub

    '機能      :レコード種別の並びが正しい事をチェックする（データ後のヘッダは許さない）
    'INTERFACE : I  、 K/_/_/_
    'IN/OUT    :
    '           IN       : チェックのための配列
    '                        =配列（０）…前回読込んだレコード種別（初期値は"0"）
    '                        =配列（１）…今回読込んだレコード種別
    '           OUT      : 配列（０）に配列（１）を設定する
    '
    '戻り値    :0    ：正常でない
    '　　　　　:-1   : これより続けられる
    '機能説明  :
    Function pffs_SquenceChkNotMul(ByRef wDKubn() As Object, ByRef wRecData As String) As Integer
        ' State machine over record types, with wDKubn(0) as the previous type and wDKubn(1) as
        ' the current one. Any first record is accepted; after a header or data record the next
        ' must be data or a trailer; after a trailer only an end record; nothing may follow an end
        ' record. Returns -1 to continue and 0 on a break; 1,2,2,8,9 passes and 1,2,8,1 fails at
        ' the fourth record.
        pffs_SquenceChkNotMul = -1
        Select Case wDKubn(0)

            Case cgs_FILE_INIT                              '初期値
                wDKubn(0) = wDKubn(1)
            Case cgs_FILE_HEAD
                If (wDKubn(1) <> cgs_FILE_DATA) And (wDKubn(1) <> cgs_FILE_TRAI) Then
                    pffs_SquenceChkNotMul = 0
                End If
                ' wDKubn(0) is updated even when 0 is returned. pffs_FileSquenceChk stops at 0, so
                ' the stale state is never used.
                wDKubn(0) = wDKubn(1)
            Case cgs_FILE_DATA
                If (wDKubn(1) <> cgs_FILE_DATA) And (wDKubn(1) <> cgs_FILE_TRAI) Then
                    pffs_SquenceChkNotMul = 0
                End If
                wDKubn(0) = wDKubn(1)
            Case cgs_FILE_TRAI
                If wDKubn(1) <> cgs_FILE_END Then
                    pffs_SquenceChkNotMul = 0
                End If
                wDKubn(0) = wDKubn(1)
            ' A previous end record, or any unknown type accepted as the first record (such as
            ' "5"), fails here on the next record.
            Case Else
                pffs_SquenceChkNotMul = 0
        End Select
    End Function

    '機能      :レコード種別の並びが正しい事をチェックする。
    '           トレーラの後にヘッダが続く複数グループのファイルを許す
    'INTERFACE : I  、 K/_/_/_
    '戻り値    :0    ：正常でない
    '　　　　　:-1   : これより続けられる
    '機能説明  :
    Function pffs_SquenceChkAll(ByRef wDKubn() As Object, ByRef wRecData As String) As Integer
        ' Same transitions as pffs_SquenceChkNotMul, except that a trailer may be followed by a
        ' new header as well as by an end record. 1,2,8,1,2,8,9 passes here but fails under
        ' pffs_SquenceChkNotMul at the second header.
        pffs_SquenceChkAll = -1
        Select Case wDKubn(0)
            Case cgs_FILE_INIT
                wDKubn(0) = wDKubn(1)

            Case cgs_FILE_HEAD                                          ' "1"
                If (wDKubn(1) <> cgs_FILE_DATA) And (wDKubn(1) <> cgs_FILE_TRAI) Then
                    pffs_SquenceChkAll = 0
                End If
                wDKubn(0) = wDKubn(1)

            Case cgs_FILE_DATA                                          ' "2"
                If (wDKubn(1) <> cgs_FILE_DATA) And (wDKubn(1) <> cgs_FILE_TRAI) Then
                    pffs_SquenceChkAll = 0
                End If
                wDKubn(0) = wDKubn(1)
            Case cgs_FILE_TRAI
                If (wDKubn(1) <> cgs_FILE_HEAD) And (wDKubn(1) <> cgs_FILE_END) Then
                    pffs_SquenceChkAll = 0
                End If
                wDKubn(0) = wDKubn(1)
            Case Else                                                   ' END
                pffs_SquenceChkAll = 0
        End Select
    End Function

    '機能      :レコード種別の並びが正しい事をチェックする。
    '           状態：データレコードが無い
    'INTERFACE : I  、 K/_/_/_
    '戻り値    :0    ：正常でない
    '　　　　　:-1   : これより続けられる
    '機能説明  :
    Function pffs_SquenceChkZero(ByRef wDKubn() As Object, ByRef wRecData As String) As Integer
        ' Order rule for a file without data records: a header must be followed directly by a
        ' trailer, and the trailer by an end record. A previous type of 2 falls into Case Else, so
        ' no data record can continue the sequence. 1,8,9 passes; 1,2,8,9 fails at the second
        ' record.
        pffs_SquenceChkZero = -1
        Select Case wDKubn(0)           '１つ前

            Case cgs_FILE_INIT
                wDKubn(0) = wDKubn(1)
            Case cgs_FILE_HEAD
                If wDKubn(1) <> cgs_FILE_TRAI Then
                    pffs_SquenceChkZero = 0
                End If
                wDKubn(0) = wDKubn(1)
            Case cgs_FILE_TRAI
                If wDKubn(1) <> cgs_FILE_END Then
                    pffs_SquenceChkZero = 0
                End If
                wDKubn(0) = wDKubn(1)
            Case Else
                pffs_SquenceChkZero = 0
        End Select
    End Function

    '機能      : 利用者の引数を固定長に変換する
    '引数      :vrs_strData  : 変換元データ
    '           vrs_intLength : 変換する長さ
    'INTERFACE : I  、 S/_/S/_
    '            IN ：vrs_strData,vrs_intLength
    '機能説明  :
    Private Function pnfs_fncConvertLength(ByVal vrs_strData As String, ByVal vrs_intLength As Integer) As String

        ' Cuts the text at its first CR LF and pads it with spaces to vrs_intLength characters.
        ' Text longer than that is returned whole, and empty text or a length below 1 gives an
        ' empty string. Lengths count characters with Len, not ANSI bytes. For example, "ABC" &
        ' CRLF & "X" with length 5 gives "ABC  ".
        Dim vrs_intPoint As Integer

        If Len(vrs_strData) = 0 Then
            pnfs_fncConvertLength = ""
            Exit Function
        End If

        If vrs_intLength < 1 Then       '固定長未満は意味無し
            pnfs_fncConvertLength = ""
            Exit Function
        End If

        vrs_intPoint = InStr(1, vrs_strData, "" & vbCr & vbLf)        'CRLFがある場合はカットするためのデータの最短距離を求める

        If vrs_intPoint <> 0 Then
            ' vrs_intPoint - 1 keeps everything before the CR. A CR LF at position 1 leaves an
            ' empty string, which is then padded to the full length.
            vrs_strData = Mid(vrs_strData, 1, vrs_intPoint - 1)
        End If

        ' Text exactly vrs_intLength long goes to the Else branch and gets zero spaces added.
        If Len(vrs_strData) > vrs_intLength Then        'データオーバーの場合
            pnfs_fncConvertLength = vrs_strData
        Else                                            'データが足りない場合

            pnfs_fncConvertLength = vrs_strData & New String(" "c, vrs_intLength - Len(vrs_strData))     'PC_1999/05/13　（'99/06/30）
        End If

    End Function

End Module
